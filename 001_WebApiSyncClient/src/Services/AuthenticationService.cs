/*
 * Obtains tokens from the identity server's connect/token endpoint, using either the password
 * grant or the refresh_token grant, each sent as a form-encoded POST built from BaseConfig values.
 * Each call deserializes the response body whatever its status code and replaces the cached
 * response. GetAccessToken reads that cache, so Authenticate or RefreshAccessToken must run before
 * a token is available.
 */
using Newtonsoft.Json;
using RestSharp;
using System;
using WebApiSyncClient.Models;

namespace WebApiSyncClient.Services
{
    public class AuthenticationService
    {
        protected BaseConfig config;
        /// <summary>
        /// Holds the last deserialized token response; it is null until the first Authenticate or
        /// RefreshAccessToken call.
        /// </summary>
        private AuthenticationResponseModel _authenticationResponse;

        public AuthenticationService(BaseConfig config)
        {
            this.config = config;
        }

        public AuthenticationResponseModel Authenticate(UserCredentialsModel credentials, OfflineDb.Models.ClientModel client)
        {
            var restClient = new RestClient();
            restClient.BaseUrl = new Uri(config.IdSrvBaseUrl);
            // The token endpoint takes form fields, so this client uses a form-encoded content
            // type rather than the JSON headers that BaseApiService sets.
            restClient.AddDefaultHeader("Content-Type", "application/x-www-form-urlencoded");

            // Build request
            var request = new RestRequest("connect/token", Method.POST);
            request.AddParameter("client_id", config.ClientId);
            request.AddParameter("client_secret", config.ClientSecret);
            request.AddParameter("grant_type", "password");
            request.AddParameter("scope", config.Scope);
            request.AddParameter("username", credentials.UserName);
            request.AddParameter("password", credentials.Password);
            // Sends the chosen client's Id as acr_values alongside the password grant.
            request.AddParameter("acr_values", client.Id);

            IRestResponse response = restClient.Execute(request);

            // Fields missing from the response JSON stay null, or 0 for ExpiresIn.
            var token = JsonConvert.DeserializeObject<AuthenticationResponseModel>(response.Content, config.SerializerSettings);
            _authenticationResponse = token;
            return token;
        }

        public string GetAccessToken()
        {
            if (_authenticationResponse != null)
            {
                return _authenticationResponse.AccessToken;
            }
            // Returns string.Empty rather than null when nothing is cached, while a cached
            // response without access_token still yields null.
            return string.Empty;
        }

        /// <summary>
        /// Unlike Authenticate, this sends no scope, user credentials or acr_values, but it
        /// replaces the cached response in the same way.
        /// </summary>
        public AuthenticationResponseModel RefreshAccessToken(string refreshToken)
        {
            var restClient = new RestClient();
            restClient.BaseUrl = new Uri(config.IdSrvBaseUrl);
            restClient.AddDefaultHeader("Content-Type", "application/x-www-form-urlencoded");

            // Build request
            var request = new RestRequest("connect/token", Method.POST);
            request.AddParameter("client_id", config.ClientId);
            request.AddParameter("client_secret", config.ClientSecret);
            request.AddParameter("grant_type", "refresh_token");
            request.AddParameter("refresh_token", refreshToken);

            IRestResponse response = restClient.Execute(request);

            var token = JsonConvert.DeserializeObject<AuthenticationResponseModel>(response.Content, config.SerializerSettings);
            _authenticationResponse = token;
            return token;
        }
    }
}
