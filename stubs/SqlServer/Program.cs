// Stand-in for SQL Server: a TDS server on 127.0.0.1 that does just enough for SqlConnection to
// Open and Close. Pre-login without encryption; a login that checks user, password and database
// (error 18456 for a wrong user or password, 4060 for a database it does not have); any later
// request gets an empty DONE. It prints each login it accepts or refuses.
// Usage: SqlServer PORT USER PASSWORD DATABASE [DATABASE ...]
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

class Program
{
    static string[] settings;

    static void Main(string[] args)
    {
        settings = args;
        var listener = new TcpListener(IPAddress.Loopback, int.Parse(args[0]));
        listener.Start();
        Console.WriteLine("SqlServer listening on 127.0.0.1:" + args[0]);
        while (true)
        {
            var client = listener.AcceptTcpClient();
            new Thread(() => Serve(client)) { IsBackground = true }.Start();
        }
    }

    static void Serve(TcpClient client)
    {
        using (client)
        {
            var stream = client.GetStream();
            try
            {
                while (true)
                {
                    byte type;
                    byte[] data = Read(stream, out type);
                    if (type == 0x12)
                        Send(stream, PreLogin());
                    else if (type == 0x10)
                        Send(stream, Login(data));
                    else
                        Send(stream, Done(0));
                }
            }
            catch (EndOfStreamException) { }
            catch (IOException) { }
        }
    }

    /// <summary>
    /// Reads one message: packets of an 8-byte header (type, status with 1 on the last packet,
    /// length big-endian) and data, up to the last packet.
    /// </summary>
    static byte[] Read(Stream stream, out byte type)
    {
        var message = new MemoryStream();
        byte[] header;
        do
        {
            header = ReadExactly(stream, 8);
            int length = header[2] << 8 | header[3];
            message.Write(ReadExactly(stream, length - 8), 0, length - 8);
        } while ((header[1] & 1) == 0);
        type = header[0];
        return message.ToArray();
    }

    static byte[] ReadExactly(Stream stream, int count)
    {
        var buffer = new byte[count];
        for (int read = 0, n; read < count; read += n)
            if ((n = stream.Read(buffer, read, count - read)) == 0) throw new EndOfStreamException();
        return buffer;
    }

    /// <summary>
    /// Sends data as one tabular result packet.
    /// </summary>
    static void Send(Stream stream, byte[] data)
    {
        int length = data.Length + 8;
        var packet = new byte[] { 4, 1, (byte)(length >> 8), (byte)length, 0, 0, 1, 0 }.Concat(data).ToArray();
        stream.Write(packet, 0, packet.Length);
    }

    /// <summary>
    /// Options VERSION, ENCRYPTION (2: not supported), INSTOPT and MARS, each as token, offset and
    /// length, then their values.
    /// </summary>
    static byte[] PreLogin()
    {
        return new byte[] {
            0, 0, 21, 0, 6,
            1, 0, 27, 0, 1,
            2, 0, 28, 0, 1,
            4, 0, 29, 0, 1,
            0xFF,
            15, 0, 0x07, 0xD0, 0, 0,
            2,
            0,
            0 };
    }

    /// <summary>
    /// LOGIN7: user name, password and database are found by offset and length (in characters)
    /// at 40, 44 and 68; the password's bytes are XORed with 0xA5 and their halves swapped.
    /// </summary>
    static byte[] Login(byte[] login)
    {
        Func<int, string> field = at => Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, at), 2 * BitConverter.ToUInt16(login, at + 2));
        byte[] password = new byte[2 * BitConverter.ToUInt16(login, 46)];
        for (int i = 0; i < password.Length; i++)
        {
            int b = login[BitConverter.ToUInt16(login, 44) + i] ^ 0xA5;
            password[i] = (byte)((b << 4 | b >> 4) & 0xFF);
        }
        string user = field(40), database = field(68);
        var result = new MemoryStream();
        if (user != settings[1] || Encoding.Unicode.GetString(password) != settings[2])
        {
            Console.WriteLine("login refused: user " + user);
            Token(result, 0xAA, Error(18456, "Login failed for user '" + user + "'."));
            result.Write(Done(2), 0, 13);
        }
        else if (database != "" && !settings.Skip(3).Contains(database, StringComparer.OrdinalIgnoreCase))
        {
            Console.WriteLine("login refused: user " + user + ", database " + database);
            Token(result, 0xAA, Error(4060, "Cannot open database \"" + database + "\" requested by the login. The login failed."));
            result.Write(Done(2), 0, 13);
        }
        else
        {
            Console.WriteLine("login accepted: user " + user + ", database " + database);
            Token(result, 0xE3, new byte[] { 1 }.Concat(BVarChar(database == "" ? settings[3] : database)).Concat(BVarChar("master")).ToArray());
            Token(result, 0xE3, new byte[] { 4 }.Concat(BVarChar("4096")).Concat(BVarChar("4096")).ToArray());
            Token(result, 0xAD, new byte[] { 1, 0x74, 0, 0, 4 }.Concat(BVarChar("SqlServer stand-in")).Concat(new byte[] { 15, 0, 0, 0 }).ToArray());
            result.Write(Done(0), 0, 13);
        }
        return result.ToArray();
    }

    static byte[] Error(int number, string message)
    {
        var text = Encoding.Unicode.GetBytes(message);
        return BitConverter.GetBytes(number).Concat(new byte[] { 1, 14 })
            .Concat(BitConverter.GetBytes((ushort)message.Length)).Concat(text)
            .Concat(BVarChar("127.0.0.1")).Concat(BVarChar("")).Concat(BitConverter.GetBytes(1)).ToArray();
    }

    /// <summary>
    /// A token with a two-byte length.
    /// </summary>
    static void Token(Stream to, byte token, byte[] data)
    {
        to.WriteByte(token);
        to.Write(BitConverter.GetBytes((ushort)data.Length), 0, 2);
        to.Write(data, 0, data.Length);
    }

    static byte[] BVarChar(string text) => new[] { (byte)text.Length }.Concat(Encoding.Unicode.GetBytes(text)).ToArray();

    /// <summary>
    /// DONE: status (2 = error), current command, row count.
    /// </summary>
    static byte[] Done(ushort status) => new byte[] { 0xFD }.Concat(BitConverter.GetBytes(status)).Concat(new byte[10]).ToArray();
}
