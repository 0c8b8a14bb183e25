/*
 * Starts the WebApi server under mono on a free loopback port and hands out a BaseConfig that
 * points both the identity server and the API at it. Dispose kills the process.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;

namespace WebApiSyncClient.Tests
{
    /// <summary>
    /// Starts the WebApi stand-in on a free port with the data file shipped beside it.
    /// </summary>
    public class WebApiFixture : IDisposable
    {
        readonly Process stub;
        public string BaseUrl { get; }

        public WebApiFixture()
        {
            // Port 0 lets the system choose a free port, which is read back and released for the
            // server to bind.
            var free = new TcpListener(IPAddress.Loopback, 0);
            free.Start();
            int port = ((IPEndPoint)free.LocalEndpoint).Port;
            free.Stop();
            string dir = AppDomain.CurrentDomain.BaseDirectory;
            string users = Path.Combine(dir, "../../../../../stubs/WebApi/users.txt");
            stub = Process.Start(new ProcessStartInfo("mono", $"\"{Path.Combine(dir, "WebApi.exe")}\" {port} \"{users}\" tests secret")
            {
                UseShellExecute = false,
                RedirectStandardOutput = true
            });
            // Blocks until the server prints its listening line, so no test connects before
            // HttpListener has started.
            stub.StandardOutput.ReadLine();
            BaseUrl = $"http://127.0.0.1:{port}/";
        }

        /// <summary>
        /// ClientId and ClientSecret must match the arguments given to the server, or its token
        /// endpoint answers invalid_client.
        /// </summary>
        public BaseConfig Config() =>
            new BaseConfig { IdSrvBaseUrl = BaseUrl, ApiBaseUrl = BaseUrl, ClientId = "tests", ClientSecret = "secret", Scope = "api" };

        public void Dispose() => stub.Kill();
    }
}
