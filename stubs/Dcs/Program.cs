// Stand-in for the DCS server that NetCommand asks for confirmations: a TCP server on 127.0.0.1.
// Framing: the client sends its text in UTF-8 and ends its sending; the server answers with one
// confirmation for each line it got ("BESTAETIGT <line>", lines joined by CR LF) and closes.
// Usage: Dcs PORT
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;

class Program
{
    static void Main(string[] args)
    {
        var listener = new TcpListener(IPAddress.Loopback, int.Parse(args[0]));
        listener.Start();
        Console.WriteLine("Dcs listening on 127.0.0.1:" + args[0]);
        while (true)
        {
            using (var client = listener.AcceptTcpClient())
            {
                var stream = client.GetStream();
                string received = new StreamReader(stream, Encoding.UTF8).ReadToEnd();
                var lines = received.Split(new[] { "\r\n", "\n" }, StringSplitOptions.RemoveEmptyEntries);
                string answer = string.Join("\r\n", lines.Select(line => "BESTAETIGT " + line));
                byte[] bytes = Encoding.UTF8.GetBytes(answer);
                stream.Write(bytes, 0, bytes.Length);
                Console.WriteLine("received: " + received);
                Console.WriteLine("sent: " + answer);
            }
        }
    }
}
