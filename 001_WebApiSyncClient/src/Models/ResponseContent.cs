/*
 * A plain model holding a single Message string property.
 */
namespace WebApiSyncClient.Models
{
    public class ResponseContent
    {
        public string Message { get; set; }
    }
}
