// Stand-in: this class stands in for the small third-party C# FTP client library that ExecUpdate
// (001_ExecUpdate/src/FileTransfer.cs and Form1.cs) was written against; that library is not in any
// package registry. It has only the members those callers use, and talks real FTP over TcpClient:
// passive mode (PASV), or active mode (PORT) when PassiveMode is false. Error replies throw.
using System;
using System.Collections;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading.Tasks;

namespace ExecUpdate
{
    public class FTP
    {
        public bool PassiveMode = true;
        public int timeout = 10000;
        public long BytesTotal;
        public long FileSize;

        private TcpClient control;
        private StreamReader reader;
        private TcpListener listener;
        private TcpClient data;
        private Stream dataStream;
        private FileStream file;

        public bool IsConnected
        {
            get { return control != null && control.Connected; }
        }

        public void Connect(string host, int port, string user, string pass)
        {
            control = new TcpClient();
            Wait(control.ConnectAsync(host, port), "connecting to " + host + ":" + port);
            control.ReceiveTimeout = timeout;
            control.SendTimeout = timeout;
            reader = new StreamReader(control.GetStream(), Encoding.UTF8);
            Expect(ReadReply(), 220);
            string reply = Command("USER " + user);
            if (reply.StartsWith("331"))
            {
                reply = Command("PASS " + pass);
            }
            Expect(reply, 230);
            Expect(Command("TYPE I"), 200);
        }

        public void Disconnect()
        {
            try
            {
                Command("QUIT");
            }
            catch (Exception)
            {
            }
            CloseData();
            control.Close();
        }

        public void ChangeDir(string path)
        {
            Expect(Command("CWD " + path), 250);
        }

        public string GetWorkingDirectory()
        {
            string reply = Command("PWD");
            Expect(reply, 257);
            int first = reply.IndexOf('"');
            int last = reply.LastIndexOf('"');
            return last > first ? reply.Substring(first + 1, last - first - 1).Replace("\"\"", "\"") : reply.Substring(4);
        }

        public void RemoveFile(string name)
        {
            Expect(Command("DELE " + name), 250);
        }

        public ArrayList ListFiles()
        {
            OpenData("NLST");
            ArrayList files = new ArrayList();
            StreamReader list = new StreamReader(dataStream, Encoding.UTF8);
            string line;
            while ((line = list.ReadLine()) != null)
            {
                if (line.Length > 0)
                {
                    files.Add(line);
                }
            }
            CloseData();
            Expect(ReadReply(), 226);
            return files;
        }

        public void OpenDownload(string name)
        {
            string reply = Command("SIZE " + name);
            FileSize = reply.StartsWith("213") ? Convert.ToInt64(reply.Substring(4).Trim()) : 0;
            BytesTotal = 0;
            OpenData("RETR " + name);
            file = new FileStream(Path.GetFileName(name), FileMode.Create);
        }

        public void OpenUpload(string name)
        {
            file = new FileStream(name, FileMode.Open, FileAccess.Read);
            FileSize = file.Length;
            BytesTotal = 0;
            try
            {
                OpenData("STOR " + Path.GetFileName(name));
            }
            catch (Exception)
            {
                file.Close();
                throw;
            }
        }

        public long DoDownload()
        {
            byte[] buffer = new byte[8192];
            int n = dataStream.Read(buffer, 0, buffer.Length);
            if (n > 0)
            {
                file.Write(buffer, 0, n);
                BytesTotal += n;
            }
            else
            {
                EndTransfer();
            }
            return n;
        }

        public long DoUpload()
        {
            byte[] buffer = new byte[8192];
            int n = file.Read(buffer, 0, buffer.Length);
            if (n > 0)
            {
                dataStream.Write(buffer, 0, n);
                BytesTotal += n;
            }
            else
            {
                EndTransfer();
            }
            return n;
        }

        private void EndTransfer()
        {
            file.Close();
            file = null;
            CloseData();
            Expect(ReadReply(), 226);
        }

        // Opens the data connection for a command that answers 150 or 125.
        private void OpenData(string command)
        {
            if (PassiveMode)
            {
                string reply = Command("PASV");
                Expect(reply, 227);
                string[] n = reply.Substring(reply.IndexOf('(') + 1).Split(')')[0].Split(',');
                data = new TcpClient();
                Wait(data.ConnectAsync(string.Join(".", n, 0, 4), Convert.ToInt32(n[4]) * 256 + Convert.ToInt32(n[5])), "opening the data connection");
                Expect(Command(command), 150, 125);
            }
            else
            {
                IPAddress local = ((IPEndPoint)control.Client.LocalEndPoint).Address;
                listener = new TcpListener(local, 0);
                listener.Start();
                int port = ((IPEndPoint)listener.LocalEndpoint).Port;
                Expect(Command("PORT " + local.ToString().Replace('.', ',') + "," + (port / 256) + "," + (port % 256)), 200);
                Expect(Command(command), 150, 125);
                Task<TcpClient> accept = listener.AcceptTcpClientAsync();
                Wait(accept, "waiting for the data connection");
                data = accept.Result;
            }
            data.ReceiveTimeout = timeout;
            data.SendTimeout = timeout;
            dataStream = data.GetStream();
        }

        private void CloseData()
        {
            if (dataStream != null)
            {
                dataStream.Close();
                dataStream = null;
            }
            if (data != null)
            {
                data.Close();
                data = null;
            }
            if (listener != null)
            {
                listener.Stop();
                listener = null;
            }
        }

        private void Wait(Task task, string what)
        {
            try
            {
                if (!task.Wait(timeout))
                {
                    throw new Exception("Timed out " + what);
                }
            }
            catch (AggregateException ex)
            {
                throw ex.InnerException;
            }
        }

        private string Command(string command)
        {
            byte[] bytes = Encoding.UTF8.GetBytes(command + "\r\n");
            control.GetStream().Write(bytes, 0, bytes.Length);
            return ReadReply();
        }

        // Reads one reply, multi-line ones ("123-" ... "123 ") included; returns its last line.
        private string ReadReply()
        {
            string line = reader.ReadLine();
            if (line == null)
            {
                throw new Exception("Connection closed by the FTP server");
            }
            if (line.Length > 3 && line[3] == '-')
            {
                string end = line.Substring(0, 3) + " ";
                while (!line.StartsWith(end))
                {
                    line = reader.ReadLine();
                    if (line == null)
                    {
                        throw new Exception("Connection closed by the FTP server");
                    }
                }
            }
            return line;
        }

        private static void Expect(string reply, params int[] codes)
        {
            foreach (int code in codes)
            {
                if (reply.StartsWith(code.ToString()))
                {
                    return;
                }
            }
            throw new Exception(reply);
        }
    }
}
