/*
 * Runs one unattended update pass for a set of game server instances. It reads account values from
 * account.dat, can pull the XML configuration over FTP, and loads global options and per-server
 * arrays from that file. A background thread then runs Exec, which downloads a script and ban list
 * over HTTP, splits it into a bans file and tempscripts.cfg, and writes two base files. For each
 * server it builds a scripts file in MergeScripts, then uploads the four files over FTP or copies
 * them to a local folder. Status goes through LogWriter; when the pass ends a one-second timer
 * closes the form after ten ticks.
 */
using System;
using System.Drawing;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;
using System.Xml;
using System.IO;
using System.Text;
using System.Threading;

namespace ExecUpdate
{
    /// <summary>
    /// The per-server state is held in parallel arrays indexed by server number; UpdateServers
    /// stores the index it is working on in CurrentServer, which MergeScripts and DeletePBSVSS read
    /// instead of taking a parameter.
    /// </summary>
    public class Form1 : Form
    {
        /// <summary>
        /// Capacity of every per-server array. LoadSettings writes slot i for each EnableServer
        /// element, so a file with more than 15 servers throws IndexOutOfRangeException, which its
        /// outer handler shows and logs.
        /// </summary>
        private static int max = 15;

        /// <summary>
        /// These delegates let the GUI update methods call themselves again on the UI thread when
        /// the worker thread calls them.
        /// </summary>
        private delegate void UpdateProgressGUIDelegate(int i, ProgressBar FormField);
        private delegate void UpdateStringGUIDelegate(string s);
        private delegate void UpdateTmrDelegate(bool enabled);

        /// <summary>
        /// Latin-1 encoding for the bans file; LogWriter builds the same encoding for the log.
        /// </summary>
        private Encoding BanFileEncode = Encoding.GetEncoding("iso-8859-1");
        /// <summary>
        /// Used both to write tempscripts.cfg and to read it back in MergeScripts, so the text is
        /// decoded with the encoding it was written in.
        /// </summary>
        private Encoding ScriptsFileEncode = Encoding.Default;
        /// <summary>
        /// LoadSettings replaces this with the number of EnableServer elements in the
        /// configuration.
        /// </summary>
        private int ServerCount = 1;
        /// <summary>
        /// Local file name of the XML configuration and also the name fetched remotely;
        /// FileDownloadFTP compares the requested name against it to decide whether to write the
        /// Remote.Done marker.
        /// </summary>
        private string SavedConfig = "COD_Config.xml";

        /// <summary>
        /// Slot i of this array and of every per-server array below is filled from the i-th
        /// matching XML element in LoadSettings.
        /// </summary>
        private string[] ServerName = new string[max];

        private bool[] EnableServer = new bool[max];
        private bool[] LocalServer = new bool[max];
        private string[] LocalServerPath = new string[max];
        private bool[] RemoteServer = new bool[max];
        private string[] RemoteServerAddr = new string[max];
        private bool[] InstancePassive = new bool[max];
        private string[] InstanceFTPUser = new string[max];
        private string[] InstanceFTPPassword = new string[max];
        private string[] InstanceFTPPort = new string[max];
        private bool[] GameServersHonor = new bool[max];
        private bool[] GameServersNonHonor = new bool[max];
        private bool[] SeeMePlayMe = new bool[max];
        private bool[] CustomPath = new bool[max];
        private bool[] EnableUCON = new bool[max];

        /// <summary>
        /// Read from the PBSVSS tags in LoadSettings; no other method in this class reads it.
        /// </summary>
        private string[] PBSVSSPath = new string[max];

        private bool[] HTTP = new bool[max];
        private bool[] UseFTP = new bool[max];
        private string[] ServerIP = new string[max];
        private string[] ServerPort = new string[max];
        private string[] UCONUser = new string[max];
        private string[] UCONPassword = new string[max];
        /// <summary>
        /// When set, MergeScripts appends the matching InstanceScriptEditor text, but only for
        /// servers that are also TypeNormal.
        /// </summary>
        private bool[] EnableInstanceScriptEditor = new bool[max];
        private string[] InstanceScriptEditor = new string[max];
        private string[] InstanceCustomPath = new string[max];

        /// <summary>
        /// Script source flags for each server; MergeScripts adds one block per flag that is set,
        /// so a server can receive several sources. Configuration files without TypeNormal tags get
        /// TypeNormal only.
        /// </summary>
        private bool[] TypeNormal = new bool[max];
        private bool[] TypeTWL = new bool[max];
        private bool[] TypeCAL = new bool[max];
        private bool[] TypeHTGL = new bool[max];

        /// <summary>
        /// Account values read by position from account.dat in LoadAccountSettings.
        /// </summary>
        private string EmailAddr;
        private string RegCode;
        private string RemoteConfigAddr;
        private string RemoteConfigPassword;
        private string RemoteConfigPath;
        private string RemoteConfigUser;
        private string SharedKey;
        private string RemoteConfigPort;
        /// <summary>
        /// Second space-separated token of the downloaded WANADDR line; used as the registration
        /// address for local servers.
        /// </summary>
        private string WANAddr;
        /// <summary>
        /// DecryptString passes these five values with SharedKey to RijndaelSimple.Decrypt for
        /// every stored FTP and UCON password.
        /// </summary>
        private string saltValue = "SALT_PLACEHOLDER";
        private string hashAlgorithm = "SHA1";
        private int passwordIterations = 2;
        private string initVector = "IV_PLACEHOLDER16"; // must be 16 bytes
        private int keySize = 256;
        private bool EnableRemoteConfig;
        private bool RemoteConfigPassive;

        /// <summary>
        /// Global flags mirrored from the configuration file; DownloadScriptsBans turns most of
        /// them into request flags and ParseScriptsBans and MergeScripts read the rest.
        /// </summary>
        private bool boxEnableGlobalEditor;
        private bool boxDownloadScripts;
        private bool boxCQC;
        private bool boxProtectTag;
        private bool boxMD5Tool;
        private bool boxPbSvFile;
        private bool boxCVAR;
        private bool boxTask;
        private bool boxApproved;
        private bool boxStream;
        private bool boxDownloadBans;
        private bool boxAON;
        private bool boxAASA;
        private bool boxACI;
        private bool boxPsB;
        private bool boxExpire;
        private bool boxPrivateScripts;
        private bool boxPrivateBans;
        private bool boxIncludePersonal;
        private bool boxExcludeBans;
        private bool boxCleanPBSVSS;
        private bool box260Support;
        private bool Live;

