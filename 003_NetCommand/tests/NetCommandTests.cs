/*
 * Runs NetCommand.exe as its own mono process and checks its exit code and the ini file it writes.
 * xUnit makes a new instance for each test, so each test gets its own temporary ini file and port.
 * Dispose kills the Dcs process if one was started and deletes the file. Exit codes as asserted: 0
 * on success, 1 when the DCS call fails, 2 for an unknown function.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Sockets;
using Xunit;

namespace NetCommand.Tests
{
    /// <summary>
    /// Runs NetCommand.exe as a process against the Dcs stand-in; the kernel32 stand-in comes
    /// from LD_LIBRARY_PATH.
    /// </summary>
    public class NetCommandTests : IDisposable
    {
        static readonly string dir = AppDomain.CurrentDomain.BaseDirectory;
        readonly string ini = Path.GetTempFileName();
        /// <summary>
        /// In the refused-connection test nothing listens on this port, so the connection attempt
        /// fails at once.
        /// </summary>
        readonly int port = FreePort();
        Process dcs;

        static int FreePort()
        {
            var free = new TcpListener(IPAddress.Loopback, 0);
            free.Start();
            int port = ((IPEndPoint)free.LocalEndpoint).Port;
            free.Stop();
            return port;
        }

        static Process Mono(string arguments) =>
            Process.Start(new ProcessStartInfo("mono", arguments) { UseShellExecute = false, RedirectStandardOutput = true });

        int NetCommand(string arguments)
        {
            var run = Mono($"\"{Path.Combine(dir, "NetCommand.exe")}\" {arguments}");
            run.WaitForExit();
            return run.ExitCode;
        }

        [Fact]
        public void ConfirmationsLandUnderTheKeyAndASecondRunWritesItAnew()
        {
            dcs = Mono($"\"{Path.Combine(dir, "Dcs.exe")}\" {port}");
            // Waits for the Dcs listening line before NetCommand tries to connect.
            dcs.StandardOutput.ReadLine();
            File.WriteAllText(ini, "; Kopf\r\n[Allgemein]\r\nName=Praxis\r\n[Antwort]\r\nAlt=1\r\n");

            // The two runs differ in the case of the function, section and key names.
            Assert.Equal(0, NetCommand($"requestconfirmations 127.0.0.1 \"Auftrag 1\" \"{ini}\" Antwort Bestaetigung {port}"));
            Assert.Equal(0, NetCommand($"RequestConfirmations 127.0.0.1 \"Auftrag 2\" \"{ini}\" antwort BESTAETIGUNG {port}"));
            // Expected: the other section and Alt=1 are kept, and one key line holds the second
            // answer under the second run's spelling. This shows that section and key are matched
            // without regard to case and that the second write replaces the first.
            Assert.Equal("; Kopf\r\n[Allgemein]\r\nName=Praxis\r\n[Antwort]\r\nAlt=1\r\nBESTAETIGUNG=BESTAETIGT Auftrag 2\r\n", File.ReadAllText(ini));
        }

        [Fact]
        public void ADcsThatDoesNotAnswerWritesTheMessageToDcsResult()
        {
            // With the file deleted, the assertion sees only what the failing run writes.
            File.Delete(ini);
            Assert.Equal(1, NetCommand($"requestconfirmations 127.0.0.1 Auftrag \"{ini}\" Antwort Bestaetigung {port}"));
            // On failure the exception message goes to Result in a [Dcs] section, and the exit
            // code is 1.
            Assert.StartsWith("[Dcs]\r\nResult=Connection refused", File.ReadAllText(ini));
        }

        [Fact]
        public void AnUnknownFunctionExitsWith2() => Assert.Equal(2, NetCommand("requeststatus"));

        public void Dispose()
        {
            // Only the first test starts a Dcs process, hence the null check.
            dcs?.Kill();
            File.Delete(ini);
        }
    }
}
