/*
 * String fields Table, Operation, Model and Exception for one entry in SyncException.Errors.
 */
namespace WebApiSyncClient.Models
{
    public class SyncError
    {
        public string Table { get; set; }
        public string Operation { get; set; }
        public string Model { get; set; }
        public string Exception { get; set; }
    }
}
