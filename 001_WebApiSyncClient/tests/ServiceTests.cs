/*
 * Runs ClientService and AuthenticationService against the WebApi server that WebApiFixture starts
 * once for the whole class, as xUnit's IClassFixture shares it, so every test talks to one process
 * and its refresh-token set. Each test builds fresh services from the fixture's Config.
 */
using OfflineDb.Models;
using System.Linq;
using WebApiSyncClient.Exceptions;
using WebApiSyncClient.Models;
using WebApiSyncClient.Services;
using Xunit;

namespace WebApiSyncClient.Tests
{
    public class ServiceTests : IClassFixture<WebApiFixture>
    {
        readonly WebApiFixture api;
        readonly UserCredentialsModel anna = new UserCredentialsModel { UserName = "anna", Password = "geheim" };

        public ServiceTests(WebApiFixture api) => this.api = api;

        [Fact]
        public void GetByUserListsTheUsersInstances()
        {
            var instances = new ClientService(api.Config()).GetByUser(anna);
            // The server lists a user's instance ids in the order of the data file line, so the
            // order matters here as well as the values.
            Assert.Equal(new[] { 1, 2 }, instances.Select(i => i.Id));
        }

        [Fact]
        public void GetByUserWithWrongPasswordThrowsConnectionException()
        {
            var wrong = new UserCredentialsModel { UserName = "anna", Password = "falsch" };
            // For a wrong password the WebApi's Instances answers 401, and the test expects
            // ClientService to turn that into a ConnectionException.
            Assert.Throws<ConnectionException>(() => new ClientService(api.Config()).GetByUser(wrong));
        }

        [Fact]
        public void AuthenticateKeepsTheAccessTokenAndRefreshReplacesIt()
        {
            var authentication = new AuthenticationService(api.Config());
            // Before any sign-in the token reads as an empty string, not null.
            Assert.Equal("", authentication.GetAccessToken());
            var token = authentication.Authenticate(anna, new ClientModel { Id = 2 });
            string first = authentication.GetAccessToken();
            Assert.Equal(token.AccessToken, first);
            Assert.False(string.IsNullOrEmpty(first));
            // 3600 is the fixed expires_in the WebApi writes into every token answer.
            Assert.Equal(3600, token.ExpiresIn);

            // The server removes a refresh token when it is used and issues new GUIDs, so the
            // refreshed access token differs from the first one.
            var refreshed = authentication.RefreshAccessToken(token.RefreshToken);
            Assert.Equal(refreshed.AccessToken, authentication.GetAccessToken());
            Assert.NotEqual(first, refreshed.AccessToken);
        }

        [Fact]
        public void SignInToAnInstanceTheUserMayNotReachGivesNoAccessToken()
        {
            var authentication = new AuthenticationService(api.Config());
            // The password grant is refused unless the instance is on the user's data line; the
            // test expects Authenticate to return without throwing and leave no token.
            authentication.Authenticate(anna, new ClientModel { Id = 3 });
            Assert.True(string.IsNullOrEmpty(authentication.GetAccessToken()));
        }
    }
}