        /// <summary>
        /// Global text settings from the configuration; txtScrollingMessage is a format string
        /// whose {0}, {1} and {2} ParseScriptsBans fills.
        /// </summary>
        private string txtGlobalScriptEditor;
        private string txtScriptFilename;
        private string txtBansFilename;
        private string txtPersonal;
        private string txtExclude;
        private string txtScrollingMessage;
        private string txtScrollingMSGTime;
        private string ScriptType;

        /// <summary>
        /// Progress bar handed to FileTransfer.FTPDownload; DownloadConfig points it at the form's
        /// bar.
        /// </summary>
        private ProgressBar ProgressMeter;

        /// <summary>
        /// Fetched in MergeScripts for servers flagged TypeTWL, TypeCAL or TypeHTGL.
        /// </summary>
        private string TWLScript = "http://www.teamwarfare.com/files/dl/AA/pbsvuser.cfg.txt";
        private string CALScript = "http://www.scriptfeed.example/publictools/CAL_pbsv/pbsvuser.cfg";
        private string HTGLScript = "http://www.scriptfeed.example/publictools/htgn/pbsvuser.cfg";

        /// <summary>
        /// Worker thread running Exec; btnCancel_Click aborts it and clears the field.
        /// </summary>
        private Thread t = null;

        /// <summary>
        /// Parameter block for FileDownloadFTP, which takes no arguments; DownloadConfig must fill
        /// every field before calling it.
        /// </summary>
        private string Getftpaddr;
        private int Getftpport;
        private string Getftpuser;
        private string Getftppass;
        private bool Getpassive;
        private string Getftppath;
        private string Getfilename;
        /// <summary>
        /// Counter counts tmrCount ticks toward the automatic close.
        /// </summary>
        private int I, Counter;
        /// <summary>
        /// Index of the server being processed, set by UpdateServers before MergeScripts and
        /// DeletePBSVSS run.
        /// </summary>
        private int CurrentServer;
        /// <summary>
        /// Set by MergeScripts for the current server; UpdateServers skips the registration request
        /// when it is true.
        /// </summary>
        private bool DirectStream;

        #region Form Generated Code
		private System.ComponentModel.IContainer components;
        private System.Windows.Forms.ProgressBar progressCurrentProgress;
        private System.Windows.Forms.TextBox txtStatInfo;
        private System.Windows.Forms.Button btnCancel;
        private System.Windows.Forms.Timer tmrCount;

        public Form1()
		{
			InitializeComponent();
		}
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		/// <summary>
		/// Designer layout: a status box, a Cancel button, a progress bar and a 1000 ms timer,
		/// which stays disabled until UpdateTmr or the Cancel button enables it.
		/// </summary>
		private void InitializeComponent()
		{
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.progressCurrentProgress = new System.Windows.Forms.ProgressBar();
            this.txtStatInfo = new System.Windows.Forms.TextBox();
            this.btnCancel = new System.Windows.Forms.Button();
            this.tmrCount = new System.Windows.Forms.Timer(this.components);
            this.SuspendLayout();
            // 
            // progressCurrentProgress
            // 
            this.progressCurrentProgress.Location = new System.Drawing.Point(289, 367);
            this.progressCurrentProgress.Name = "progressCurrentProgress";
            this.progressCurrentProgress.Size = new System.Drawing.Size(134, 14);
            this.progressCurrentProgress.TabIndex = 0;
            // 
            // txtStatInfo
            // 
            this.txtStatInfo.BackColor = System.Drawing.SystemColors.ControlLight;
            this.txtStatInfo.Location = new System.Drawing.Point(13, 13);
            this.txtStatInfo.Multiline = true;
            this.txtStatInfo.Name = "txtStatInfo";
            this.txtStatInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.txtStatInfo.Size = new System.Drawing.Size(410, 290);
            this.txtStatInfo.TabIndex = 1;
            // 
            // btnCancel
            // 
            this.btnCancel.Location = new System.Drawing.Point(178, 309);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(75, 23);
            this.btnCancel.TabIndex = 2;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.UseVisualStyleBackColor = true;
            this.btnCancel.Click += new System.EventHandler(this.btnCancel_Click);
            // 
            // tmrCount
            // 
            this.tmrCount.Interval = 1000;
            this.tmrCount.Tick += new System.EventHandler(this.tmrCount_Tick);
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackgroundImage = global::ExecUpdate.Properties.Resources.tt4;
            this.ClientSize = new System.Drawing.Size(435, 393);
            this.Controls.Add(this.btnCancel);
            this.Controls.Add(this.txtStatInfo);
            this.Controls.Add(this.progressCurrentProgress);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Name = "Form1";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "ExecUpdate";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.ResumeLayout(false);
            this.PerformLayout();

        }
		#endregion

        /// <summary>
        /// Values are taken by line position 0 to 9. A file with fewer lines throws
        /// IndexOutOfRangeException after the earlier fields are already set; a boolean line other
        /// than "True" or "False" (any case) throws FormatException. Either exception is logged and
        /// loading stops there.
        /// </summary>
        private void LoadAccountSettings()
        {
            try
            {
                string[] lines = System.IO.File.ReadAllLines(@"account.dat");
                EmailAddr = lines[0];
                RegCode = lines[1];
                EnableRemoteConfig = Convert.ToBoolean(lines[2]);
                RemoteConfigAddr = lines[3];
                RemoteConfigPassword = lines[4];
                RemoteConfigPath = lines[5];
                RemoteConfigUser = lines[6];
                SharedKey = lines[7];
                RemoteConfigPassive = Convert.ToBoolean(lines[8]);
                RemoteConfigPort = lines[9];
                LogWriter("Loaded Account Settings");
            }
            catch(Exception ex)
            {
                LogWriter(ex.Message);
            }
        }

        /// <summary>
        /// Copies the remote configuration account into the Get* fields that FileDownloadFTP reads.
        /// Convert.ToInt32 throws FormatException here on a non-numeric port, and nothing in this
        /// method catches it.
        /// </summary>
        private void DownloadConfig()
        {
            Getfilename = SavedConfig;
            Getftpaddr = RemoteConfigAddr;
            Getftpport = Convert.ToInt32(RemoteConfigPort);
            Getftppath = RemoteConfigPath;
            Getftpuser = RemoteConfigUser;
            Getftppass = RemoteConfigPassword;
            Getpassive = RemoteConfigPassive;
            ProgressMeter = progressCurrentProgress;
            FileDownloadFTP();
        }

