/*
 * Wraps an FTP client and the .NET web classes to download, upload, list and delete files on a
 * server and to fetch or probe HTTP resources. Each FTP method builds its own client, sets passive
 * mode and a 10000 timeout, collapses "//" in the path, connects, changes directory, acts only
 * when the working directory string equals the requested path, then disconnects. Exceptions go to
 * LogWriter on a new Form1, and Boolean methods then return false. The DRAVIVANDownload field is
 * the only state shared between calls: FTPpbssDownload sets it so that the download overloads skip
 * the directory check.
 */
using System;
using System.Collections;
using System.Windows.Forms;
using System.Net;
using System.IO;

namespace ExecUpdate
{
	public class FileTransfer
	{
		/// <summary>
		/// Read by both FTPDownload overloads, where true lets the transfer run even when the
		/// working directory differs from ftppath; set by FTPpbssDownload and cleared only when a
		/// download reaches its success return.
		/// </summary>
		bool DRAVIVANDownload = false;
		public Boolean FTPDownload(string ftpaddr, Int32 ftpport, string ftpuser, string ftppass, bool passive, string ftppath, string filename, ProgressBar ProgressMeter)
			{
			FTP ftpclient = new FTP();
			Form1 CallBack = new Form1();
			ftpclient.PassiveMode = passive;
			ftpclient.timeout = 10000;
			int PercentDone = 0;

			// Done because ftppath is later compared as an exact string with the server's working
			// directory; one non-overlapping pass turns "a//b" into "a/b" but "a///b" only into
			// "a//b".
			ftppath = ftppath.Replace("//","/");

			// Update Progress Bar
			CallBack.UpdateProgressGUI(PercentDone,ProgressMeter);

			try
				{
				// Connect to FTP
				ftpclient.Connect(ftpaddr, ftpport, ftpuser, ftppass);
				if (ftpclient.IsConnected)
					{
					// Change to Correct Directory
					ftpclient.ChangeDir(ftppath);
					// Make Sure We Have The Correct Directory
					if (ftpclient.GetWorkingDirectory() == ftppath || DRAVIVANDownload)
						{
						// If the directory check fails, nothing is transferred, yet the method
						// still disconnects and returns true.
						ftpclient.OpenDownload(filename);
						// A positive return keeps the loop going; percent is
						// BytesTotal*100/FileSize, so 512 of 2048 bytes gives 25.
						while (ftpclient.DoDownload() > 0)
							{
							// BytesTotal / FileSize * 100 = % Complete
							PercentDone = Convert.ToInt32(ftpclient.BytesTotal * 100 / ftpclient.FileSize);
							// Increment Progress Bar
							CallBack.UpdateProgressGUI(PercentDone,ProgressMeter);
							}
							// Repeats the last computed percent once the loop ends; it stays 0 if
							// the loop body never ran.
							CallBack.UpdateProgressGUI(PercentDone,ProgressMeter);
						}
					// Disconnect After Finished
					ftpclient.Disconnect();
					}// end isconnected
				}// end try
			catch (Exception ex)
				{
				CallBack.LogWriter(ex.Message);
				return false;
				}
			ftpclient = null;
			// Clearing the flag here makes the directory bypass last for one successful download
			// only.
			DRAVIVANDownload = false;
			CallBack = null;
			return true;
			}


		/// <summary>
		/// Same flow as the overload above but reports no progress, and a Form1 is created only
		/// when an exception has to be logged.
		/// </summary>
		public Boolean FTPDownload(string ftpaddr, Int32 ftpport, string ftpuser, string ftppass, bool passive, string ftppath, string filename)
			{
			FTP ftpclient = new FTP();
			ftpclient.PassiveMode = passive;
			ftpclient.timeout = 10000;

			ftppath = ftppath.Replace("//","/");

			try
				{
				ftpclient.Connect(ftpaddr, ftpport, ftpuser, ftppass);
				if (ftpclient.IsConnected)
					{
					// Change to Correct Directory
					ftpclient.ChangeDir(ftppath);
					// Make Sure We Have The Correct Directory
					if (ftpclient.GetWorkingDirectory() == ftppath || DRAVIVANDownload)
						{
						ftpclient.OpenDownload(filename);
						while (ftpclient.DoDownload() > 0)
							{
							int PercentDone = Convert.ToInt32(ftpclient.BytesTotal * 100 / ftpclient.FileSize);
							}
						}
					// Disconnect After Finished
					ftpclient.Disconnect();
					}// end isconnected
				}// end try
			catch (Exception ex)
				{
				Form1 CallBack = new Form1();
				CallBack.LogWriter(ex.Message);
				return false;
				}
			ftpclient = null;
			DRAVIVANDownload = false;
			return true;
			}



