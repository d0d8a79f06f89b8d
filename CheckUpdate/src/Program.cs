/*
 * Compares the version number served by the update endpoint with the versionNumber stored in
 * setting_tb of the local `data` SQLite file, and starts Cheque.exe directly when they match.
 * Otherwise it downloads Updates.zip for the stored serial into the working directory, extracts
 * every entry over existing files, deletes the archive, writes the served version string and
 * number back to setting_tb, and then starts Cheque.exe. The completion method depends on static
 * state that Main fills first: the raw response in _result and the connection Main opens.
 */
using System;
using System.Linq;
using System.Net;
using System.Data.SQLite;
using Ionic.Zip;
using System.IO;
using System.Diagnostics;

namespace CheckUpdate
{
    class Program
    {

        private static string _result;
        static readonly SQLiteConnection Connection = new SQLiteConnection("data source = data ; version = 3 ;");
        static void Main(string[] args)
        {

            int currentDllNumberVersion = 0;
            int programNumberVersion = 0;
            System.Net.WebClient wc = new WebClient();
            _result = wc.DownloadString("https://updates.example/api/ChequeChap/ChequeChap3_CurrentVersion");
            // A response of "0.0.9,10" loses its quotes and splits at the comma into "0.0.9" and
            // "10", so index 1 gives 10. A response without a comma throws here.
            programNumberVersion = Int32.Parse(_result.Replace("\"", "").Split(',')[1]);//"0.0.9,10"        
            Connection.Open();
            var sqLiteCommand = new SQLiteCommand("select * from setting_tb", Connection);
            var sqLiteDataReader = sqLiteCommand.ExecuteReader();
            // Each row overwrites all three values, so the last row read wins. With no rows, the
            // stored version stays 0 and softkey stays null.
            while (sqLiteDataReader.Read())
            {
                currentDllNumberVersion = Int32.Parse(sqLiteDataReader["versionNumber"].ToString());
                softkey = sqLiteDataReader["serial"].ToString();
                state = sqLiteDataReader["state"].ToString();
            }
            sqLiteDataReader.Close();

            // Only equality is tested, so a stored number either above or below the served one
            // leads to the download.
            if (currentDllNumberVersion == programNumberVersion)
            {
                Process.Start("Cheque.exe");
            }
            else
            {
                WebClient wc_downloadUpdate = new WebClient();
                wc_downloadUpdate.DownloadFile("https://updates.example/api/ChequeChap/ChequeChap3_GetUpdateFiles?serialNumber=" + softkey, Environment.CurrentDirectory + "\\Updates.zip");
                while (wc_downloadUpdate.IsBusy) { }

                wc_downloadUpdate_DownloadFileCompleted();
            }



        }


        private static string state;
        private static string softkey;
        static void wc_downloadUpdate_DownloadFileCompleted()
        {
            string fileName = Environment.CurrentDirectory + "\\Updates.zip";


            String folderName = Environment.CurrentDirectory;


            using (ZipFile zip = ZipFile.Read(fileName))
            {
                foreach (ZipEntry ent in zip)
                {
                    ent.Extract(folderName, ExtractExistingFileAction.OverwriteSilently);
                }

            }
            File.Delete(Environment.CurrentDirectory + "\\Updates.zip");
            var sqLiteCommand2 = new SQLiteCommand(
                                            "update setting_tb set Version = @Version , VersionNumber = @VersionNumber "
                                         , Connection);
            {
                // The update has no WHERE clause, so every row of setting_tb gets the served
                // values, for example "0.0.9" and "10".
                sqLiteCommand2.Parameters.AddWithValue("Version", _result.Replace("\"", "").Split(',')[0]);
                sqLiteCommand2.Parameters.AddWithValue("VersionNumber", _result.Replace("\"", "").Split(',')[1]);
            }
            sqLiteCommand2.ExecuteNonQuery();
            Process.Start("Cheque.exe");
        }
    }
}