        /// <summary>
        /// The lock on the form serializes calls that share the Get* fields.
        /// </summary>
        private void FileDownloadFTP()
        {
            lock (this)
            {
                FileTransfer ft = new FileTransfer();
                if (ft.FTPDownload(Getftpaddr, Getftpport, Getftpuser, Getftppass, Getpassive, Getftppath, Getfilename, ProgressMeter))
                {
                    // The marker is written only after a successful download of the configuration
                    // file itself, not of other file names.
                    if (Getfilename == SavedConfig)
                    {
                        // create remote config complete file
                        if (File.Exists("Remote.Done") == false)
                        {
                            // Form1_Load downloads the remote configuration only when this marker
                            // file exists.
                            File.Create("Remote.Done");
                        }
                    }
                }
                // Runs whether or not the download succeeded, so a failed transfer leaves the
                // previous local copy in effect; Form1_Load then calls LoadSettings a second time.
                LoadSettings();
            }
        }

        /// <summary>
        /// Any exception from Decrypt reaches the caller; LoadSettings catches it per password and
        /// leaves that slot unchanged.
        /// </summary>
        private string DecryptString(string encryptedtext)
        {
            string decryptedText = RijndaelSimple.Decrypt(encryptedtext, SharedKey,saltValue, hashAlgorithm,passwordIterations,initVector,keySize);
            return decryptedText;
        }

