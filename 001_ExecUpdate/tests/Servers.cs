/*
 * Starts the two servers every test talks to and lays out their files under one temporary folder.
 * The constructor writes the web files, launches both servers as child processes and waits until
 * each accepts connections. It then points this process's web requests at HttpStandIn. Each
 * child's output is collected in a StringBuilder, read through FtpLog and HttpLog. Dispose stops
 * the children and deletes the folder along with every test's run folder, and the assembly
 * attribute keeps xUnit from running tests in parallel.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace ExecUpdate.Tests
{
    // The servers the program meets: a real FTP server (Debian's pyftpdlib) and the HTTP stand-in of
    // stubs/HttpStandIn, reached as a proxy. Both listen on 127.0.0.1 only.
    public class Servers : IDisposable
    {
        /// <summary>
        /// A fresh GUID in 32-digit form keeps separate runs of the tests apart.
        /// </summary>
        public readonly string Root = Path.Combine(Path.GetTempPath(), "execupdate-tests-" + Guid.NewGuid().ToString("N"));
        public readonly string FtpRoot, WebRoot;
        public readonly int FtpPort, HttpPort;
        readonly Process ftp, http;
        readonly StringBuilder ftpLog = new StringBuilder(), httpLog = new StringBuilder();

        public Servers()
        {
            FtpRoot = Path.Combine(Root, "ftp");
            WebRoot = Path.Combine(Root, "web");
            // cfg receives the remote COD_Config.xml, and game/pb matches the servers' CustomPath
            // /game/pb.
            Directory.CreateDirectory(Path.Combine(FtpRoot, "cfg"));
            Directory.CreateDirectory(Path.Combine(FtpRoot, "game/pb/svss"));
            // league script files, each over the 50000 characters that count as a good download
            League("www.teamwarfare.com/files/dl/AA/pbsvuser.cfg.txt", "twl");
            League("www.scriptfeed.example/publictools/CAL_pbsv/pbsvuser.cfg", "cal");
            League("www.scriptfeed.example/publictools/htgn/pbsvuser.cfg", "htgn");
            Web("www.scriptfeed.example/cod4/publictools/livereg.php", "OK");

            FtpPort = FreePort();
            // -D logs each FTP command, which a test searches for PORT; -w grants write access for
            // uploads and deletes; gs and ftppw match account.dat and the configured servers.
            ftp = Start("/usr/bin/python3", "-m pyftpdlib -D -i 127.0.0.1 -p " + FtpPort + " -w -d " + FtpRoot + " -u gs -P ftppw", ftpLog);
            HttpPort = FreePort();
            string standIn = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HttpStandIn.exe");
            http = Start("mono", standIn + " " + WebRoot + " " + HttpPort, httpLog);
            // Tests start only once both ports take a connection.
            WaitFor(FtpPort);
            WaitFor(HttpPort);
            // Covers WebRequest calls made in this process, that is, by Form1 when a test calls it
            // directly.
            WebRequest.DefaultWebProxy = new WebProxy("http://127.0.0.1:" + HttpPort);
        }

        /// <summary>
        /// Locked because the output handlers append on their own threads.
        /// </summary>
        public string FtpLog { get { lock (ftpLog) return ftpLog.ToString(); } }
        public string HttpLog { get { lock (httpLog) return httpLog.ToString(); } }

        public static string LeagueText(string name)
        {
            // One rules line, then 2000 copies of one cvar line.
            return "pb_sv_" + name + "_rules 1\r\n" + string.Concat(Enumerable.Repeat("pb_sv_cvar " + name + "_check IN 0 1\r\n", 2000));
        }

        void League(string path, string name) { Web(path, LeagueText(name)); }

        void Web(string path, string text)
        {
            string file = Path.Combine(WebRoot, path);
            Directory.CreateDirectory(Path.GetDirectoryName(file));
            File.WriteAllText(file, text);
        }

        // A port the program's Convert.ToInt16 accepts (<= 32767), free at the time of asking.
        public static int FreePort()
        {
            Random random = new Random();
            while (true)
            {
                // Next's upper bound is exclusive, so ports run from 20000 to 31999.
                int port = random.Next(20000, 32000);
                try
                {
                    // Listening and stopping at once shows the port is free now; a SocketException
                    // means it is taken, and another is drawn.
                    TcpListener l = new TcpListener(IPAddress.Loopback, port);
                    l.Start();
                    l.Stop();
                    return port;
                }
                catch (SocketException)
                {
                }
            }
        }

        static Process Start(string file, string args, StringBuilder log)
        {
            ProcessStartInfo info = new ProcessStartInfo(file, args);
            info.UseShellExecute = false;
            info.RedirectStandardOutput = true;
            info.RedirectStandardError = true;
            Process p = new Process();
            p.StartInfo = info;
            // One handler serves both streams, locked because the events fire on their own
            // threads; the last event of each stream carries null Data and adds an empty line.
            DataReceivedEventHandler add = delegate(object s, DataReceivedEventArgs e) { lock (log) log.AppendLine(e.Data); };
            p.OutputDataReceived += add;
            p.ErrorDataReceived += add;
            p.Start();
            // Reading starts right after Start, so the redirected pipes are drained and do not
            // fill up and block the child.
            p.BeginOutputReadLine();
            p.BeginErrorReadLine();
            return p;
        }

        static void WaitFor(int port)
        {
            // One hundred tries, 100 ms apart (about 10 seconds), before giving up.
            for (int i = 0; i < 100; i++)
            {
                try
                {
                    new TcpClient("127.0.0.1", port).Close();
                    return;
                }
                catch (SocketException)
                {
                    Thread.Sleep(100);
                }
            }
            throw new Exception("no server on port " + port);
        }

        public void Dispose()
        {
            // Kills only the children still running and waits up to 5 seconds for each before the
            // folder is deleted.
            foreach (Process p in new[] { ftp, http })
            {
                if (!p.HasExited)
                {
                    p.Kill();
                    p.WaitForExit(5000);
                }
            }
            Directory.Delete(Root, true);
        }
    }
}
