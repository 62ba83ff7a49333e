/*
 * Downloads a database server installer, runs it silently with command-line switches and then
 * deletes it, showing download progress in the form. When the form is shown, a registry check
 * decides whether to install at all. If the installer file is already in the Documents folder it
 * runs at once. Otherwise an asynchronous download starts: the progress handler moves the bar, and
 * the completion handler runs setup and closes the form. The installer path, the argument string
 * and the WebClient are fields shared by these handlers.
 */
using System;
using System.IO;
using System.Net;
using System.Windows.Forms;
using System.ComponentModel;
using AsennaSQLServer.My;

using Microsoft.VisualBasic;

namespace AsennaSQLServer
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Holds the running setup process so the UI thread can wait for it to exit.
        /// </summary>
        private System.Diagnostics.Process processObj = null;

        private string strKohde;
        private string strSQLasennus;
        // The installing user, and not every local user, becomes the instance's administrator.
        private string strSysAdmin = Environment.UserDomainName + "\\" + Environment.UserName;

        /// <summary>
        /// One client serves the whole run; its event handlers are attached only when a download is
        /// actually started.
        /// </summary>
        private WebClient Netticlient = new WebClient();

        public Form1()
        {
            Shown += Form1_Shown;
            Closing += Form1_Closing;
            // Setup is saved, run and deleted at this one path, and its presence at startup skips
            // the download.
            strKohde = Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\\SQLEXPR_x86_ENU.exe";
            strSQLasennus = "/QS /ACTION=Install /FEATURES=SQLENGINE /INSTANCENAME=KORJAAMOSQL /INSTANCEID=KORJAAMOSQL /INDICATEPROGRESS=\"False\" /SQLSVCACCOUNT=\"NT AUTHORITY\\NETWORK SERVICE\" /SQLSYSADMINACCOUNTS=\"" + strSysAdmin + "\"";

            InitializeComponent();
        }

        private void Form1_Shown(object sender, EventArgs e)
        {
            // Step 1: Download 
            string strKohta = "https://download.microsoft.com/download/8/D/D/8DD7BDBA-CEF7-4D8E-8C16-D9F69527F909/ENU/x86/SQLEXPR32_x86_ENU.exe";
            string strKohts = "https://download.microsoft.com/download/8/D/D/8DD7BDBA-CEF7-4D8E-8C16-D9F69527F909/ENU/x86/SQLEXPR_x86_ENU.exe";
            string strKohtt = "https://download.microsoft.com/download/8/D/D/8DD7BDBA-CEF7-4D8E-8C16-D9F69527F909/ENU/x64/SQLEXPR_x64_ENU.exe";
            // A Finnish UI adds a Finnish_Swedish_CI_AS collation and a localized agent account
            // name; other cultures get the default collation.
            if (System.Globalization.CultureInfo.CurrentUICulture.ThreeLetterWindowsLanguageName == "FIN") {
                strSQLasennus = "/QS /ACTION=Install /AGTSVCACCOUNT=\"NT-hallinta\\Verkkopalvelu\" /ENU=true /FEATURES=SQLENGINE /IACCEPTSQLSERVERLICENSETERMS=true /INDICATEPROGRESS=\"False\" /INSTANCEID=KORJAAMOSQL /INSTANCENAME=KORJAAMOSQL /ISSVCACCOUNT=\"NT Service\\MSSQL$KORJAAMOSQL\" /SQLCOLLATION=Finnish_Swedish_CI_AS /SQLSVCACCOUNT=\"NT Service\\MSSQL$KORJAAMOSQL\" /SQLSYSADMINACCOUNTS=\"" + strSysAdmin + "\" /X86=\"False\"";
            }
            else {
                strSQLasennus = "/QS /ACTION=Install /AGTSVCACCOUNT=\"NT AUTHORITY\\NETWORK SERVICE\" /ENU=true /FEATURES=SQLENGINE /IACCEPTSQLSERVERLICENSETERMS=true /INDICATEPROGRESS=\"False\" /INSTANCEID=KORJAAMOSQL /INSTANCENAME=KORJAAMOSQL /ISSVCACCOUNT=\"NT Service\\MSSQL$KORJAAMOSQL\" /SQLSVCACCOUNT=\"NT Service\\MSSQL$KORJAAMOSQL\" /SQLSYSADMINACCOUNTS=\"" + strSysAdmin + "\" /X86=\"False\"";
            }
            // The installer build follows the operating system's bitness, not this process's
            // bitness.
            if (Environment.Is64BitOperatingSystem) {
                strKohta = strKohtt;
            }
            else {
                strKohta = strKohts;
            }
            // GetValue returns null only when the key itself is missing; a missing value under an
            // existing key yields the default true, which takes the close branch.
            if (My.MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\Software\\Microsoft\\Microsoft SQL Server", "KORJAAMOSQL", true) == null) {
                Netticlient.DownloadProgressChanged += client_ProgressChanged;
                Netticlient.DownloadFileCompleted += client_DownloadCompleted;
                Application.DoEvents();
                // A file left from an earlier run is reused, which is why failed downloads delete
                // their partial file.
                if (!File.Exists(strKohde)) {
                    Netticlient.DownloadFileAsync(new Uri(strKohta), strKohde);
                }
                else {
                    // No download runs here, so the just-attached handlers are removed again.
                    Netticlient.DownloadProgressChanged -= client_ProgressChanged;
                    Netticlient.DownloadFileCompleted -= client_DownloadCompleted;
                    Application.DoEvents();
                    // Step 2: Install 
                    // Specify path to the installer, the arguments you want to provide, etc.
                    processObj = System.Diagnostics.Process.Start(strKohde, strSQLasennus);
                    // This blocks the UI thread until setup exits, so the file is not deleted
                    // while still in use.
                    processObj.WaitForExit();
                    Application.DoEvents();
                    // Step 3: Remove installer
                    FileSystem.Kill(strKohde);
                }
                Application.DoEvents();
            }
            else {
                Close();
            }
        }

        private void client_ProgressChanged(object sender, DownloadProgressChangedEventArgs e)
        {
            double yhdistetty = e.BytesReceived;
            double yleinen = e.TotalBytesToReceive;
            // For example, 25,000,000 of 100,000,000 bytes gives 25, which fits the bar's default
            // 0 to 100 range.
            double kokonaismaara = yhdistetty / yleinen * 100;
            ProgressBar1.Value = (int)kokonaismaara;
            Application.DoEvents(); //this is important, it updates the GUI, else we will not see any changes until done downloading

        }

        private void client_DownloadCompleted(object sender, AsyncCompletedEventArgs e)
        {

            // Handlers are removed first so that every exit path below leaves none attached.
            Netticlient.DownloadProgressChanged -= client_ProgressChanged;
            Netticlient.DownloadFileCompleted -= client_DownloadCompleted;
            // Deleting the partial file keeps the next start from running an incomplete installer.
            if (e.Error != null || e.Cancelled) {
                if (File.Exists(strKohde)) {
                    File.Delete(strKohde);
                }
                Close();
                return;
            }
            Application.DoEvents();
            // Step 2: Install 
            // Specify path to the installer, the arguments you want to provide, etc.
            processObj = System.Diagnostics.Process.Start(strKohde, strSQLasennus);
            processObj.WaitForExit();
            Application.DoEvents();
            // Step 3: Remove installer
            FileSystem.Kill(strKohde);

            // Closing the only form ends the program once setup has finished.
            Close();
        }

        private void Form1_Closing(object sender, CancelEventArgs e)
        {
    
        }

    }
}