        /// <summary>
        /// Does nothing if the configuration file is absent. GetElementsByTagName searches the
        /// whole document in document order, so the globals use the first match. A missing tag
        /// makes the indexer return null, and the NullReferenceException goes to the outer handler,
        /// leaving every later field unset.
        /// </summary>
        private void LoadSettings()
        {
            try
            {
                if (File.Exists(SavedConfig))
                {
                    XmlDocument doc = new XmlDocument();
                    doc.Load(SavedConfig);

                    XmlNodeList scriptEnabled = doc.GetElementsByTagName("GlobalEnabled");
                    XmlNodeList globalScriptEditor = doc.GetElementsByTagName("GlobalScripts");
                    XmlNodeList downloadScripts = doc.GetElementsByTagName("DownloadScripts");
                    XmlNodeList downloadCQC = doc.GetElementsByTagName("cqc");
                    XmlNodeList downloadProtectTag = doc.GetElementsByTagName("protecttag");
                    XmlNodeList downloadMD5Tool = doc.GetElementsByTagName("md5tool");
                    XmlNodeList downloadPbSvFile = doc.GetElementsByTagName("file");
                    XmlNodeList downloadCvarFile = doc.GetElementsByTagName("cvar");
                    XmlNodeList downloadTaskAdds = doc.GetElementsByTagName("task");
                    XmlNodeList downloadApproved = doc.GetElementsByTagName("approved");
                    XmlNodeList downloadAdminStream = doc.GetElementsByTagName("stream");
                    XmlNodeList downloadFilename = doc.GetElementsByTagName("ScriptFileName");

                    XmlNodeList downloadBans = doc.GetElementsByTagName("DownloadBans");
                    XmlNodeList onlyAddOnNation = doc.GetElementsByTagName("AON");
                    XmlNodeList applyAndSaveOnly = doc.GetElementsByTagName("AASA");
                    XmlNodeList denyCheaterIdent = doc.GetElementsByTagName("ACI");
                    XmlNodeList psu = doc.GetElementsByTagName("PsB");
                    XmlNodeList banFilename = doc.GetElementsByTagName("BansFileName");

                    XmlNodeList expireBan = doc.GetElementsByTagName("AllowExpire");
                    XmlNodeList privateScripts = doc.GetElementsByTagName("PrivateScripts");
                    XmlNodeList privateBans = doc.GetElementsByTagName("PrivateBans");
                    XmlNodeList personalBans = doc.GetElementsByTagName("IncludePersonal");
                    XmlNodeList personalBanFile = doc.GetElementsByTagName("PersonalBans");
                    XmlNodeList excludeBans = doc.GetElementsByTagName("Exclude");
                    XmlNodeList excludeBanList = doc.GetElementsByTagName("Exclusions");
                    XmlNodeList cleanPBSVSS = doc.GetElementsByTagName("CleanPBSVSS");
                    XmlNodeList version260Support = doc.GetElementsByTagName("ver260Supp");

                    XmlNodeList enableAOLLive = doc.GetElementsByTagName("EnableAONLIVE");

                    boxEnableGlobalEditor = Convert.ToBoolean(scriptEnabled[0].InnerText);
                    txtGlobalScriptEditor = globalScriptEditor[0].InnerText;
                    boxDownloadScripts = Convert.ToBoolean(downloadScripts[0].InnerText);
                    boxCQC = Convert.ToBoolean(downloadCQC[0].InnerText);
                    boxProtectTag = Convert.ToBoolean(downloadProtectTag[0].InnerText);
                    boxMD5Tool = Convert.ToBoolean(downloadMD5Tool[0].InnerText);
                    boxPbSvFile = Convert.ToBoolean(downloadPbSvFile[0].InnerText);
                    boxCVAR = Convert.ToBoolean(downloadCvarFile[0].InnerText);
                    boxTask = Convert.ToBoolean(downloadTaskAdds[0].InnerText);
                    boxApproved = Convert.ToBoolean(downloadApproved[0].InnerText);
                    boxStream = Convert.ToBoolean(downloadAdminStream[0].InnerText);
                    txtScriptFilename = downloadFilename[0].InnerText;

                    boxDownloadBans = Convert.ToBoolean(downloadBans[0].InnerText);
                    boxAON = Convert.ToBoolean(onlyAddOnNation[0].InnerText);
                    boxAASA = Convert.ToBoolean(applyAndSaveOnly[0].InnerText);
                    boxACI = Convert.ToBoolean(denyCheaterIdent[0].InnerText);
                    boxPsB = Convert.ToBoolean(psu[0].InnerText);
                    txtBansFilename = banFilename[0].InnerText;

                    boxExpire = Convert.ToBoolean(expireBan[0].InnerText);
                    boxPrivateScripts = Convert.ToBoolean(privateScripts[0].InnerText);
                    boxPrivateBans = Convert.ToBoolean(privateBans[0].InnerText);
                    boxIncludePersonal = Convert.ToBoolean(personalBans[0].InnerText);
                    txtPersonal = personalBanFile[0].InnerText;

                    boxExcludeBans = Convert.ToBoolean(excludeBans[0].InnerText);
                    txtExclude = excludeBanList[0].InnerText;

                    boxCleanPBSVSS = Convert.ToBoolean(cleanPBSVSS[0].InnerText);
                    box260Support = Convert.ToBoolean(version260Support[0].InnerText);
                    Live = Convert.ToBoolean(enableAOLLive[0].InnerText);

                    // These tags are optional and read in this order. If ScrollText is missing,
                    // ScrollTime and ScriptType are skipped as well and keep their previous values
                    // (null on first load). ParseScriptsBans then hits an ArgumentNullException
                    // from string.Format and logs it.
                    try
                    {
                        // Needed Older saves
                        XmlNodeList scrollMsg = doc.GetElementsByTagName("ScrollText");
                        txtScrollingMessage = scrollMsg[0].InnerText;
                        XmlNodeList scrollTime = doc.GetElementsByTagName("ScrollTime");
                        txtScrollingMSGTime = scrollTime[0].InnerText;
                        XmlNodeList scriptType = doc.GetElementsByTagName("ScriptType");
                        ScriptType = scriptType[0].InnerText;
                    }
                    catch(Exception)
                    {
                    }
            
                    XmlNodeList serverName = doc.GetElementsByTagName("ServerName");
                    XmlNodeList enableServer = doc.GetElementsByTagName("EnableServer");
                    XmlNodeList local = doc.GetElementsByTagName("LocalServer");
                    XmlNodeList localpath = doc.GetElementsByTagName("LocalPath");
                    XmlNodeList remote = doc.GetElementsByTagName("RemoteServer");
                    XmlNodeList remoteaddr = doc.GetElementsByTagName("RemoteAddr");
                    XmlNodeList passive = doc.GetElementsByTagName("UsePassive");
                    XmlNodeList User = doc.GetElementsByTagName("FTPUser");
                    XmlNodeList Password = doc.GetElementsByTagName("FTPPassword");
                    XmlNodeList port = doc.GetElementsByTagName("FTPPort");
                    XmlNodeList serverGSHonor = doc.GetElementsByTagName("GSHonor");
                    XmlNodeList serverGSNonHonor = doc.GetElementsByTagName("GSNonHonor");
                    XmlNodeList serverMIP = doc.GetElementsByTagName("SeeMePlayMe");
                    XmlNodeList serverCustom = doc.GetElementsByTagName("Custom");
                    XmlNodeList serverUCON = doc.GetElementsByTagName("UCON");
                    XmlNodeList serverPBSVSS = doc.GetElementsByTagName("PBSVSS");
                    XmlNodeList serverHTTP = doc.GetElementsByTagName("HTTP");
                    XmlNodeList serverFTP = doc.GetElementsByTagName("FTP");
                    XmlNodeList serverIP = doc.GetElementsByTagName("ServerIP");
                    XmlNodeList serverPort = doc.GetElementsByTagName("ServerPort");
                    XmlNodeList serverUCONUser = doc.GetElementsByTagName("UCONUser");
                    XmlNodeList serverUCONPass = doc.GetElementsByTagName("UCONPass");
                    XmlNodeList instanceScriptEnabled = doc.GetElementsByTagName("EnableInstanceScripts");
                    XmlNodeList instanceScriptEditor = doc.GetElementsByTagName("InstanceScripts");
                    XmlNodeList instanceCustomPath = doc.GetElementsByTagName("CustomPath");
                    // A file is treated as the newer format if it contains at least one TypeNormal
                    // element.
                    bool newsave = false;
                    XmlNodeList serverTypeNormal = doc.GetElementsByTagName("TypeNormal");
                    XmlNodeList serverTypeTWL = doc.GetElementsByTagName("TypeTWL");
                    XmlNodeList serverTypeCAL = doc.GetElementsByTagName("TypeCAL");                  
                    XmlNodeList serverTypeHTGL = doc.GetElementsByTagName("TypeHTGL");
                    if (serverTypeNormal.Count > 0)
                    {
                        newsave = true;
                    }

                    // The number of EnableServer elements sets the server count. Every other
                    // per-server list must have at least that many entries in the same order. A
                    // shorter list yields null and an exception that ends the loop, so later
                    // servers keep their old values.
                    ServerCount = enableServer.Count;
                    for (int i = 0; i < ServerCount; i++)
                    {
                        ServerName[i] = serverName[i].InnerText;
                        EnableServer[i] = Convert.ToBoolean(enableServer[i].InnerText);
                        LocalServer[i] = Convert.ToBoolean(local[i].InnerText);
                        LocalServerPath[i] = localpath[i].InnerText;
                        RemoteServer[i] = Convert.ToBoolean(remote[i].InnerText);
                        RemoteServerAddr[i] = remoteaddr[i].InnerText;
                        InstancePassive[i] = Convert.ToBoolean(passive[i].InnerText);
                        InstanceFTPUser[i] = User[i].InnerText;
                        // A password that cannot be decrypted is logged and its slot keeps its
                        // previous value, which is null on first load.
                        try
                        {
                            InstanceFTPPassword[i] = DecryptString(Password[i].InnerText);
                        }
                        catch (Exception ex)
                        {
                            LogWriter(ex.Message + " Cannot Decrypt Passwords");
                        }
                        InstanceFTPPort[i] = port[i].InnerText;
                        GameServersHonor[i] = Convert.ToBoolean(serverGSHonor[i].InnerText);
                        GameServersNonHonor[i] = Convert.ToBoolean(serverGSNonHonor[i].InnerText);
                        SeeMePlayMe[i] = Convert.ToBoolean(serverMIP[i].InnerText);
                        CustomPath[i] = Convert.ToBoolean(serverCustom[i].InnerText);
                        EnableUCON[i] = Convert.ToBoolean(serverUCON[i].InnerText);
                        PBSVSSPath[i] = serverPBSVSS[i].InnerText;
                        HTTP[i] = Convert.ToBoolean(serverHTTP[i].InnerText);
                        UseFTP[i] = Convert.ToBoolean(serverFTP[i].InnerText);
                        ServerIP[i] = serverIP[i].InnerText;
                        ServerPort[i] = serverPort[i].InnerText;
                        UCONUser[i] = serverUCONUser[i].InnerText;
                        try
                        {
                            UCONPassword[i] = DecryptString(serverUCONPass[i].InnerText);
                        }
                        catch (Exception ex)
                        {
                            LogWriter(ex.Message + " Cannot Decrypt Passwords");
                        }
                        EnableInstanceScriptEditor[i] = Convert.ToBoolean(instanceScriptEnabled[i].InnerText);
                        InstanceScriptEditor[i] = instanceScriptEditor[i].InnerText;
                        InstanceCustomPath[i] = instanceCustomPath[i].InnerText;
                        // In the older format every server gets TypeNormal only, so MergeScripts
                        // uses just the downloaded scripts plus the per-server editor text.
                        if (newsave)
                        {
                            TypeNormal[i] = Convert.ToBoolean(serverTypeNormal[i].InnerText);
                            TypeTWL[i] = Convert.ToBoolean(serverTypeTWL[i].InnerText);
                            TypeCAL[i] = Convert.ToBoolean(serverTypeCAL[i].InnerText);
                            TypeHTGL[i] = Convert.ToBoolean(serverTypeHTGL[i].InnerText);
                        }
                        else
                        {
                            TypeNormal[i] = true;
                            TypeTWL[i] = false;
                            TypeCAL[i] = false;
                            TypeHTGL[i] = false;
                        }
                    }
                }
            }
            catch(Exception ex)
            {
                MessageBox.Show(ex.Message);
                LogWriter(ex.Message);
            }
        }

