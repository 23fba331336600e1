/*
 * Drives ExecUpdate's Form1 from outside. Each test writes an account.dat and a COD_Config.xml,
 * then either runs single steps by reflection, reaching Form1's private methods and fields, or
 * starts the built program as its own process. Results are read back from the files left in the
 * working folder, the window's status box, ExecUpdate.log and the two servers' logs. The server
 * logs fill in on other threads, so they are polled with Eventually. Every test changes the
 * process-wide current directory and shares one Servers fixture, which is why the assembly turns
 * off parallel tests.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Reflection;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace ExecUpdate.Tests
{
    // Each test runs ExecUpdate's own code (Form1's methods, or the whole program) in a fresh working
    // folder with account.dat and COD_Config.xml made here, against pyftpdlib and the HTTP stand-in.
    public class ExecUpdateTests : IClassFixture<Servers>
    {
        /// <summary>
        /// xUnit makes one Servers for the whole class and hands the same instance to each test's
        /// constructor.
        /// </summary>
        readonly Servers servers;
        /// <summary>
        /// Static because xUnit builds a new instance of this class for every test; the count gives
        /// each test its own folder: run1, run2 and so on.
        /// </summary>
        static int runs;

        public ExecUpdateTests(Servers servers)
        {
            this.servers = servers;
            string dir = Path.Combine(servers.Root, "run" + (++runs));
            Directory.CreateDirectory(dir);
            // Form1 and the helpers below use bare file names such as account.dat, so they all
            // land in this test's folder; the setting is process-wide and stays in place after the
            // test.
            Environment.CurrentDirectory = dir;
        }

        [Fact]
        public void ReadsAccountFileAndConfig()
        {
            // Nothing listens on 2121 here: the test only checks that the port line lands in
            // RemoteConfigPort as text, and that passive False is read as false.
            Account("admin@example.org", true, 2121, false);
            File.WriteAllText("COD_Config.xml", Config(true, true, Server("Remote 1", "TWL CAL", true), Server("Local 2", "HTGL", false)));
            using (Form1 form = new Form1())
            {
                // Account first, then COD_Config.xml, the same order as in every other test that
                // calls both.
                Call(form, "LoadAccountSettings");
                Call(form, "LoadSettings");
                Assert.Equal("admin@example.org", Get<string>(form, "EmailAddr"));
                Assert.True(Get<bool>(form, "EnableRemoteConfig"));
                Assert.False(Get<bool>(form, "RemoteConfigPassive"));
                Assert.Equal("2121", Get<string>(form, "RemoteConfigPort"));
                Assert.Equal(2, Get<int>(form, "ServerCount"));
                // Servers keep their order from the XML, so index 1 is the second Server element;
                // the type flags below are per server too.
                Assert.Equal("Local 2", Get<string[]>(form, "ServerName")[1]);
                Assert.True(Get<bool[]>(form, "TypeCAL")[0]);
                Assert.True(Get<bool[]>(form, "TypeHTGL")[1]);
                // Filled from BansFileName in the Settings section.
                Assert.Equal("pbbans.dat", Get<string>(form, "txtBansFilename"));
                Assert.Contains("Loaded Account Settings", WindowLog(form));
            }
        }

        [Fact]
        public void FetchesTheConfigByFtpWhenRemoteDoneExists()
        {
            // The remote folder is the sixth line, /cfg, which is where the config is put below;
            // the port is the fixture's real FTP port.
            Account("admin@example.org", true, servers.FtpPort, false);
            // An empty Remote.Done in the working folder is what makes Form1_Load fetch the config
            // over FTP.
            File.WriteAllText("Remote.Done", "");
            string config = Config(false, false, Server("From FTP", "", false, ""));
            File.WriteAllText(Path.Combine(servers.FtpRoot, "cfg/COD_Config.xml"), config);
            // pyftpdlib's log grows over the whole class, so only what is logged after this point
            // is searched.
            int ftpLogStart = servers.FtpLog.Length;
            using (Form1 form = new Form1())
            {
                // Invoked as the event handler it is, with a null sender; the work happens on the
                // thread kept in the field t, so the test joins it before checking.
                Call(form, "Form1_Load", null, EventArgs.Empty);
                Get<Thread>(form, "t").Join();
                // The downloaded file appears in the working folder exactly as served, and it is
                // loaded too: ServerName shows the FTP copy's server.
                Assert.Equal(config, File.ReadAllText("COD_Config.xml"));
                Assert.Equal("From FTP", Get<string[]>(form, "ServerName")[0]);
            }
            // account.dat line 9 (passive False) now decides: the download went in active mode
            Eventually(() => servers.FtpLog.Substring(ftpLogStart).Contains("PORT 127,0,0,1"));
        }

        [Fact]
        public void DecryptsPasswordsAndLogsWhenItCannot()
        {
            Account("admin@example.org", false, 2121, true);
            // The second server's FTPPassword is plain text, not ciphertext, so decrypting it
            // fails; the first server has both passwords made by Encrypt below.
            File.WriteAllText("COD_Config.xml", Config(false, false, Server("Good", "", true), Server("Plain", "", true, null, "ftppw")));
            using (Form1 form = new Form1())
            {
                Call(form, "LoadAccountSettings");
                Call(form, "LoadSettings");
                Assert.Equal("ftppw", Get<string[]>(form, "InstanceFTPPassword")[0]);
                Assert.Equal("uconpw", Get<string[]>(form, "UCONPassword")[0]);
                // A password that cannot be decrypted is left null, and the run goes on to log the
                // failure rather than throw.
                Assert.Null(Get<string[]>(form, "InstanceFTPPassword")[1]);
                Assert.Contains("Cannot Decrypt Passwords", WindowLog(form));
            }
        }

        [Fact]
        public void TheLicenceGatedFeedRefusesAndTheRunStops()
        {
            Account("admin@example.org", false, 2121, true);
            // One server of type Normal only: Exec asks the licence-gated feed, which HttpStandIn
            // always answers with 403.
            File.WriteAllText("COD_Config.xml", Config(false, false, Server("Normal 1", "Normal", true)));
            using (Form1 form = new Form1())
            {
                Call(form, "LoadAccountSettings");
                Call(form, "LoadSettings");
                // Exec has finished its work by the time it returns, as the checks right after it
                // show.
                Call(form, "Exec");
                Assert.Contains("(403) Forbidden", File.ReadAllText("ExecUpdate.log"));
                Assert.Contains("tempscripts.cfg", WindowLog(form));
                Assert.False(File.Exists("pbbans.dat"));
                Assert.False(File.Exists("pbsvuser.cfg"));
                // The closing countdown never starts after this failure, so the window would stay
                // open.
                Assert.False(Get<System.Windows.Forms.Timer>(form, "tmrCount").Enabled);
            }
            // The query carries the account's email and its second line; HttpStandIn's log line
            // ends with the status it sent. It is polled because that output is read on another
            // thread.
            Eventually(() => servers.HttpLog.Contains("PublicAdminPanel.php?user=admin@example.org&reg=REG-0001&scripts=YNNNNNNNN&bans=YNNNNNNN&tool=PublicAdminPanel HTTP/1.1 -> 403"));
        }

        [Fact]
        public void MergesLeagueScriptsAndMakesBaseFiles()
        {
            Account("admin@example.org", false, 2121, true);
            // League types only, with no Normal and an empty LocalPath; the league files come from
            // the fixture's web folder, each over 50000 characters.
            File.WriteAllText("COD_Config.xml", Config(false, false, Server("League", "TWL CAL HTGL", false, "")));
            using (Form1 form = new Form1())
            {
                Call(form, "LoadAccountSettings");
                Call(form, "LoadSettings");
                Call(form, "Exec");
                // The league scripts are joined with CRLF, pb_sv_BanEmpty goes ahead of the CAL
                // text, and the server's UCON lines come last.
                string script = File.ReadAllText("pbsvuser.cfg");
                Assert.Contains(Servers.LeagueText("twl") + "\r\n", script);
                Assert.Contains("pb_sv_BanEmpty\r\n" + Servers.LeagueText("cal"), script);
                // The HTGL type is served from the htgn path.
                Assert.Contains(Servers.LeagueText("htgn"), script);
                // admin comes from UCONUser, and uconpw from UCONPass once decrypted.
                Assert.EndsWith("pb_sv_uconadd 3 * admin uconpw\r\npb_sv_usessionlimit 8\r\n", script);
                Assert.Equal("sv_punkbuster 1", File.ReadAllText("pbsvgame.cfg"));
                // pbucon.use is made but left empty.
                Assert.Equal(0, new FileInfo("pbucon.use").Length);
                Assert.Contains("HTGN Script Download Success", WindowLog(form));
                // Unlike the Normal-type run, this one reaches the countdown.
                Assert.True(Get<System.Windows.Forms.Timer>(form, "tmrCount").Enabled);
            }
        }

        [Fact]
        public void UploadsCopiesAndCleansUpPbsvss()
        {
            // Local copies go to an absolute path the program writes with backslashes, so Mono
            // must map them (see Server below).
            Assert.True(Environment.GetEnvironmentVariable("MONO_IOMAP") == "all", "run the tests with MONO_IOMAP=all");
            string pb = Path.Combine(servers.FtpRoot, "game/pb");
            Account("admin@example.org", false, 2121, true);
            File.WriteAllText("COD_Config.xml", Config(false, true, Server("Remote 1", "", true), Server("Local 2", "", false)));
            // A pbsvss.htm is put at both destinations so that CleanPBSVSS, true here, has
            // something to delete.
            Directory.CreateDirectory("local2/svss");
            File.WriteAllText("local2/svss/pbsvss.htm", "index");
            File.WriteAllText(Path.Combine(pb, "svss/pbsvss.htm"), "index");
            using (Form1 form = new Form1())
            {
                Call(form, "LoadAccountSettings");
                Call(form, "LoadSettings");
                // the bans file comes from the licence-gated feed, which refuses here: the test gives one
                File.WriteAllText("pbbans.dat", "[PERSONAL BAN] test\r\n");
                // CreateBaseFiles and UpdateServers are called directly, skipping Exec and its
                // downloads; the files are written to the working folder first and sent from
                // there.
                Call(form, "CreateBaseFiles");
                Call(form, "UpdateServers");
                // Each of the four files must arrive unchanged at the FTP server's /game/pb (the
                // CustomPath) and in the local server's folder.
                foreach (string f in new[] { "pbbans.dat", "pbsvuser.cfg", "pbucon.use", "pbsvgame.cfg" })
                {
                    Assert.Equal(File.ReadAllText(f), File.ReadAllText(Path.Combine(pb, f)));
                    Assert.Equal(File.ReadAllText(f), File.ReadAllText("local2/" + f));
                }
                string log = WindowLog(form);
                Assert.False(File.Exists(Path.Combine(pb, "svss/pbsvss.htm")));
                Assert.False(File.Exists("local2/svss/pbsvss.htm"));
                Assert.Contains("Remote 1 Upload Complete", log);
                Assert.Contains("Deleted pbsvss.htm SS Index File", log);
                Assert.Contains("Files copied for Local 2", log);
            }
        }

        [Fact]
        public void LogsTheLiveRegistration()
        {
            Account("admin@example.org", false, 2121, true);
            // stream is true, which turns on the live registration step in Exec.
            File.WriteAllText("COD_Config.xml", Config(true, false, Server("Live", "", false, "")));
            using (Form1 form = new Form1())
            {
                Call(form, "LoadAccountSettings");
                Call(form, "LoadSettings");
                Call(form, "Exec");
                Assert.Contains("Registering Server with AON\r\nRegistration Successful", WindowLog(form));
            }
            // ip is empty in the query and port is ServerPort from the config; HttpStandIn serves
            // the OK file laid down by Servers.
            Eventually(() => servers.HttpLog.Contains("livereg.php?user=admin@example.org&ip=&port=28960 HTTP/1.1 -> 200"));
        }

        [Fact]
        public void CancelStartsTheCountdownAndASecondClickCloses()
        {
            // Not in a using block: the second click closes the shown window, and closing a
            // modeless form disposes it, which is what the last assert checks.
            Form1 form = new Form1();
            form.Show();
            Button cancel = Get<Button>(form, "btnCancel");
            Assert.Equal("Cancel", cancel.Text);
            // The click only starts a timer, so the loop pumps Windows messages for up to 5
            // seconds until the button's text changes.
            cancel.PerformClick();
            DateTime end = DateTime.Now.AddSeconds(5);
            while (!cancel.Text.StartsWith("Close (") && DateTime.Now < end)
            {
                Application.DoEvents();
                Thread.Sleep(50);
            }
            // The countdown is caught at its first tick, 9.
            Assert.StartsWith("Close (9", cancel.Text);
            cancel.PerformClick();
            Assert.True(form.IsDisposed);
        }

        [Fact]
        public void AnAccountWithNoEmailAsksNothing()
        {
            // An empty first line means no account.
            Account("", false, 2121, true);
            File.WriteAllText("COD_Config.xml", Config(false, false, Server("Normal 1", "Normal", true)));
            using (Form1 form = new Form1())
            {
                Call(form, "LoadAccountSettings");
                Call(form, "LoadSettings");
                Call(form, "Exec");
                string log = WindowLog(form);
                Assert.Contains("No account settings defined", log);
                // No download is tried without an email, yet the run still reports tempscripts.cfg
                // and stops short of the countdown.
                Assert.DoesNotContain("Downloading Scripts and Bans", log);
                Assert.Contains("tempscripts.cfg", log);
                Assert.False(Get<System.Windows.Forms.Timer>(form, "tmrCount").Enabled);
            }
        }

        [Fact]
        public void AnUnreachableFtpServerIsLoggedAndSkipped()
        {
            // The port was free when asked, so nothing listens there and the connection is
            // refused.
            int closed = Servers.FreePort();
            Account("admin@example.org", true, closed, true);
            // The server's own FTPPort is the same closed port, so UpdateServers meets the same
            // refusal.
            File.WriteAllText("COD_Config.xml", Config(false, false, Server("Remote 1", "", true, null, null, closed)));
            using (Form1 form = new Form1())
            {
                Call(form, "LoadAccountSettings");
                // Called without LoadSettings; the server list still comes from the COD_Config.xml
                // written above, as the next assert shows.
                Call(form, "DownloadConfig");
                Assert.Contains("Connection refused", File.ReadAllText("ExecUpdate.log"));
                Assert.Equal("Remote 1", Get<string[]>(form, "ServerName")[0]);
                Call(form, "UpdateServers");
                string log = WindowLog(form);
                // The refusal is logged right after the upload line, and the server is skipped
                // without an Upload Complete.
                Assert.Contains("Uploading files to Remote 1\r\nConnection refused", log);
                Assert.DoesNotContain("Upload Complete", log);
            }
        }

        [Fact]
        public void RunsFromTheStartAndClosesAfterTheCountdown()
        {
            Assert.True(Environment.GetEnvironmentVariable("MONO_IOMAP") == "all", "run the tests with MONO_IOMAP=all");
            string pb = Path.Combine(servers.FtpRoot, "game/pb");
            Account("admin@example.org", true, servers.FtpPort, true);
            File.WriteAllText("Remote.Done", "");
            File.WriteAllText(Path.Combine(servers.FtpRoot, "cfg/COD_Config.xml"), Config(true, true, Server("Remote 1", "TWL CAL", true), Server("Local 2", "HTGL", false)));
            Directory.CreateDirectory("local2/svss");
            File.WriteAllText("local2/svss/pbsvss.htm", "index");
            File.WriteAllText(Path.Combine(pb, "svss/pbsvss.htm"), "index");
            // The built ExecUpdate.exe beside the test assembly runs under Mono in this test's
            // folder.
            ProcessStartInfo info = new ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExecUpdate.exe"));
            info.UseShellExecute = false;
            info.WorkingDirectory = Environment.CurrentDirectory;
            // WebRequest.DefaultWebProxy, set in Servers, only reaches this process, so the child
            // is sent to HttpStandIn through http_proxy.
            info.EnvironmentVariables["http_proxy"] = "http://127.0.0.1:" + servers.HttpPort;
            using (Process p = Process.Start(info))
            {
                // Sixty seconds covers the whole run and its countdown; a process still running is
                // killed, and the test fails.
                if (!p.WaitForExit(60000))
                {
                    p.Kill();
                }
                Assert.True(p.HasExited && p.ExitCode == 0, "ExecUpdate did not close by itself");
            }
            string log = File.ReadAllText("ExecUpdate.log");
            Assert.True(File.Exists("COD_Config.xml"));
            Assert.Contains("Loaded Account Settings", log);
            Assert.Contains("(403) Forbidden", log);
            Assert.Contains("TWL Script Download Success", log);
            Assert.Contains("CAL Script Download Success", log);
            Assert.Contains("HTGN Script Download Success", log);
            Assert.Contains("Registration Successful", log);
            // the refused feed gave no bans file, so nothing is uploaded or copied; the clean-up still runs
            Assert.Contains("pbbans.dat", log);
            Assert.DoesNotContain("Upload Complete", log);
            Assert.Contains("Files copied for Local 2", log);
            Assert.False(File.Exists(Path.Combine(pb, "svss/pbsvss.htm")));
            Assert.False(File.Exists("local2/svss/pbsvss.htm"));
        }

        void Account(string email, bool remoteConfig, int port, bool passive)
        {
            // Ten lines: email, the value sent as reg, remote config, FTP host, FTP password,
            // remote folder, FTP user, the same text Encrypt uses as its pass phrase, passive mode
            // and FTP port.
            File.WriteAllLines("account.dat", new[] { email, "REG-0001", remoteConfig.ToString(), "127.0.0.1", "ftppw", "/cfg", "gs", "sharedkey", passive.ToString(), port.ToString() });
        }

        static string Config(bool stream, bool clean, params string[] servers)
        {
            // stream and clean fill the stream and CleanPBSVSS settings; every other setting is
            // fixed, and the Server elements follow Settings in the order given.
            return "<COD_Config><Settings>" + X("GlobalEnabled", true, "GlobalScripts", "pb_sv_global 1", "DownloadScripts", true, "cqc", true,
                "protecttag", false, "md5tool", false, "file", false, "cvar", false, "task", false, "approved", false, "stream", stream,
                "ScriptFileName", "pbsvuser.cfg", "DownloadBans", true, "AON", true, "AASA", false, "ACI", false, "PsB", false,
                "BansFileName", "pbbans.dat", "AllowExpire", false, "PrivateScripts", false, "PrivateBans", false, "IncludePersonal", false,
                "PersonalBans", "", "Exclude", false, "Exclusions", "", "CleanPBSVSS", clean, "ver260Supp", false, "EnableAONLIVE", false)
                + "</Settings>" + string.Concat(servers) + "</COD_Config>";
        }

        // types: any of "Normal TWL CAL HTGL"; a local server copies to localPath (absolute: Mono's
        // MONO_IOMAP maps the code's backslashes in File.Exists only in absolute paths)
        string Server(string name, string types, bool remote, string localPath = null, string ftpPassword = null, int ftpPort = 0)
        {
            // Every server uses user gs and password ftppw, pyftpdlib's only account, on the
            // fixture's FTP port unless ftpPort is above 0; a given ftpPassword goes in as it is,
            // unencrypted.
            return "<Server>" + X("ServerName", name, "EnableServer", true, "LocalServer", !remote, "LocalPath", localPath ?? Path.GetFullPath("local2"),
                "RemoteServer", remote, "RemoteAddr", "127.0.0.1", "UsePassive", true, "FTPUser", "gs",
                "FTPPassword", ftpPassword ?? Encrypt("ftppw"), "FTPPort", ftpPort > 0 ? ftpPort : servers.FtpPort,
                "GSHonor", false, "GSNonHonor", false, "SeeMePlayMe", false, "Custom", true, "UCON", true, "PBSVSS", "",
                "HTTP", false, "FTP", true, "ServerIP", "198.51.100.7", "ServerPort", "28960", "UCONUser", "admin", "UCONPass", Encrypt("uconpw"),
                "EnableInstanceScripts", true, "InstanceScripts", "pb_sv_instance 1", "CustomPath", "/game/pb",
                "TypeNormal", types.Contains("Normal"), "TypeTWL", types.Contains("TWL"), "TypeCAL", types.Contains("CAL"), "TypeHTGL", types.Contains("HTGL"))
                + "</Server>";
        }

        static string X(params object[] pairs)
        {
            StringBuilder s = new StringBuilder();
            // Names and values alternate, so the loop steps by two, and an odd count throws on the
            // last name. Values go in by string concatenation, so true becomes True and nothing is
            // escaped.
            for (int i = 0; i < pairs.Length; i += 2)
            {
                s.Append("<" + pairs[i] + ">" + pairs[i + 1] + "</" + pairs[i] + ">");
            }
            return s.ToString();
        }

        static string Encrypt(string text)
        {
            // Uses the program's own RijndaelSimple, so the ciphertext is what Form1 decrypts in
            // DecryptsPasswordsAndLogsWhenItCannot.
            return RijndaelSimple.Encrypt(text, "sharedkey", "SALT_PLACEHOLDER", "SHA1", 2, "IV_PLACEHOLDER16", 256);
        }

        static object Call(Form1 form, string name, params object[] args)
        {
            try
            {
                // Finds private methods too; the TargetInvocationException is unwrapped so that a
                // test fails on the exception Form1 threw.
                return typeof(Form1).GetMethod(name, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic).Invoke(form, args);
            }
            catch (TargetInvocationException ex)
            {
                throw ex.InnerException;
            }
        }

        static T Get<T>(Form1 form, string name)
        {
            // Non-public instance fields only, cast to the type the test expects.
            return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        static string WindowLog(Form1 form)
        {
            // txtStatInfo is the window's status box that Form1 logs to.
            return Get<TextBox>(form, "txtStatInfo").Text;
        }

        static void Eventually(Func<bool> check)
        {
            // Up to 50 checks, 100 ms apart (about 5 seconds), then one last check that fails the
            // test if it is still false.
            for (int i = 0; i < 50 && !check(); i++)
            {
                Thread.Sleep(100);
            }
            Assert.True(check());
        }
    }
}