		/// <summary>
		/// Returns ListFiles' result, or an empty ArrayList when the connection fails, the
		/// directory differs or an exception is logged; unlike the downloads, there is no
		/// DRAVIVANDownload bypass.
		/// </summary>
		public ArrayList FTPIndex(string ftpaddr, Int32 ftpport, string ftpuser, string ftppass, bool passive, string ftppath)
			{
			FTP ftpclient = new FTP();
			ArrayList lsDownloadFiles = new ArrayList();
			ftpclient.PassiveMode = passive;

			ftppath = ftppath.Replace("//","/");

			ftpclient.timeout = 10000;
			Form1 CallBack = new Form1();

			try
				{
				ftpclient.Connect(ftpaddr, ftpport, ftpuser, ftppass);
				if (ftpclient.IsConnected)
					{
					// Change to Correct Directory
					ftpclient.ChangeDir(ftppath);
					// Make Sure We Have The Correct Directory
					if (ftpclient.GetWorkingDirectory() == ftppath)
						{
						lsDownloadFiles = ftpclient.ListFiles();
						}// end directory check
					// Disconnect After Finished
					ftpclient.Disconnect();
					}// end isconnected
				}// end try
			catch (Exception ex)
				{
				CallBack.LogWriter(ex.Message);
				}
			ftpclient = null;
			return lsDownloadFiles;
			}





		/// <summary>
		/// Upload counterpart of the progress-reporting download, and it always enforces the
		/// directory check.
		/// </summary>
		public Boolean FTPUpload(string ftpaddr, Int32 ftpport, string ftpuser, string ftppass, bool passive, string ftppath, string filename, ProgressBar ProgressMeter)
			{
			FTP ftpclient = new FTP();
			Form1 CallBack = new Form1();
			ftpclient.PassiveMode = passive;

			ftppath = ftppath.Replace("//","/");

			ftpclient.timeout = 10000;
			int PercentDone = 0;

			// Update Progress Bar
			CallBack.UpdateProgressGUI(PercentDone,ProgressMeter);

			try
				{
				// Connect to FTP
				ftpclient.Connect(ftpaddr, ftpport, ftpuser, ftppass);
				if (ftpclient.IsConnected)
					{
					// Change to Correct Directory
					ftpclient.ChangeDir(ftppath);
					// Make Sure We Have The Correct Directory
					if (ftpclient.GetWorkingDirectory() == ftppath)
						{
						ftpclient.OpenUpload(filename);
						while (ftpclient.DoUpload() > 0)
							{
							// BytesTotal / FileSize * 100 = % Complete
							PercentDone = Convert.ToInt32(ftpclient.BytesTotal * 100 / ftpclient.FileSize);
							// Increment Progress Bar
							CallBack.UpdateProgressGUI(PercentDone,ProgressMeter);
							}
						}// end directory check
					// Disconnect After Finished
					ftpclient.Disconnect();
					}// end isconnected
				}// end try
			catch (Exception ex)
				{
				CallBack.LogWriter(ex.Message);
				return false;
				}
			CallBack = null;
			ftpclient = null;
			return true;
			}


		/// <summary>
		/// All files share one connection and one directory check. Progress comes from the client's
		/// BytesTotal and FileSize, not from the file's place in the array. An exception midway
		/// returns false after the earlier files were already sent.
		/// </summary>
		public Boolean FTPUploadMultiple(string ftpaddr, Int32 ftpport, string ftpuser, string ftppass, bool passive, string ftppath, string[] files, ProgressBar ProgressMeter)
			{
			FTP ftpclient = new FTP();
			Form1 CallBack = new Form1();
			ftpclient.PassiveMode = passive;

			ftppath = ftppath.Replace("//","/");

			ftpclient.timeout = 10000;
			int PercentDone = 0;

			// Update Progress Bar
			CallBack.UpdateProgressGUI(PercentDone,ProgressMeter);

			try
				{
				// Connect to FTP
				ftpclient.Connect(ftpaddr, ftpport, ftpuser, ftppass);
				if (ftpclient.IsConnected)
					{
					// Change to Correct Directory
					ftpclient.ChangeDir(ftppath);
					// Make Sure We Have The Correct Directory
					if (ftpclient.GetWorkingDirectory() == ftppath)
						{
						foreach(string filename in files)
							{
							CallBack.LogWriter("Uploading "+filename);
							ftpclient.OpenUpload(filename);
							while (ftpclient.DoUpload() > 0)
								{
								// BytesTotal / FileSize * 100 = % Complete
								PercentDone = Convert.ToInt32(ftpclient.BytesTotal * 100 / ftpclient.FileSize);
								// Increment Progress Bar
								CallBack.UpdateProgressGUI(PercentDone,ProgressMeter);
								}
							CallBack.LogWriter(filename+" Upload Complete");
							// end foreach
							}
						
						}// end directory check
					// Disconnect After Finished
					ftpclient.Disconnect();
					}// end isconnected
				}// end try
			catch (Exception ex)
				{
				CallBack.LogWriter(ex.Message);
				return false;
				}
			CallBack = null;
			ftpclient = null;
			return true;
			}