        /// <summary>
        /// Uses BeginInvoke, so the upload loop queues the progress value and carries on without
        /// waiting for the UI thread.
        /// </summary>
        public void UpdateProgressGUI(int i, ProgressBar FormField)
        {
            if (FormField.InvokeRequired)
            {
                UpdateProgressGUIDelegate del = new UpdateProgressGUIDelegate(UpdateProgressGUI);
                FormField.BeginInvoke(del, new object[] { i, FormField });
            }
            else
            {
                FormField.Value = i;
            }
        }

        /// <summary>
        /// Uses Invoke rather than BeginInvoke, so the worker blocks until the line is appended and
        /// messages show in the order they were logged.
        /// </summary>
        public void UpdateStringGUI(string s)
        {
            if (this.InvokeRequired)
            {
                UpdateStringGUIDelegate del = new UpdateStringGUIDelegate(UpdateStringGUI);
                this.Invoke(del, new object[] { s });
            }
            else
            {
                txtStatInfo.AppendText(s + "\r\n");
            }
        }

        /// <summary>
        /// Lets the worker thread start the close countdown at the end of Exec; the timer is
        /// switched on the UI thread.
        /// </summary>
        public void UpdateTmr(bool enabled)
        {
            if (this.InvokeRequired)
            {
                UpdateTmrDelegate del = new UpdateTmrDelegate(UpdateTmr);
                this.Invoke(del, new object[] { enabled });
            }
            else
            {
                tmrCount.Enabled = enabled;
            }
        }

        /// <summary>
        /// Opens, appends to and closes the log on every call. Write failures are swallowed, but
        /// the message still reaches the status box. It is called from both the UI thread and the
        /// worker thread.
        /// </summary>
        public void LogWriter(string s)
        {
            try
            {
                TextWriter outFile = new StreamWriter(new FileStream("ExecUpdate.log", FileMode.Append), (Encoding.GetEncoding("iso-8859-1")));
                outFile.Write(s + "\r\n");
                outFile.Close();
                outFile = null;
            }
            catch (Exception)
            {
            }
            UpdateStringGUI(s);
        }

        /// <summary>
        /// Without account.dat nothing runs and the form just waits for Cancel. The log is deleted
        /// first, so it holds only this run. Account values must load before the remote download,
        /// which uses them, and settings must load before the worker starts.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            if (File.Exists(@"account.dat"))
            {
                if (File.Exists(@"ExecUpdate.log"))
                {
                    File.Delete(@"ExecUpdate.log");
                }

                LoadAccountSettings();

                if (EnableRemoteConfig)
                {
                    if (File.Exists("Remote.Done"))
                    {
                        DownloadConfig();
                    }
                }
                
                LoadSettings();
                t = new Thread(new ThreadStart(Exec));
                t.SetApartmentState(ApartmentState.STA);
                t.Priority = ThreadPriority.Normal;
                t.Start();
            }
        }

        /// <summary>
        /// The first click starts the countdown and aborts the worker. After the first tick has
        /// renamed the button to "Close (n)", a click closes the form at once.
        /// </summary>
        private void btnCancel_Click(object sender, EventArgs e)
        {
            tmrCount.Enabled = true;
            try
            {
                if (t != null)
                {
                    if (t.IsAlive)
                    {
                        t.Abort();
                    }
                    t = null;
                }
            }
            catch (Exception)
            {
            }
            if (btnCancel.Text.StartsWith("Close"))
            {
                Close();
            }
        }

        /// <summary>
        /// One tick per second: the first tick shows "Close (9)", and the tenth tick closes the
        /// form.
        /// </summary>
        private void tmrCount_Tick(object sender, EventArgs e)
        {
            Counter++;
            btnCancel.Text = "Close (" + Convert.ToString(10 - Counter) + ")";
            if (Counter == 10)
            {
                Close();
            }
        }

        /// <summary>
        /// Builds the request from "Y"/"N" flags. Ban flags are set only under boxDownloadBans and
        /// script flags only under boxDownloadScripts. It returns the response split into lines, or
        /// a one-element array holding null when the account values are empty or the request fails.
        /// </summary>
        private string[] DownloadScriptsBans()
        {
            if (EmailAddr.Length > 0 && RegCode.Length > 0) {
                string DLOnlyAddOnNation = "N";
                string DLApplyAndSaveOnly = "N";
                string DLDenyCheaterIdent = "N";
                string DLDSeedbed = "N";
                string DLPrivateBans = "N";
                string DLExpire = "N";
                string DLPbMagic7 = "N";
                string DLProtectTag = "N";
                string DLMD5Tool = "N";
                string DLPBSVTXT = "N";
                string DLCvarTool = "N";
                string DLTaskAdds = "N";
                string DLCustomPBSV = "N";
                string DLAdminStream = "N";
                string DLOnlyPrivateScripts = "N";

                if (boxDownloadBans)
                {
                    if (boxAON)
                        DLOnlyAddOnNation = "Y";
                    if (boxAASA)
                        DLApplyAndSaveOnly = "Y";
                    if (boxACI)
                        DLDenyCheaterIdent = "Y";
                    if (boxPsB)
                        DLDSeedbed = "Y";
                    if (boxPrivateBans)
                        DLPrivateBans = "Y";
                    if (boxExpire)
                        DLExpire = "Y";
                }

                if (boxDownloadScripts)
                {
                    if (boxCQC)
                        DLPbMagic7 = "Y";
                    if (boxCVAR)
                        DLCvarTool = "Y";
                    if (boxProtectTag)
                        DLProtectTag = "Y";
                    if (boxMD5Tool)
                        DLMD5Tool = "Y";
                    if (boxPbSvFile)
                        DLPBSVTXT = "Y";
                    if (boxTask)
                        DLTaskAdds = "Y";
                    if (boxApproved)
                        DLCustomPBSV = "Y";
                    if (boxStream)
                        DLAdminStream = "N"; // simple change to stop these from being downloaded not used.
                    if (boxPrivateScripts)
                        DLOnlyPrivateScripts = "Y";
                }

                // The flags follow a fixed order. The bans string has eight characters, with the
                // seedbed flag before the cheater-ident flag and two fixed "N"s before the expire
                // flag. For example, with only boxDownloadBans and boxAON set it is
                // "&bans=YNNNNNNN".
                string url = "&scripts=" + DLPbMagic7 + DLProtectTag + DLMD5Tool + DLPBSVTXT + DLCvarTool + DLTaskAdds + DLCustomPBSV + DLOnlyPrivateScripts + DLAdminStream;
                url += "&bans=" + DLOnlyAddOnNation + DLApplyAndSaveOnly + DLDSeedbed + DLDenyCheaterIdent + DLPrivateBans + "NN" + DLExpire;
                // This is logged before the user and registration values are added, so the log
                // holds only the flag strings.
                LogWriter(url);

                url += "&tool=PublicAdminPanel";
                string ipaddr;
                // box260Support chooses which of the two endpoints is called; the query string is
                // the same for both.
                if (box260Support)
                {
                    ipaddr = "http://www.scriptfeed.example/cod4/publictools/PublicAdminPanel_260.php?";
                }
                else
                {
                    ipaddr = "http://www.scriptfeed.example/cod4/publictools/PublicAdminPanel.php?";
                }
                ipaddr += "user=" + EmailAddr +"&reg=" + RegCode + url;
                try
                {
                    FileTransfer ft = new FileTransfer();
                    LogWriter("Downloading Scripts and Bans...");
                    string Contents = ft.WebGetContents(ipaddr);
                    // Each "<br>\r" is removed, so a line ending "<br>\r\n" splits on "\n"
                    // cleanly; a line ending in a bare "\r" keeps that character.
                    string Temp = Contents.Replace("<br>\r", "");
                    char WordBreak = Convert.ToChar("\n");
                    string[] LineList = Temp.Split(WordBreak);
                    return LineList;
                }
                catch (Exception ex)
                {
                    LogWriter(ex.Message);
                }
            }
            else
            {
                LogWriter("No account settings defined");
            }
            // A one-element array fails the Length > 1 test in ParseScriptsBans, so no output
            // files are written.
            string[] nothing = new string[1];
            return nothing;
        }

