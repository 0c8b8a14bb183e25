/*
 * Fetches the client models available to a user by POSTing the user name and password to the API's
 * Instances path, then deserializes the JSON list with the shared serializer settings.
 */
using Newtonsoft.Json;
using OfflineDb.Models;
using RestSharp;
using System.Collections.Generic;
using System.Net;
using WebApiSyncClient.Exceptions;
using WebApiSyncClient.Models;

namespace WebApiSyncClient.Services
{
    public class ClientService : BaseApiService
    {
        public ClientService(BaseConfig config) : base(config) { }

        public List<ClientModel> GetByUser(UserCredentialsModel credentials)
        {
            var parameters = new Dictionary<string, object>()
            {
                {"userName",credentials.UserName },
                {"password",credentials.Password }
            };

            var response = Post("Instances", parameters);

            // Any status other than 200 OK, including other 2xx codes, becomes a
            // ConnectionException that carries no details.
            if (response.StatusCode != HttpStatusCode.OK) throw new ConnectionException();

            return JsonConvert.DeserializeObject<List<ClientModel>>(response.Content, config.SerializerSettings);
        }
    }
}