		/// <summary>
		/// Fetches url + "/" + filename and saves it under filename relative to the current
		/// directory, so "dir" and "a.zip" fetch "dir/a.zip" into "a.zip". Any exception gives
		/// false without logging.
		/// </summary>
		public bool WebGetFile(string url, string filename)
		{
			try
			{
				WebClient Client = new WebClient();
				Client.DownloadFile(url + "/" + filename, filename);
				Client.Dispose();
				Client = null;
				return true;
			}
			catch
			{
				return false;
			}


		}


		public void FTPpbssDownload(string url, string filename)
		{
			url = url.Substring(6);
			string credentials = url.Substring(0, url.IndexOf("@"));
			string ftpuser = credentials.Substring(0, credentials.IndexOf(":"));
			string ftppass = credentials.Substring(credentials.IndexOf(":") + 1);
			string destination = url.Substring(url.IndexOf("@") + 1);
			string ftppath = destination.Substring(destination.IndexOf("/") + 1);
			string ftpport = "21";
			string ftpaddr = destination.Substring(0,destination.IndexOf("/"));
			if (ftpaddr.Contains(":"))
			{
				ftpport = ftpaddr.Substring(ftpaddr.IndexOf(":") + 1);
				ftpaddr = ftpaddr.Substring(0, ftpaddr.IndexOf(":"));
			}
			// Set because the parsed path has no leading slash and may not match the server's
			// working directory string.
			DRAVIVANDownload = true;
			// Always passive mode; the Boolean result is discarded.
			FTPDownload(ftpaddr, Convert.ToInt16(ftpport), ftpuser, ftppass, true, ftppath, filename);
		}


		/// <summary>
		/// Returns the whole response body, or "" when the request fails and the message is logged.
		/// </summary>
		public String WebGetContents(string url)
		{
			string SourceCode  = "";
			try
			{
				HttpWebRequest objRequest = (HttpWebRequest)WebRequest.Create(url);
				HttpWebResponse objResponse = (HttpWebResponse)objRequest.GetResponse();
				using (StreamReader sr = new StreamReader(objResponse.GetResponseStream()))
				{
					SourceCode = sr.ReadToEnd();
				}
				objResponse.Close();
				objRequest = null;
			}
			catch (Exception ex)
			{
			Form1 CallBack = new Form1();
			CallBack.LogWriter(ex.Message);
			}
			return SourceCode;
		}


		/// <summary>
		/// Any response obtained without an exception counts as existing; error statuses throw from
		/// GetResponse and give false.
		/// </summary>
		public bool WebCheckFileExists(string url) 
		{
			try
			{
				HttpWebRequest request = (HttpWebRequest) WebRequest.Create(url);
				// A server slower than this is reported as not having the file.
				request.Timeout = 500; // 500 Milliseconds.
				HttpWebResponse response = (HttpWebResponse) request.GetResponse();
				response.Close();
				request = null;
			}
			catch (Exception)
			{
			return false;
			}

			// If it gets here we can assume the file exists.
			return true;
		}



		/// <summary>
		/// Deletion is not reported to the caller; exceptions are only logged.
		/// </summary>
		public void FTPDeleteFiles(string ftpaddr, Int32 ftpport, string ftpuser, string ftppass, bool passive, string ftppath, ArrayList filename, ProgressBar ProgressMeter)
			{
			FTP ftpclient = new FTP();
			ArrayList lsDownloadFiles = new ArrayList();
			ftpclient.PassiveMode = passive;

			ftppath = ftppath.Replace("//","/");

			ftpclient.timeout = 10000;
			Form1 CallBack = new Form1();

			CallBack.UpdateProgressGUI(0,ProgressMeter);
			// Integer step, so 3 files advance by 33 each and end at 99; an empty list gives a
			// step of 0.
			int addedpercent = filename.Count > 0 ? 100 / filename.Count : 0;
			int totaladdedpercent=0;

			try
				{
				ftpclient.Connect(ftpaddr, ftpport, ftpuser, ftppass);
				if (ftpclient.IsConnected)
					{
					// Change to Correct Directory
					ftpclient.ChangeDir(ftppath);
					// Make Sure We Have The Correct Directory
					if (ftpclient.GetWorkingDirectory() == ftppath)
						{
						foreach(string s in filename)
							{
							// Takes the text after the last space, so a listing line ending in "
							// a.txt" deletes a.txt; an entry with no space is used whole, since
							// LastIndexOf returns -1.
							ftpclient.RemoveFile(s.Substring(s.LastIndexOf(" ")+1));
							totaladdedpercent = totaladdedpercent + addedpercent;
							CallBack.UpdateProgressGUI(totaladdedpercent,ProgressMeter);
							}
						}// end directory check
					// Disconnect After Finished
					ftpclient.Disconnect();
					}// end isconnected
				}// end try
			catch (Exception ex)
				{
				CallBack.LogWriter(ex.Message);
				}
			ftpclient = null;
			}

	}
}
