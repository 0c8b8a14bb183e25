/*
 * A data-free exception that ClientService.GetByUser throws on any non-200 response.
 */
using System;

namespace WebApiSyncClient.Exceptions
{
    public class ConnectionException:Exception
    {
    }
}
