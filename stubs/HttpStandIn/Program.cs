// Stand-in: this small HTTP server stands in for the web hosts that the two programs name in their code
// (the script feed, the league script hosts, the live registration, the my-IP page and the update
// files). It listens on 127.0.0.1:PORT and is reached through the http_proxy environment variable, so
// requests come with absolute URIs. A request for http://HOST/PATH is answered with FOLDER/HOST/PATH.
// The licence-gated script feed (PublicAdminPanel*.php) is always refused; the my-IP page answers with
// the caller's address; anything else not found gives 404. Each request line is logged to stdout.
// Usage: mono HttpStandIn.exe FOLDER PORT
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace HttpStandIn
{
    static class Program
    {
        static string root;

        static void Main(string[] args)
        {
            root = Path.GetFullPath(args[0]);
            TcpListener listener = new TcpListener(IPAddress.Loopback, Convert.ToInt32(args[1]));
            listener.Start();
            Console.WriteLine("HttpStandIn serving " + root + " on 127.0.0.1:" + args[1]);
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                ThreadPool.QueueUserWorkItem(delegate { Serve(client); });
            }
        }

        static void Serve(TcpClient client)
        {
            try
            {
                NetworkStream stream = client.GetStream();
                StreamReader reader = new StreamReader(stream, Encoding.ASCII);
                string requestLine = reader.ReadLine();
                string host = "";
                string line;
                while (!string.IsNullOrEmpty(line = reader.ReadLine()))
                {
                    if (line.StartsWith("Host:", StringComparison.OrdinalIgnoreCase))
                    {
                        host = line.Substring(5).Trim();
                    }
                }
                if (requestLine == null)
                {
                    return;
                }
                string target = requestLine.Split(' ')[1];
                Uri uri = new Uri(target.StartsWith("/") ? "http://" + host + target : target);
                string path = Uri.UnescapeDataString(uri.AbsolutePath);
                int status = 200;
                byte[] body;
                string file = Path.GetFullPath(Path.Combine(Path.Combine(root, uri.Host), path.TrimStart('/')));
                if (Path.GetFileName(path).StartsWith("PublicAdminPanel", StringComparison.OrdinalIgnoreCase))
                {
                    status = 403;
                    body = Encoding.ASCII.GetBytes("Refused: this script feed needs a registered licence.");
                }
                else if (uri.Host.EndsWith("whatismyip.com") && path == "/automation/n09230945.asp")
                {
                    body = Encoding.ASCII.GetBytes(((IPEndPoint)client.Client.RemoteEndPoint).Address.ToString());
                }
                else if (file.StartsWith(root + Path.DirectorySeparatorChar) && File.Exists(file))
                {
                    body = File.ReadAllBytes(file);
                }
                else
                {
                    status = 404;
                    body = Encoding.ASCII.GetBytes("Not found");
                }
                Console.WriteLine(requestLine + " -> " + status);
                string head = "HTTP/1.1 " + status + (status == 200 ? " OK" : status == 403 ? " Forbidden" : " Not Found") +
                    "\r\nContent-Type: text/plain\r\nContent-Length: " + body.Length + "\r\nConnection: close\r\n\r\n";
                byte[] headBytes = Encoding.ASCII.GetBytes(head);
                stream.Write(headBytes, 0, headBytes.Length);
                stream.Write(body, 0, body.Length);
                stream.Flush();
            }
            catch (Exception ex)
            {
                Console.WriteLine("error: " + ex.Message);
            }
            finally
            {
                client.Close();
            }
        }
    }
}