        /// <summary>
        /// Opens the file in Append mode, so callers delete the file first when they want fresh
        /// content; every entry ends with CRLF.
        /// </summary>
        private void WriteFile(ArrayList Lines, Encoding encode, string filename)
        {
            TextWriter outFile = new StreamWriter(new FileStream(filename, FileMode.Append), encode);
            foreach (string Line in Lines)
            {
                outFile.Write(Line + "\r\n");
            }
            outFile.Close();
            outFile = null;
        }

        /// <summary>
        /// Old outputs are deleted first because WriteFile appends. If the download gave one line
        /// or none, nothing is written; MergeScripts then fails to read tempscripts.cfg for
        /// TypeNormal servers, and Exec logs that and ends the pass.
        /// </summary>
        private void ParseScriptsBans()
        {
            string[] Temp = DownloadScriptsBans();
            if (File.Exists(txtBansFilename))
            {
                File.Delete(txtBansFilename);
            }
            if (File.Exists(txtScriptFilename))
            {
                File.Delete(txtScriptFilename);
            }
            if (File.Exists("tempscripts.cfg"))
            {
                File.Delete("tempscripts.cfg");
            }
            if (File.Exists("pbucon.use"))
            {
                File.Delete("pbucon.use");
            }
            if (File.Exists("pbsvgame.cfg"))
            {
                File.Delete("pbsvgame.cfg");
            }

            if (Temp.Length > 1)
            {
                int ScriptCount = 0;
                int BanCount = 0;
                ArrayList Scripts = new ArrayList();
                ArrayList Bans = new ArrayList();

                // The global editor text, when enabled, is the first entry in the scripts list.
                if (boxEnableGlobalEditor)
                {
                    Scripts.Add(txtGlobalScriptEditor);
                }

                // The UCON slot number in this line is 1 when Live is set and 0 otherwise.
                int scriptCounter = 0;
                if (Live)
                {
                    scriptCounter++;
                }
                string AON = String.Format("pb_sv_uconadd {0} 203.0.113.10 AONLIVE LIVEBETA", scriptCounter);
                if (boxStream)
                {
                    Scripts.Add(AON);
                }

                // Each line of the personal list becomes a ban entry with this prefix. An empty
                // list still adds one entry made of the bare prefix, because Split returns one
                // empty string.
                if (boxIncludePersonal)
                {
                    txtPersonal = txtPersonal.Replace("\r", "");
                    char WordBreak = Convert.ToChar("\n");
                    string[] LineList = txtPersonal.Split(WordBreak);
                    foreach (string Line in LineList)
                    {
                        Bans.Add("[PERSONAL BAN] " + Line);
                    }
                }

                LogWriter("Parsing Scripts and Bans...");
                // Lines are sorted by prefix: "pb_sv" lines are scripts, "[" lines are bans, and
                // WANADDR and "Ver:" lines are read for values. Lines matching none are dropped.
                foreach (string Line in Temp)
                {
                    if (Line.StartsWith("pb_sv"))
                    {
                        Scripts.Add(Line);
                        ScriptCount++;
                    }
                    if (Line.StartsWith("["))
                    {
                        // For ban lines without "MASK", the 32 characters from index 22 are taken
                        // as the GUID. A line shorter than 54 characters throws
                        // ArgumentOutOfRangeException, which leaves this method and stops Exec.
                        // Excluded bans are kept but written behind ";" and are not counted.
                        if (boxExcludeBans && txtExclude.Length > 0 && (!Line.Contains("MASK")))
                        {
                            string GUID = Line.Substring(22, 32);
                            if (txtExclude.Contains(GUID))
                            {
                                Bans.Add(";" + Line);
                            }
                            else
                            {
                                Bans.Add(Line);
                                BanCount++;
                            }
                        }
                        else
                        {
                            Bans.Add(Line);
                            BanCount++;
                        }
                    }
                    if (Line.StartsWith("WANADDR"))
                    {
                        char WordBreak = Convert.ToChar(" ");
                        string[] LineList = Line.Split(WordBreak);
                        WANAddr = LineList[1];
                    }
                    // The scrolling message gets the script type, the whole "Ver:" line and
                    // today's long date. With an empty time setting the result is "pb_sv_task 60
                    // 1400 say " followed by the message.
                    if (Line.StartsWith("Ver:"))
                    {
                        try
                        {
                            string final;
                            final = string.Format(txtScrollingMessage, ScriptType, Line, DateTime.Today.ToLongDateString());
                            string time = "1400";
                            if (txtScrollingMSGTime.Length > 0)
                            {
                                time = txtScrollingMSGTime;
                            }
                            Scripts.Add(string.Format("pb_sv_task 60 {0} say {1}", time, final));
                        }
                        catch (Exception ex)
                        {
                            LogWriter(ex.Message);
                        }
                    }
                }

                LogWriter(Convert.ToString(BanCount) + " Bans Downloaded");
                LogWriter(Convert.ToString(ScriptCount) + " Scripts Downloaded");

                // Bans go straight to their final file; scripts go to tempscripts.cfg, which
                // MergeScripts combines per server.
                WriteFile(Bans, BanFileEncode, txtBansFilename);
                WriteFile(Scripts, ScriptsFileEncode, "tempscripts.cfg");
            }
        }

