using Newtonsoft.Json;

namespace WebApiSyncClient
{
    /// <summary>
    /// Addresses and client settings for the identity server and the web API, filled by the caller.
    /// </summary>
    public class BaseConfig
    {
        public string IdSrvBaseUrl { get; set; }
        public string ClientId { get; set; }
        public string ClientSecret { get; set; }
        public string Scope { get; set; }
        public string ApiBaseUrl { get; set; }
        public JsonSerializerSettings SerializerSettings { get; set; }
    }
}
