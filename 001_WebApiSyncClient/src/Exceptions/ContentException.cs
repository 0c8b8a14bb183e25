/*
 * An exception whose only addition is a constructor that passes a message to Exception.
 */
using System;

namespace WebApiSyncClient.Exceptions
{
    public class ContentException : Exception
    {
        public ContentException(string message) : base(message) { }
    }
}
