/*
 * Declares an empty exception type that carries no data of its own.
 */
using System;

namespace WebApiSyncClient.Exceptions
{
    public  class InactiveException:Exception
    {
    }
}
