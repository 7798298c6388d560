// Stand-in for the two servers Velriren talks to, which cannot be had here: the messages server
// (SOAP, namespace http://tempuri.org/Rec/Messages, see MessagesService) and the games server
// (SOAP, namespace http://tempuri.org/Rec/Games, plus plain GET of /games/<file>, see
// GamesService). One process answers both on one loopback port. The program's service addresses
// are fixed host names, so it reaches this process as its HTTP proxy (http_proxy), and requests
// arrive with the full address in the request line; only the path decides the service.
// Usage: mono Servers.exe <port> <data folder> <games folder>
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Servers
{
    static class Program
    {
        static MessagesService messages;
        static GamesService games;

        static void Main(string[] args)
        {
            int port = int.Parse(args[0]);
            messages = new MessagesService(args[1]);
            games = new GamesService(args[2]);
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.WriteLine("Velriren stand-in servers on loopback port " + port);
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                new Thread(() => Serve(client)) { IsBackground = true }.Start();
            }
        }

        static void Serve(TcpClient client)
        {
            using (client)
            using (NetworkStream stream = client.GetStream())
            {
                try
                {
                    // Requests are answered one after another on the connection until the client
                    // closes it, as the client's connection pool expects.
                    for (string line; (line = ReadLine(stream)) != "";)
                    {
                        string[] request = line.Split(' ');
                        string method = request[0], path = request[1];
                        if (path.StartsWith("http://")) path = new Uri(path).AbsolutePath;
                        int length = -1;
                        bool chunked = false;
                        for (string header; (header = ReadLine(stream)) != "";)
                        {
                            string name = header.Split(':')[0].Trim().ToLowerInvariant(), value = header.Substring(header.IndexOf(':') + 1).Trim();
                            if (name == "content-length") length = int.Parse(value);
                            if (name == "transfer-encoding") chunked = value.ToLowerInvariant().Contains("chunked");
                            if (name == "expect") Write(stream, "HTTP/1.1 100 Continue\r\n\r\n");
                        }
                        byte[] body = chunked ? ReadChunked(stream) : ReadBytes(stream, Math.Max(length, 0));
                        Answer(stream, method, path, body);
                    }
                }
                catch (Exception e)
                {
                    Console.Error.WriteLine(e);
                }
            }
        }

        static void Answer(Stream stream, string method, string path, byte[] body)
        {
            string lower = path.ToLowerInvariant();
            if (method == "POST" && lower.EndsWith("/messages.asmx"))
                Reply(stream, Soap.Handle(body, messages.Invoke));
            else if (method == "POST" && lower.EndsWith("/games.asmx"))
                Reply(stream, Soap.Handle(body, games.Invoke));
            else if (method == "GET" && lower.StartsWith("/games/") && games.File(path.Substring(7)) != null)
                Reply(stream, new Soap.Response(200, "application/octet-stream", games.File(path.Substring(7))));
            else
                Reply(stream, new Soap.Response(404, "text/plain", Encoding.UTF8.GetBytes("Not found: " + path)));
        }

        static void Reply(Stream stream, Soap.Response response)
        {
            Write(stream, "HTTP/1.1 " + response.Status + (response.Status == 200 ? " OK" : response.Status == 500 ? " Internal Server Error" : " Not Found") +
                "\r\nContent-Type: " + response.ContentType + "\r\nContent-Length: " + response.Body.Length + "\r\n\r\n");
            stream.Write(response.Body, 0, response.Body.Length);
        }

        static void Write(Stream stream, string text)
        {
            byte[] bytes = Encoding.ASCII.GetBytes(text);
            stream.Write(bytes, 0, bytes.Length);
        }

        static string ReadLine(Stream stream)
        {
            var line = new StringBuilder();
            for (int b; (b = stream.ReadByte()) != '\n';)
            {
                if (b < 0) break;
                if (b != '\r') line.Append((char)b);
            }
            return line.ToString();
        }

        static byte[] ReadBytes(Stream stream, int count)
        {
            var bytes = new byte[count];
            for (int read = 0, n; read < count; read += n)
                if ((n = stream.Read(bytes, read, count - read)) <= 0) throw new IOException("connection closed");
            return bytes;
        }

        static byte[] ReadChunked(Stream stream)
        {
            var body = new MemoryStream();
            for (int size; (size = Convert.ToInt32(ReadLine(stream).Split(';')[0].Trim(), 16)) > 0; ReadLine(stream))
                body.Write(ReadBytes(stream, size), 0, size);
            while (ReadLine(stream) != "") { }
            return body.ToArray();
        }
    }
}
