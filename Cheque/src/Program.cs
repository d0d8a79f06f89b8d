using CommonCheque;
using System;
using System.Data.SQLite;
using System.Management;
using System.Net.NetworkInformation;
using System.Windows.Forms;

namespace Cheque
{
    public static class Program
    {
        // The data file `data` in the working directory, as CheckUpdate opens it. Form1_Load opens it and keeps it open.
        public static readonly SQLiteConnection Connection = new SQLiteConnection("data source = data ; version = 3 ;");

        // Read by Form1_Load from setting_tb.
        public static string softkey = "";
        public static string state = "";
        public static string Version = "";
        public static bool PrintLatin;
        public static int CurrentVersion;

        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Form1());
        }

        public static string GetHashString(string value)
        {
            return Key.GetHashString(value);
        }

        // The volume serial number of the disk, through WMI.
        public static string GetHardDiskSerialNo()
        {
            ManagementClass disks = new ManagementClass("Win32_LogicalDisk");
            ManagementObjectCollection instances = disks.GetInstances();
            string result = "";
            foreach (ManagementObject disk in instances)
            {
                result += Convert.ToString(disk["VolumeSerialNumber"]);
            }
            return result;
        }

        // True when the update host answers a ping.
        public static bool CheckForInternetConnection()
        {
            try
            {
                using (Ping ping = new Ping())
                {
                    return ping.Send("softvendor.example", 3000).Status == IPStatus.Success;
                }
            }
            catch (PingException)
            {
                return false;
            }
            // Mono reports a host it cannot resolve this way.
            catch (System.Net.Sockets.SocketException)
            {
                return false;
            }
        }
    }
}
