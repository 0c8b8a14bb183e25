// Framing with the DCS server: the client sends its text in UTF-8 and ends its sending; the server
// answers and closes the connection.
using NetCommand;
using System;
using System.IO;
using System.Net.Sockets;
using System.Text;

namespace NetRepository
{
    /// <summary>
    /// Talks to the DCS server.
    /// </summary>
    static class Dcs
    {
        /// <summary>
        /// Sends sendText to the DCS server at dcsAddr:portNo and writes its whole answer to
        /// [section] key of the ini file. On any failure the message goes into resultText and
        /// false is returned.
        /// </summary>
        public static bool RequestConfirmations(string dcsAddr, string sendText, string iniPath, string section, string key, string portNo, StringBuilder resultText)
        {
            try
            {
                string answer;
                using (var client = new TcpClient(dcsAddr, int.Parse(portNo)))
                {
                    var stream = client.GetStream();
                    byte[] request = Encoding.UTF8.GetBytes(sendText);
                    stream.Write(request, 0, request.Length);
                    client.Client.Shutdown(SocketShutdown.Send);
                    answer = new StreamReader(stream, Encoding.UTF8).ReadToEnd();
                }
                KernelDll.WritePrivateProfileString(section, key, answer, iniPath);
                return true;
            }
            catch (Exception ex)
            {
                resultText.Append(ex.Message);
                return false;
            }
        }
    }
}