        /// <summary>
        /// FileMode.Create truncates both files. pbucon.use is left empty, and pbsvgame.cfg gets a
        /// single ASCII line with no line ending.
        /// </summary>
        private void CreateBaseFiles()
        {
            FileStream outFile2 = new FileStream("pbucon.use", FileMode.Create);
            StreamWriter outStream2 = new StreamWriter(outFile2, System.Text.Encoding.ASCII, 1000);
            outStream2.Flush();
            outStream2.Close();
            outStream2 = null;
            outFile2.Close();
            outFile2 = null;
            FileStream outFile1 = new FileStream("pbsvgame.cfg", FileMode.Create);
            StreamWriter outStream = new StreamWriter(outFile1, System.Text.Encoding.ASCII, 1000);
            outStream.Write("sv_punkbuster 1");
            outStream.Flush();
            outStream.Close();
            outStream = null;
            outFile1.Close();
            outFile1 = null;
        }

        /// <summary>
        /// Builds the scripts file for CurrentServer in this order: downloaded scripts and editor
        /// text for TypeNormal, then the TWL, CAL and HTGL blocks, then the UCON entry, then the
        /// stream log lines, and last the session limit. The file is deleted first because
        /// WriteFile appends.
        /// </summary>
        private void MergeScripts()
        {
            FileTransfer ft = new FileTransfer();
            if (File.Exists(txtScriptFilename))
            {
                File.Delete(txtScriptFilename);
            }
            ArrayList Scripts = new ArrayList();
            if (TypeNormal[CurrentServer])
            {
                Scripts.Add(File.ReadAllText("tempscripts.cfg", ScriptsFileEncode));
            }
            if (EnableInstanceScriptEditor[CurrentServer] && TypeNormal[CurrentServer])
            {
                Scripts.Add(InstanceScriptEditor[CurrentServer]);
            }

            if (TypeTWL[CurrentServer])
            {
                LogWriter ("TWL Enabled Server - Loading TWL Files");
                string twl = "";
                twl = ft.WebGetContents(TWLScript);
                Scripts.Add(twl);
                // A response of 50000 characters or fewer is logged and shown as a failure, but
                // the text is added to the list anyway.
                if (twl.Length > 50000)
                {
                    LogWriter("TWL Script Download Success");
                }
                else
                {
                    LogWriter("TWL Script Download Failed!");
                    MessageBox.Show("TWL Config Download Failed");
                }
                if (boxStream)
                {
                    Scripts.Add("pb_sv_uconadd 0 203.0.113.10 AONLIVE LIVEBETA");  // AON Live Beta
                }
            }

            if (TypeCAL[CurrentServer])
            {
                LogWriter("CAL Enabled Server - Loading CAL Files");
                string cal = "";
                cal = ft.WebGetContents(CALScript);
                // For CAL servers this command is placed just before the downloaded CAL script.
                Scripts.Add("pb_sv_BanEmpty");
                Scripts.Add(cal);
                if (cal.Length > 50000)
                {
                    LogWriter("CAL Script Download Success");
                }
                else
                {
                    LogWriter("CAL Script Download Failed!");
                    MessageBox.Show("CAL Script Download Failed");
                }
                if (boxStream)
                {
                    Scripts.Add("pb_sv_uconadd 0 203.0.113.10 AONLIVE LIVEBETA");  // AON Live Beta
                }
            }

            if (TypeHTGL[CurrentServer])
            {
                LogWriter("HTGN Enabled Server - Loading HTGN Files");
                string htgl = "";
                htgl = ft.WebGetContents(HTGLScript);
                Scripts.Add(htgl);
                if (htgl.Length > 50000)
                {
                    LogWriter("HTGN Script Download Success");
                }
                else
                {
                    LogWriter("HTGN Script Download Failed!");
                    MessageBox.Show("HTGN Script Download Failed");
                }
                if (boxStream)
                {
                    Scripts.Add("pb_sv_uconadd 0 203.0.113.10 AONLIVE LIVEBETA");  // AON Live Beta
                }
            }

            if (EnableUCON[CurrentServer])
            {
                // The UCON line is added only when both the user and the decrypted password are
                // non-empty.
                if (UCONUser[CurrentServer].Length > 0 && UCONPassword[CurrentServer].Length > 0)
                {
                    Scripts.Add("pb_sv_uconadd 3 * " + UCONUser[CurrentServer] + " " + UCONPassword[CurrentServer]);
                }
            }

            if (boxStream)
            {
                if (TypeNormal[CurrentServer])
                {
                    if (ServerIP[CurrentServer].Length < 8 || ServerPort[CurrentServer].Length < 4 || ServerIP[CurrentServer].StartsWith("192.168.") || ServerIP[CurrentServer].StartsWith("10.10."))
                    {
                        DirectStream = true;
                        Scripts.Add("pb_sv_logaddr \"203.0.113.10\"");
                        Scripts.Add("pb_sv_logport 6141");
                    }
                    else
                    {
                        DirectStream = false;
                    }
                }
                else
                {
                    DirectStream = false;
                }
            }
            else
            {
                DirectStream = false;
            }
            // Added last for every server, after all other entries.
            Scripts.Add("pb_sv_usessionlimit 8");
            WriteFile(Scripts, ScriptsFileEncode, txtScriptFilename);
            Scripts = null;
        }

