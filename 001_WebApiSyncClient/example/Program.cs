// Lists a user's instances, signs in to the first, prints the access token, refreshes it and
// prints the new one. Usage: Example BASEURL CLIENTID CLIENTSECRET USER PASSWORD
using System;
using WebApiSyncClient;
using WebApiSyncClient.Models;
using WebApiSyncClient.Services;

class Program
{
    static void Main(string[] args)
    {
        var config = new BaseConfig { IdSrvBaseUrl = args[0], ApiBaseUrl = args[0], ClientId = args[1], ClientSecret = args[2], Scope = "api" };
        var credentials = new UserCredentialsModel { UserName = args[3], Password = args[4] };
        var instances = new ClientService(config).GetByUser(credentials);
        foreach (var instance in instances)
            Console.WriteLine("Instance " + instance.Id);
        var authentication = new AuthenticationService(config);
        var token = authentication.Authenticate(credentials, instances[0]);
        Console.WriteLine("Access token: " + authentication.GetAccessToken());
        authentication.RefreshAccessToken(token.RefreshToken);
        Console.WriteLine("Refreshed access token: " + authentication.GetAccessToken());
    }
}
