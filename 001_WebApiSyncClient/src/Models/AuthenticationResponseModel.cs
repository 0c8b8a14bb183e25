/*
 * Maps the access_token, refresh_token and expires_in JSON fields onto properties when
 * deserialized with Newtonsoft.Json.
 */
using Newtonsoft.Json;

namespace WebApiSyncClient.Models
{
    public class AuthenticationResponseModel
    {
        [JsonProperty("access_token")]
        public string AccessToken { get; set; }
        [JsonProperty("refresh_token")]
        public string RefreshToken { get; set; }
        [JsonProperty("expires_in")]
        public int ExpiresIn { get; set; }
    }
}