        /// <summary>
        /// The same four local files go to every server, while the scripts file is rebuilt per
        /// server by MergeScripts. A remote server with an empty address, password, port, user or
        /// path is skipped without any log entry.
        /// </summary>
        private void UpdateServers()
        {
            string[] Uploadfiles = { txtBansFilename, txtScriptFilename, "pbucon.use", "pbsvgame.cfg" };
            for (int i = 0; i < ServerCount; i++)
            {
                CurrentServer = i;
                if (EnableServer[i])
                {
                    MergeScripts();
                    if (RemoteServer[i])
                    {
                        if (RemoteServerAddr[i].Length > 0 && InstanceFTPPassword[i].Length > 0 && InstanceFTPPort[i].Length > 0 && InstanceFTPUser[i].Length > 0 && InstanceCustomPath[i].Length > 0)
                        {
                            // The registration request is sent only when streaming is on and
                            // MergeScripts did not choose direct logging. Remote servers register
                            // with their ServerIP, and local servers with the downloaded WANADDR.
                            if (boxStream && (!DirectStream))
                            {
                                string ipaddr = string.Format("http://www.scriptfeed.example/cod4/publictools/livereg.php?user={0}&ip={1}&port={2}", EmailAddr, ServerIP[i], ServerPort[i]);

                                LogWriter("Registering Server with AON");
                                FileTransfer ft = new FileTransfer();
                                if (ft.WebCheckFileExists(ipaddr))
                                {
                                    LogWriter("Registration Successful");
                                }
                                else
                                {
                                    LogWriter("Registration Failed");
                                }
                                ft = null;
                            }
                            LogWriter("Uploading files to " + ServerName[i]);
                            try
                            {
                                // Convert.ToInt16 throws OverflowException for ports above 32767,
                                // such as 40000. That is caught and logged here like any upload
                                // error.
                                if (FTPUploadMultiple(RemoteServerAddr[i], Convert.ToInt16(InstanceFTPPort[i]), InstanceFTPUser[i], InstanceFTPPassword[i], InstancePassive[i], InstanceCustomPath[i], Uploadfiles, progressCurrentProgress))
                                {
                                    LogWriter(ServerName[i] + " Upload Complete");
                                }
                            }
                            catch (Exception ex)
                            {
                                LogWriter(ex.Message);
                            }
                            // The index file is removed only after the upload attempt, whatever
                            // its result.
                            if (boxCleanPBSVSS)
                            {
                                DeletePBSVSS();
                            }
                        }
                    }
                    else
                    {
                        if (boxStream && (!DirectStream))
                        {
                            string ipaddr = string.Format("http://www.scriptfeed.example/cod4/publictools/livereg.php?user={0}&ip={1}&port={2}", EmailAddr, WANAddr, ServerPort[i]);

                            LogWriter("Registering Server with AON");
                            FileTransfer ft = new FileTransfer();
                            if (ft.WebCheckFileExists(ipaddr))
                            {
                                LogWriter("Registration Successful");
                            }
                            else
                            {
                                LogWriter("Registration Failed");
                            }
                            ft = null;
                            ft = null;
                        }

                        if (LocalServerPath[i].Length > 0)
                        {
                            LogWriter("Copying files for local server " + ServerName[i]);
                            try
                            {
                                // Files are copied in order, overwriting existing ones. The first
                                // failed copy skips the rest, yet "Files copied" is still logged.
                                foreach (string f in Uploadfiles)
                                {
                                    File.Copy(f, LocalServerPath[i] + "\\" + f, true);
                                }
                            }
                            catch (Exception ex)
                            {
                                LogWriter(ex.Message);
                            }
                            LogWriter("Files copied for " + ServerName[i]);
                            if (boxCleanPBSVSS)
                            {
                                DeletePBSVSS();
                            }
                        }
                    }
                }
            }
        }

        /// <summary>
        /// The steps depend on each other's files: parsing writes the bans and temp scripts,
        /// CreateBaseFiles writes the base files, and UpdateServers uses all of them. An exception
        /// skips UpdateTmr, so the countdown does not start and the user has to press Cancel.
        /// </summary>
        private void Exec()
        {
            try
            {
                ParseScriptsBans();
                CreateBaseFiles();
                UpdateServers();
                UpdateTmr(true);
            }
            catch (Exception ex)
            {
                LogWriter(ex.Message);
            }
        }

        /// <summary>
        /// Returns false only when an exception occurs. If the working directory reported after
        /// ChangeDir does not match ftppath exactly, no file is sent, the client disconnects and
        /// the method returns true.
        /// </summary>
        public bool FTPUploadMultiple(string ftpaddr, int ftpport, string ftpuser, string ftppass, bool passive, string ftppath, string[] files, ProgressBar ProgressMeter)
        {
            FTP ftpClient = new FTP();
            ftpClient.PassiveMode = passive;
            ftpClient.timeout = 10000;

            // Collapses "//" to "/" so the path matches the working directory the server reports
            // in the check below.
            ftppath = ftppath.Replace("//", "/");
            int Percent = 0;
            UpdateProgressGUI(Percent, ProgressMeter);
            try
            {
                ftpClient.Connect(ftpaddr, ftpport, ftpuser, ftppass);
                // Connect
                if (ftpClient.IsConnected)
                {
                    // Upload file
                    ftpClient.ChangeDir(ftppath);
                    if (ftpClient.GetWorkingDirectory() == ftppath)
                    {
                        foreach (string file in files)
                        {
                            LogWriter("Uploading " + file);
                            ftpClient.OpenUpload(file);
                            while (ftpClient.DoUpload() > 0)
                            {
                                // The percentage is bytes sent so far over file size, for example
                                // (5000 * 100) / 20000 = 25.
                                Percent = (int)(((ftpClient.BytesTotal * 100) / ftpClient.FileSize));
                                UpdateProgressGUI(Percent, ProgressMeter);
                            }
                            LogWriter(file + " Upload Complete");
                        }
                    }
                    ftpClient.Disconnect();
                }
            }
            catch (Exception ex)
            {
                LogWriter(ex.Message);
                return false;
            }
            ftpClient = null;
            return true;
        }

        /// <summary>
        /// Deletes pbsvss.htm from the svss folder of CurrentServer: over FTP for remote servers,
        /// or from the local path otherwise. Errors are logged and do not stop the update pass.
        /// </summary>
        private void DeletePBSVSS()
        {
            try
            {
                if (RemoteServer[CurrentServer])
                {
                    FileTransfer ft = new FileTransfer();
                    ArrayList files = new ArrayList();
                    files.Add("pbsvss.htm");
                    ft.FTPDeleteFiles(RemoteServerAddr[CurrentServer], Convert.ToInt16(InstanceFTPPort[CurrentServer]), InstanceFTPUser[CurrentServer], InstanceFTPPassword[CurrentServer], InstancePassive[CurrentServer], InstanceCustomPath[CurrentServer] + "/svss", files, progressCurrentProgress);
                    LogWriter("Deleted pbsvss.htm SS Index File");
                    ft = null;
                    files = null;
                }
                else
                {
                    if (File.Exists(LocalServerPath[CurrentServer] + "\\svss\\pbsvss.htm"))
                    {
                        File.Delete(LocalServerPath[CurrentServer] + "\\svss\\pbsvss.htm");
                    }
                }
            }
            catch (Exception ex)
            {
                LogWriter(ex.Message);
            }
        }
    }
}
