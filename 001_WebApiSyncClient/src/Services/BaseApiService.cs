/*
 * Serves as the base for services that call the main API. Each request gets a fresh RestClient
 * pointed at config.ApiBaseUrl with JSON Accept and Content-Type headers, and each dictionary
 * entry becomes a request parameter. Post is the only public call, and it returns the raw
 * response, leaving status checks and deserialization to subclasses.
 */
using Newtonsoft.Json;
using RestSharp;
using System;
using System.Collections.Generic;
using WebApiSyncClient.Exceptions;
using WebApiSyncClient.Models;

namespace WebApiSyncClient.Services
{
    public class BaseApiService
    {
        protected BaseConfig config;

        public BaseApiService(BaseConfig config)
        {
            this.config = config;
        }

        public IRestResponse Post(string path, Dictionary<string, object> parameters)
        {
            return Execute(path, parameters, Method.POST);
        }

        protected IRestResponse Execute(string path, Dictionary<string, object> parameters, Method method)
        {
            var client = GetRestClient();
            var request = new RestRequest(path, method);
            // A null dictionary is accepted and yields a request with no parameters.
            if (parameters != null)
            {
                foreach (var param in parameters)
                {
                    request.AddParameter(param.Key, param.Value);
                }
            }

            return client.Execute(request);

        }

        protected RestClient GetRestClient()
        {
            // Because a new client is built on every call, no headers or other client state carry
            // over between requests.
            var client = new RestClient();
            client.BaseUrl = new Uri(config.ApiBaseUrl);
            client.AddDefaultHeader("Accept", "application/json");
            client.AddDefaultHeader("Content-Type", "application/json;charset=utf-8");
            return client;
        }
    }
}
