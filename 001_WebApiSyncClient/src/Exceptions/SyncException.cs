/*
 * An exception that carries a list of SyncError entries, stored as given by its constructor for
 * callers to inspect.
 */
using System;
using System.Collections.Generic;
using WebApiSyncClient.Models;

namespace WebApiSyncClient.Exceptions
{
    public class SyncException:Exception
    {
        public List<SyncError> Errors { get; set; }

        public SyncException(List<SyncError> errors)
        {
            Errors = errors;
        }
    }
}
