/*
 * A user name and password pair, sent by AuthenticationService and ClientService in their
 * requests.
 */
namespace WebApiSyncClient.Models
{
    public class UserCredentialsModel
    {
        public string UserName { get; set; }
        public string Password { get; set; }
    }
}
