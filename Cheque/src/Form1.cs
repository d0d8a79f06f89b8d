/*
 * Drives the main cheque screen. The amount, payee, description and date typed in the upper
 * controls are mirrored onto labels laid over a cheque image, and at print time the same label
 * texts and fonts are copied into a report template. Amount edits flow through
 * TXT_Amount_TextChanged into GetAmountString for the words and SetNumberAmountFieldStyle for the
 * per-digit labels, while the three date spinners feed GetDate. Fonts, the words layout and the
 * filler character come from setting_tb through GetStyleNumber and GetStyle, and each must run
 * before its matching SetFontNumber or SetFont call. Printing records a row in ChequeList and
 * raises a print counter kept in the current user's registry; that counter, together with a hash
 * of the stored serial plus the disk serial, decides when the activation dialog appears instead.
 */
using CommonCheque.Common;
using Microsoft.Win32;
using PersianDateTime;
using Stimulsoft.Report;
using Stimulsoft.Report.Components;
using System;
using System.Data.SQLite;
using System.Diagnostics;
using System.Drawing;
using System.Linq;
using System.Management;
using System.Net;
using System.Net.NetworkInformation;
using System.Runtime.InteropServices;
using System.Security.Cryptography;
using System.Windows.Forms;

namespace Cheque
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Used with ReleaseCapture in PNL_Header_MouseDown so the borderless form can be dragged
        /// by its header.
        /// </summary>
        [DllImport("user32.dll", CharSet = CharSet.Auto)]
        public static extern int SendMessage(IntPtr hWnd, int Msg, int wParam, int lParam);
        [DllImport("user32.dll")]
        public static extern bool ReleaseCapture();
        /// <summary>
        /// Windows message for a mouse press in the non-client area. When it is sent with
        /// HT_CAPTION, Windows handles the press as if it landed on a title bar.
        /// </summary>
        public const int WM_NCLBUTTONDOWN = 0xA1;
        public const int HT_CAPTION = 0x2;
        /// <summary>
        /// Its IntConvertor output fills LBL_StringAmount and its DateConvertor output fills
        /// LBL_StringDate.
        /// </summary>
        private readonly Convertor _convert = new Convertor();
        /// <summary>
        /// Selects one of the four word layouts in GetAmountString: 0 rials, 1 tomans, 2 rials then
        /// tomans, 3 tomans then rials. GetStyle loads it from the cTemplate column. Any other
        /// value matches no case and leaves the previous words in place, though a checked CH_Slash
        /// still appends its slashes.
        /// </summary>
        int AmountStringType = 0;

        /// <summary>
        /// Font for the four word labels. GetStyle fills the size and bold flag and SetFont picks
        /// the family; the point size used is cSize plus 10.
        /// </summary>
        string cFontFamily = "";
        int cSize = 0;
        bool cBold = false;

        /// <summary>
        /// The same three settings for the digit labels la1 to la15 and ld1 to ld8. GetStyleNumber
        /// fills them and SetFontNumber applies them.
        /// </summary>
        string cFontFamilyNumber = "";
        int cSizeNumber = 0;
        bool cBoldNumber = false;
        /// <summary>
        /// Loaded from the PrintLatin column; SetFontNumber copies it into LBL_Latin's visibility
        /// after every settings load.
        /// </summary>
        bool cPrintLatin = false;
        /// <summary>
        /// Loaded from the cslash column. When set, VajhCharSupport wraps the payee between double
        /// slashes.
        /// </summary>
        bool cCharSupport = false;

        /// <summary>
        /// Filler that SetNumberAmountFieldStyle writes into every digit slot above the amount's
        /// highest digit. GetStyleNumber loads it from the charSupport column.
        /// </summary>
        string CharSupport = "";

        private const string rootUser = "HKEY_CURRENT_USER";
        private const string subkey = "System";
        private const string subkey2 = "RootSetting";
        /// <summary>
        /// Resolves to HKEY_CURRENT_USER\System\RootSetting. That key holds the HallValue print
        /// counter, which Form1_Load and button1_Click read and PrintCheque raises.
        /// </summary>
        private string keyName = rootUser + "\\" + subkey + "\\" + subkey2;

        // Read by the Visual Basic screens frmSerial, frmValidMICR and Verif.
        public static int nbSequentiel;
        public static string MicrApp;
        public static string serial;

        /// <summary>
        /// Assigning Text from the Tag raises TextChanged once, because InitializeComponent has
        /// already attached the handler. The digit labels and LBL_Latin therefore show zero before
        /// Form1_Load runs.
        /// </summary>
        public Form1()
        {
            InitializeComponent();
            TXT_Amount.Tag = "0";
            TXT_Amount.Text = (string)TXT_Amount.Tag;
        }
        private void PNL_Header_MouseDown(object sender, MouseEventArgs e)
        {
            // Only the left button starts a drag. Capture is released first so that Windows takes
            // the caption message sent next as a press on a title bar, which this form lacks
            // because its border style is None.
            if (e.Button == MouseButtons.Left)
            {
                ReleaseCapture();
                SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0);
            }
        }
        /// <summary>
        /// Rebuilds LBL_Vajh on every keystroke, so the preview and the printed t26 field follow
        /// the box.
        /// </summary>
        private void TXT_Vajh_TextChanged(object sender, EventArgs e)
        {
            VajhCharSupport();
        }
        private void TXT_Amount_TextChanged(object sender, EventArgs e)
        {
            // Keeps the box grouped with thousands separators and never empty, then refreshes the
            // words and the digit labels from the result.
            var current = sender as TextBox;
            var currentText = current.Text.Trim();

            // An emptied box becomes "0" with that character selected, so the next keystroke
            // replaces it.
            if (currentText == string.Empty)
            {
                current.Text = "0";
                current.Select(0, 1);
            }
            else if (currentText != "0")
            {
                // Assigning Text re-enters this handler with the grouped value, which parses to
                // the same number and groups the same way. The "#,#" format prints zero as an
                // empty string, so typing "00" yields "" and the nested call turns it into "0".
                // Text that is not a number makes Convert.ToDecimal throw out of the handler.
                current.Text = Convert.ToDecimal(current.Text).ToString("#,#");
                // Puts the caret after the last character, so typing continues at the end after
                // regrouping.
                current.Select(current.Text.Length, 1);
            }

            // Both calls read the grouped text left by the steps above.
            GetAmountString();
            SetNumberAmountFieldStyle();

        }
        private void Form1_Load(object sender, EventArgs e)
        {
            // GetVersion
            // App.exe opens a new Form1 at each CHEQUE click, on the connection an earlier one left open.
            if (Program.Connection.State != System.Data.ConnectionState.Open) Program.Connection.Open();
            // Program.Connection is opened here and left open for the life of the form.
            // GetChequeCount, GetStyle, GetStyleNumber and PrintCheque all run on it without
            // opening it.
            SQLiteCommand cmd_GetVersion = new SQLiteCommand("select * from setting_tb", Program.Connection);
            // Reads every row of setting_tb. With several rows the last row's values win; with
            // none, the Program fields keep whatever they held.
            SQLiteDataReader dr_GetVersion = cmd_GetVersion.ExecuteReader();
            while (dr_GetVersion.Read())
            {
                Program.softkey = dr_GetVersion["serial"].ToString();
                Program.state = dr_GetVersion["state"].ToString();
                Program.Version = dr_GetVersion["Version"].ToString();
                // bool.Parse accepts only True or False text, in any case, so any other stored
                // value throws here.
                Program.PrintLatin = bool.Parse(dr_GetVersion["PrintLAtin"].ToString());
                Program.CurrentVersion = int.Parse(dr_GetVersion["versionNumber"].ToString());

            }
            // Closed before later commands reuse Program.Connection.
            dr_GetVersion.Close();
            LBL_Version.Text = "نسخه: " + Program.Version;
            // Registry.GetValue returns null when the RootSetting key is absent, and returns the
            // default 0 when only the value is missing; both cases become 0 here.
            var _HallValue = Registry.GetValue(keyName, "HallValue", 0) == null ? 0 : Registry.GetValue(keyName, "HallValue", 0);
            int HallValue = int.Parse(_HallValue.ToString());
            // From five recorded prints on, a stored state that differs from the hash of the
            // serial plus the disk serial opens ActivatorForm instead of the cheque screen. For
            // example, HallValue 5 with a mismatch opens the dialog, while HallValue 4 lets the
            // form start.
            if (HallValue >= 5 && Program.state != Program.GetHashString(Program.softkey + Program.GetHardDiskSerialNo()))
            {
                using (ActivatorForm af = new ActivatorForm())
                {
                    if (af.ShowDialog() == DialogResult.OK)
                    {
                        Application.Restart();
                    }
                }
                // Reached after a restart request as well as after a cancelled dialog.
                // Application.Exit returns to this method, so GetChequeCount below still runs.
                Application.Exit();
            }
            else
            {
                int CurrentVersionResult = 0;
                // The update check runs only when the state matches and a network connection is
                // reported.
                if (Program.state == Program.GetHashString(Program.softkey + Program.GetHardDiskSerialNo()) && Program.CheckForInternetConnection())
                {
                    try
                    {
                        WebClient client = new WebClient();
                        string CurrentVersionString = client.DownloadString("https://softvendor.example/api/ChequeChap/ChequeChap3_CurrentVersion");
                        // The reply is expected as one quoted "name,number" pair. After the quotes are
                        // stripped, element 0 is shown to the user and element 1 is compared with
                        // versionNumber. A reply of "3.1,31" offers 3.1 when the local number is below
                        // 31. A reply without a comma throws here, and the catch below skips the offer.
                        CurrentVersionResult = int.Parse(CurrentVersionString.Replace("\"", "").Split(',')[1]);
                        if (Program.CurrentVersion < CurrentVersionResult)
                        {
                            if (MessageBox.Show("کاربر گرامی \n در حال حاضر نسخه ی " + CurrentVersionString.Replace("\"", "").Split(',')[0] + " در دسترس است \n آیا مایل هستید نرم افزار شما به روز شود ؟", "آپدیت جدید", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign) == DialogResult.Yes)
                            {
                                // Starts CheckUpdate.exe from the working directory and closes
                                // this instance.
                                Process.Start("CheckUpdate.exe");
                                Application.Exit();
                            }

                        }
                    }
                    // An unreachable server or an unexpected reply skips the offer, and the form starts.
                    catch (Exception ex) when (ex is WebException || ex is FormatException || ex is IndexOutOfRangeException) { }
                }
                // The activation icon is shown only while the stored state does not match the
                // computed hash.
                PIC_Active.Visible = Program.state != Program.GetHashString(Program.softkey + Program.GetHardDiskSerialNo());

                // Each assignment that changes a spinner raises ValueChanged and calls GetDate.
                // The explicit GetDate after them covers a date equal to the spinner defaults (day
                // 1, month 1, year 1397), where no event fires.
                NUD_Day.Value = PersianDateTime.PersianDateTime.Now.Day;
                NUD_Month.Value = PersianDateTime.PersianDateTime.Now.Month;
                NUD_Year.Value = PersianDateTime.PersianDateTime.Now.Year;
                GetDate();
                // GetStyleNumber and GetStyle fill the fields that SetFontNumber and SetFont read,
                // and GetAmountString needs the AmountStringType that GetStyle loads, so this
                // order is required.
                int styleNumber = GetStyleNumber();
                SetFontNumber(styleNumber);
                int styleResult = GetStyle();
                SetFont(styleResult);
                GetAmountString();
            }

            // Runs on both branches and reuses the connection opened above.
            GetChequeCount();

        }

        private void GetChequeCount()
        {
            // Counts cheques whose sarresid falls between today and ten days ahead and whose state
            // column is still null. BETWEEN includes both ends, and both bounds use the same
            // yyyy/MM/dd text form as the stored values.
            SQLiteCommand cmd2 = new SQLiteCommand("select count (*) from ChequeList where sarresid between @fromDate and @toDate and state is null ", Program.Connection);
            cmd2.Parameters.AddWithValue("fromDate", PersianDateTime.PersianDateTime.Now.ToString("yyyy/MM/dd"));
            cmd2.Parameters.AddWithValue("toDate", PersianDateTime.PersianDateTime.Now.AddDays(10).ToString("yyyy/MM/dd"));
            int count = int.Parse(cmd2.ExecuteScalar().ToString());
            // With no due cheques, the report icon keeps its text and no message is shown.
            if (count > 0)
            {
                PIC_Report.Text = count.ToString();
                MessageBox.Show("شما تعداد " + count + " چک دارید که به سررسید آنها کم تر از 10 روز باقی مانده است", "گزارش سررسید چک", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign);
            }
        }

        private void VajhCharSupport()
        {
            // Always builds from TXT_Vajh rather than from the old label, so repeated calls do not
            // stack slashes.
            if (cCharSupport)
                LBL_Vajh.Text = "//" + TXT_Vajh.Text + "//";
            else
                LBL_Vajh.Text = TXT_Vajh.Text;
        }

        private void SetNumberAmountFieldStyle()
        {
            // Strips the separators before parsing. The text "0" parses to 0, whose single digit
            // takes the first branch.
            long amount = long.Parse(TXT_Amount.Text.Replace(",", ""));
            // LBL_Latin keeps the grouped form, for example "12,345 RLS".
            LBL_Latin.Text = TXT_Amount.Text + " RLS";
            // Each branch puts the units digit in la1, the tens in la2 and so on, then fills the
            // remaining slots up to la15 with CharSupport. For 12345 the length is 5, giving la1
            // "5", la2 "4", la3 "3", la4 "2", la5 "1", and the filler in la6 to la15. A length
            // above 15 matches no branch and leaves all fifteen labels unchanged. The box's
            // MaxLength of 19 admits at most 15 grouped digits when typed, such as
            // 123,456,789,012,345.
            if (amount.ToString().Length == 1)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = CharSupport;
                la3.Text = CharSupport;
                la4.Text = CharSupport;
                la5.Text = CharSupport;
                la6.Text = CharSupport;
                la7.Text = CharSupport;
                la8.Text = CharSupport;
                la9.Text = CharSupport;
                la10.Text = CharSupport;
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;

            }
            else if (amount.ToString().Length == 2)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = CharSupport;
                la4.Text = CharSupport;
                la5.Text = CharSupport;
                la6.Text = CharSupport;
                la7.Text = CharSupport;
                la8.Text = CharSupport;
                la9.Text = CharSupport;
                la10.Text = CharSupport;
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 3)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = CharSupport;
                la5.Text = CharSupport;
                la6.Text = CharSupport;
                la7.Text = CharSupport;
                la8.Text = CharSupport;
                la9.Text = CharSupport;
                la10.Text = CharSupport;
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 4)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = CharSupport;
                la6.Text = CharSupport;
                la7.Text = CharSupport;
                la8.Text = CharSupport;
                la9.Text = CharSupport;
                la10.Text = CharSupport;
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 5)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = CharSupport;
                la7.Text = CharSupport;
                la8.Text = CharSupport;
                la9.Text = CharSupport;
                la10.Text = CharSupport;
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 6)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = CharSupport;
                la8.Text = CharSupport;
                la9.Text = CharSupport;
                la10.Text = CharSupport;
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 7)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = amount.ToString().Substring(amount.ToString().Length - 7, 1);
                la8.Text = CharSupport;
                la9.Text = CharSupport;
                la10.Text = CharSupport;
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 8)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = amount.ToString().Substring(amount.ToString().Length - 7, 1);
                la8.Text = amount.ToString().Substring(amount.ToString().Length - 8, 1);
                la9.Text = CharSupport;
                la10.Text = CharSupport;
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 9)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = amount.ToString().Substring(amount.ToString().Length - 7, 1);
                la8.Text = amount.ToString().Substring(amount.ToString().Length - 8, 1);
                la9.Text = amount.ToString().Substring(amount.ToString().Length - 9, 1);
                la10.Text = CharSupport;
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 10)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = amount.ToString().Substring(amount.ToString().Length - 7, 1);
                la8.Text = amount.ToString().Substring(amount.ToString().Length - 8, 1);
                la9.Text = amount.ToString().Substring(amount.ToString().Length - 9, 1);
                la10.Text = amount.ToString().Substring(amount.ToString().Length - 10, 1);
                la11.Text = CharSupport;
                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 11)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = amount.ToString().Substring(amount.ToString().Length - 7, 1);
                la8.Text = amount.ToString().Substring(amount.ToString().Length - 8, 1);
                la9.Text = amount.ToString().Substring(amount.ToString().Length - 9, 1);
                la10.Text = amount.ToString().Substring(amount.ToString().Length - 10, 1);
                la11.Text = amount.ToString().Substring(amount.ToString().Length - 11, 1);

                la12.Text = CharSupport;
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 12)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = amount.ToString().Substring(amount.ToString().Length - 7, 1);
                la8.Text = amount.ToString().Substring(amount.ToString().Length - 8, 1);
                la9.Text = amount.ToString().Substring(amount.ToString().Length - 9, 1);
                la10.Text = amount.ToString().Substring(amount.ToString().Length - 10, 1);
                la11.Text = amount.ToString().Substring(amount.ToString().Length - 11, 1);
                la12.Text = amount.ToString().Substring(amount.ToString().Length - 12, 1);
                la13.Text = CharSupport;
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 13)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = amount.ToString().Substring(amount.ToString().Length - 7, 1);
                la8.Text = amount.ToString().Substring(amount.ToString().Length - 8, 1);
                la9.Text = amount.ToString().Substring(amount.ToString().Length - 9, 1);
                la10.Text = amount.ToString().Substring(amount.ToString().Length - 10, 1);
                la11.Text = amount.ToString().Substring(amount.ToString().Length - 11, 1);
                la12.Text = amount.ToString().Substring(amount.ToString().Length - 12, 1);
                la13.Text = amount.ToString().Substring(amount.ToString().Length - 13, 1);
                la14.Text = CharSupport;
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 14)
            {
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = amount.ToString().Substring(amount.ToString().Length - 7, 1);
                la8.Text = amount.ToString().Substring(amount.ToString().Length - 8, 1);
                la9.Text = amount.ToString().Substring(amount.ToString().Length - 9, 1);
                la10.Text = amount.ToString().Substring(amount.ToString().Length - 10, 1);
                la11.Text = amount.ToString().Substring(amount.ToString().Length - 11, 1);
                la12.Text = amount.ToString().Substring(amount.ToString().Length - 12, 1);
                la13.Text = amount.ToString().Substring(amount.ToString().Length - 13, 1);
                la14.Text = amount.ToString().Substring(amount.ToString().Length - 14, 1);
                la15.Text = CharSupport;
            }
            else if (amount.ToString().Length == 15)
            {
                // Fifteen digits fill every slot and leave no room for filler.
                la1.Text = amount.ToString().Substring(amount.ToString().Length - 1, 1);
                la2.Text = amount.ToString().Substring(amount.ToString().Length - 2, 1);
                la3.Text = amount.ToString().Substring(amount.ToString().Length - 3, 1);
                la4.Text = amount.ToString().Substring(amount.ToString().Length - 4, 1);
                la5.Text = amount.ToString().Substring(amount.ToString().Length - 5, 1);
                la6.Text = amount.ToString().Substring(amount.ToString().Length - 6, 1);
                la7.Text = amount.ToString().Substring(amount.ToString().Length - 7, 1);
                la8.Text = amount.ToString().Substring(amount.ToString().Length - 8, 1);
                la9.Text = amount.ToString().Substring(amount.ToString().Length - 9, 1);
                la10.Text = amount.ToString().Substring(amount.ToString().Length - 10, 1);
                la11.Text = amount.ToString().Substring(amount.ToString().Length - 11, 1);
                la12.Text = amount.ToString().Substring(amount.ToString().Length - 12, 1);
                la13.Text = amount.ToString().Substring(amount.ToString().Length - 13, 1);
                la14.Text = amount.ToString().Substring(amount.ToString().Length - 14, 1);
                la15.Text = amount.ToString().Substring(amount.ToString().Length - 15, 1);
            }


        }

        private void GetAmountString()
        {
            // The "0" placeholder of an emptied box leaves the words from the previous value in
            // place; a single digit gets its words.
            if (TXT_Amount.Text != "0")
            {
                switch (AmountStringType)
                {
                    case 0:
                        // The full value in words followed by the rial word. ulong.Parse on the
                        // separator-free text handles all fifteen digits.
                        LBL_StringAmount.Text = _convert.IntConvertor(ulong.Parse(TXT_Amount.Text.Replace(",", "")).ToString()) + " ریال";
                        break;

                    case 1:
                        // Dropping the last character of the formatted text removes the units
                        // digit, which divides by ten and discards the remainder. "12,345" rials
                        // becomes "12,34", parsed as 1234 tomans, and a single digit "5" becomes
                        // "0" tomans. The formatted text always ends in a digit, so it is never a
                        // separator that gets cut.
                        LBL_StringAmount.Text = _convert.IntConvertor(ulong.Parse("0" + TXT_Amount.Text.Substring(0, TXT_Amount.TextLength - 1).Replace(",", "")).ToString()) + " تومان";
                        break;

                    case 2:
                        // Rials first, then the same amount in tomans computed as in case 1. For
                        // "12,345" the words cover 12345 rials and 1234 tomans.
                        LBL_StringAmount.Text = _convert.IntConvertor(ulong.Parse(TXT_Amount.Text.Replace(",", "")).ToString()) + " ریال معادل " + _convert.IntConvertor(ulong.Parse("0" + TXT_Amount.Text.Substring(0, TXT_Amount.TextLength - 1).Replace(",", "")).ToString()) + " تومان";
                        break;

                    case 3:
                        // The reverse of case 2: tomans first, then rials.
                        LBL_StringAmount.Text = _convert.IntConvertor(ulong.Parse("0" + TXT_Amount.Text.Substring(0, TXT_Amount.TextLength - 1).Replace(",", "")).ToString()) + " تومان معادل " + _convert.IntConvertor(ulong.Parse(TXT_Amount.Text.Replace(",", "")).ToString()) + " ریال";
                        break;

                }
                // Closes both the words and the units digit with slashes when CH_Slash is checked.
                // TXT_Amount_TextChanged and PIC_Settings_Click call SetNumberAmountFieldStyle
                // after this method, and that call rewrites la1.
                if (CH_Slash.Checked)
                {
                    LBL_StringAmount.Text += "//";
                    la1.Text += "/";
                }
            }

        }

        private int GetStyle()
        {
            // Returns the cFont column, the index SetFont expects, and stores the word layout,
            // size, bold flag and cslash flag in fields. Every row is read, so the last row wins;
            // an empty table returns 0 and leaves the fields unchanged.
            int result = 0;
            SQLiteCommand cmd = new SQLiteCommand("select * from setting_tb ", Program.Connection);
            SQLiteDataReader dr = cmd.ExecuteReader();
            while (dr.Read())
            {
                AmountStringType = int.Parse(dr["cTemplate"].ToString());
                result = int.Parse(dr["cFont"].ToString());
                cSize = int.Parse(dr["cSize"].ToString());
                cBold = bool.Parse(dr["cbold"].ToString());
                cCharSupport = bool.Parse(dr["cslash"].ToString());

            }
            dr.Close();
            return result;
        }
        private int GetStyleNumber()
        {
            // Follows the same pattern as GetStyle for the digit labels. It returns cFontNumber
            // and stores the size, bold flag, filler text and PrintLatin flag.
            int result = 0;
            SQLiteCommand cmd = new SQLiteCommand("select * from setting_tb ", Program.Connection);
            SQLiteDataReader dr = cmd.ExecuteReader();
            while (dr.Read())
            {
                result = int.Parse(dr["cFontNumber"].ToString());
                cSizeNumber = int.Parse(dr["cSizeNumber"].ToString());
                cBoldNumber = bool.Parse(dr["cboldNumber"].ToString());
                CharSupport = dr["charSupport"].ToString();
                cPrintLatin = bool.Parse(dr["PrintLatin"].ToString());

            }
            dr.Close();
            return result;
        }
        private void SetFont(int cFont)
        {
            // Indexes 0 to 4 map to five font family names. Any other index keeps the previous
            // cFontFamily.
            switch (cFont)
            {
                case 0:
                    cFontFamily = "IranNastaliq";
                    break;

                case 1:
                    cFontFamily = "B Nazanin";
                    break;

                case 2:
                    cFontFamily = "B Yekan";
                    break;

                case 3:
                    cFontFamily = "B Traffic";
                    break;

                case 4:
                    cFontFamily = "Tahoma";
                    break;

            }
            // The stored size is an offset, so cSize 2 gives 12-point text. All four word labels
            // share one family, size and style, and PrintCheque later copies these fonts into the
            // report.
            LBL_StringAmount.Font = new Font(cFontFamily, cSize + 10, cBold ? FontStyle.Bold : FontStyle.Regular);
            LBL_StringDate.Font = new Font(cFontFamily, cSize + 10, cBold ? FontStyle.Bold : FontStyle.Regular);
            LBL_Vajh.Font = new Font(cFontFamily, cSize + 10, cBold ? FontStyle.Bold : FontStyle.Regular);
            LBL_Description.Font = new Font(cFontFamily, cSize + 10, cBold ? FontStyle.Bold : FontStyle.Regular);
        }

        private void SetFontNumber(int cFontNumber)
        {
            switch (cFontNumber)
            {
                case 0:
                    cFontFamilyNumber = "IranNastaliq";
                    break;

                case 1:
                    cFontFamilyNumber = "B Nazanin";
                    break;

                case 2:
                    cFontFamilyNumber = "B Yekan";
                    break;

                case 3:
                    cFontFamilyNumber = "B Traffic";
                    break;

                case 4:
                    cFontFamilyNumber = "Tahoma";
                    break;

            }

            // All 23 digit labels get the same font, which is why PrintCheque can copy la1.Font
            // and ld1.Font to every amount and date field.
            la1.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la2.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la3.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la4.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la5.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la6.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la7.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la8.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la9.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la10.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la11.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la12.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la13.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la14.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            la15.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);

            ld1.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            ld2.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            ld3.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            ld4.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            ld5.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            ld6.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            ld7.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);
            ld8.Font = new Font(cFontFamilyNumber, cSizeNumber + 10, cBoldNumber ? FontStyle.Bold : FontStyle.Regular);

            // Runs after every settings load and sets LBL_Latin from the PrintLatin column. This
            // holds until Ch_LatinNumber is toggled again.
            LBL_Latin.Visible = cPrintLatin;
        }

        private void GetDate()
        {
            // The "0#" format pads day and month to two digits. Day 5 gives "05", so ld1 is "5"
            // (units) and ld2 is "0" (tens); month 12 gives ld3 "2" and ld4 "1".
            ld1.Text = NUD_Day.Value.ToString("0#").Substring(1);
            ld2.Text = NUD_Day.Value.ToString("0#").Substring(0, 1);
            ld3.Text = NUD_Month.Value.ToString("0#").Substring(1, 1);
            ld4.Text = NUD_Month.Value.ToString("0#").Substring(0, 1);
            // The year is split from its last digit to its first: 1403 gives ld5 "3", ld6 "0", ld7
            // "4", ld8 "1". The four fixed indexes need a four-digit year, which the spinner's
            // 1397 to 1410 range ensures.
            ld5.Text = NUD_Year.Value.ToString().Substring(3, 1);
            ld6.Text = NUD_Year.Value.ToString().Substring(2, 1);
            ld7.Text = NUD_Year.Value.ToString().Substring(1, 1);
            ld8.Text = NUD_Year.Value.ToString().Substring(0, 1);


            // Reassembles yyyy/MM/dd from the digit labels, so the words always match the digits
            // shown. The labels are filled even when the date will not be printed.
            LBL_StringDate.Text = _convert.DateConvertor(ld8.Text + ld7.Text + ld6.Text + ld5.Text + "/" + ld4.Text + ld3.Text + "/" + ld2.Text + ld1.Text);
        }

        /// <summary>
        /// Every spinner change refreshes both the date digit labels and the date words.
        /// </summary>
        private void NUD_Day_ValueChanged(object sender, EventArgs e)
        {
            GetDate();
        }

        private void NUD_Month_ValueChanged(object sender, EventArgs e)
        {
            GetDate();
        }

        private void NUD_Year_ValueChanged(object sender, EventArgs e)
        {
            GetDate();
        }

        private void PIC_Contact_Click(object sender, EventArgs e)
        {
            ContactForm frm = new ContactForm();
            frm.ShowDialog();
        }

        private void PIC_Settings_Click(object sender, EventArgs e)
        {

            SettingForm frm = new SettingForm();
            // Settings are reloaded only when the dialog returns OK, in the same order as in
            // Form1_Load; the digit labels are redrawn in the new filler, and the payee is rebuilt
            // for a changed cslash flag.
            if (frm.ShowDialog() == DialogResult.OK)
            {
                int styleNumber = GetStyleNumber();
                SetFontNumber(styleNumber);
                int styleResult = GetStyle();
                SetFont(styleResult);
                GetAmountString();
                SetNumberAmountFieldStyle();
                VajhCharSupport();
            }
        }
        private void button1_Click(object sender, EventArgs e)
        {
            try
            {
                // Same registry read as in Form1_Load, but here the dialog appears only once the
                // counter exceeds 5. At exactly 5 with a mismatch, this handler still prints.
                var _HallValue = Registry.GetValue(keyName, "HallValue", 0) == null ? 0 : Registry.GetValue(keyName, "HallValue", 0);
                int HallValue = int.Parse(_HallValue.ToString());
                if (HallValue > 5 && Program.GetHashString(Program.softkey + Program.GetHardDiskSerialNo()) != Program.state)
                {
                    using (ActivatorForm af = new ActivatorForm())
                    {
                        if (af.ShowDialog() == DialogResult.OK)
                        {
                            // A confirmed activation restarts the application; a cancelled one
                            // shows a failure message and prints nothing.
                            Application.Restart();
                        }
                        else
                        {
                            MessageBox.Show("عملیات فعال سازی ناموفق بود", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        }
                    }
                }
                else
                {
                    // Any exception PrintCheque throws lands in the catch below.
                    PrintCheque();
                }
            }
            catch (Exception ex)
            {
                // Re-enables the button that PrintCheque disabled, because an exception skips
                // PrintCheque's own re-enable at its end.
                button1.Enabled = true;
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private void PrintCheque()
        {
            // Stays disabled for the whole method. It is re-enabled at the end, or by
            // button1_Click's catch if something throws.
            button1.Enabled = false;

            var _HallValue = Registry.GetValue(keyName, "HallValue", 0) == null ? 0 : Registry.GetValue(keyName, "HallValue", 0);
            // The counter rises by one before anything else, so a failure later in this method
            // still counts as a print. For example, a stored 4 becomes 5, and the next Form1_Load
            // then asks for activation if the state does not match.
            int HallValue = int.Parse(_HallValue.ToString()) + 1;
            Registry.SetValue(keyName, "HallValue", HallValue);

            // Records the cheque before the report is built. A failure while building the report
            // leaves this row in place.
            SQLiteCommand cmd = new SQLiteCommand("insert into ChequeList (id,regdate,mablagh,sarresid,havale) values (@id,@regdate,@mablagh,@sarresid,@havale)", Program.Connection);
            // The id is the current Persian time to the second, so two prints within the same
            // second carry the same id.
            cmd.Parameters.AddWithValue("id", PersianDateTime.PersianDateTime.Now.ToString("yyyyMMddHHmmss"));

            cmd.Parameters.AddWithValue("regdate", PersianDateTime.PersianDateTime.Now.ToString("yyyy/MM/dd-HH:mm"));
            // The amount is stored as plain digits, for example "12345" for "12,345".
            cmd.Parameters.AddWithValue("mablagh", TXT_Amount.Text.Replace(",", ""));
            // Zero-padded yyyy/MM/dd, the form GetChequeCount compares as text.
            cmd.Parameters.AddWithValue("sarresid", NUD_Year.Value.ToString("0000") + "/" + NUD_Month.Value.ToString("00") + "/" + NUD_Day.Value.ToString("00"));
            // Stores the raw payee text, without the slashes VajhCharSupport may add for display.
            cmd.Parameters.AddWithValue("havale", TXT_Vajh.Text);
            cmd.ExecuteNonQuery();

            StiReport report = new StiReport();
            // Loads cheque.mrt by a relative path, resolved against the process's working
            // directory. Every lookup below casts with as, so a template that renames or drops one
            // of these components yields null and a NullReferenceException, which button1_Click
            // shows in a message box.
            report.Load("cheque.mrt");

            // Set Font
            (report.GetComponentByName("t15") as StiText).Font = la1.Font;
            (report.GetComponentByName("t14") as StiText).Font = la1.Font;
            (report.GetComponentByName("t13") as StiText).Font = la1.Font;
            (report.GetComponentByName("t12") as StiText).Font = la1.Font;
            (report.GetComponentByName("t11") as StiText).Font = la1.Font;
            (report.GetComponentByName("t10") as StiText).Font = la1.Font;
            (report.GetComponentByName("t9") as StiText).Font = la1.Font;
            (report.GetComponentByName("t8") as StiText).Font = la1.Font;
            (report.GetComponentByName("t7") as StiText).Font = la1.Font;
            (report.GetComponentByName("t6") as StiText).Font = la1.Font;
            (report.GetComponentByName("t5") as StiText).Font = la1.Font;
            (report.GetComponentByName("t4") as StiText).Font = la1.Font;
            (report.GetComponentByName("t3") as StiText).Font = la1.Font;
            (report.GetComponentByName("t2") as StiText).Font = la1.Font;
            (report.GetComponentByName("t1") as StiText).Font = la1.Font;

            (report.GetComponentByName("t16") as StiText).Font = ld1.Font;
            (report.GetComponentByName("t17") as StiText).Font = ld1.Font;
            (report.GetComponentByName("t18") as StiText).Font = ld1.Font;
            (report.GetComponentByName("t19") as StiText).Font = ld1.Font;
            (report.GetComponentByName("t20") as StiText).Font = ld1.Font;
            (report.GetComponentByName("t21") as StiText).Font = ld1.Font;
            (report.GetComponentByName("t22") as StiText).Font = ld1.Font;
            (report.GetComponentByName("t23") as StiText).Font = ld1.Font;
            (report.GetComponentByName("t24") as StiText).Font = LBL_StringDate.Font;
            (report.GetComponentByName("t25") as StiText).Font = LBL_StringAmount.Font;
            (report.GetComponentByName("t26") as StiText).Font = LBL_Vajh.Font;

            (report.GetComponentByName("t29") as StiText).Font = LBL_Description.Font;

            (report.GetComponentByName("t15") as StiText).SetText(la1.Text);
            // t15 holds the units digit and t1 the fifteenth, mirroring la1 to la15. With CH_Slash
            // checked, t15 is written again with a slash after the digit.
            if (CH_Slash.Checked)
                (report.GetComponentByName("t15") as StiText).SetText(la1.Text + "/");
            (report.GetComponentByName("t14") as StiText).SetText(la2.Text);
            (report.GetComponentByName("t13") as StiText).SetText(la3.Text);
            (report.GetComponentByName("t12") as StiText).SetText(la4.Text);
            (report.GetComponentByName("t11") as StiText).SetText(la5.Text);
            (report.GetComponentByName("t10") as StiText).SetText(la6.Text);
            (report.GetComponentByName("t9") as StiText).SetText(la7.Text);
            (report.GetComponentByName("t8") as StiText).SetText(la8.Text);
            (report.GetComponentByName("t7") as StiText).SetText(la9.Text);
            (report.GetComponentByName("t6") as StiText).SetText(la10.Text);
            (report.GetComponentByName("t5") as StiText).SetText(la11.Text);
            (report.GetComponentByName("t4") as StiText).SetText(la12.Text);
            (report.GetComponentByName("t3") as StiText).SetText(la13.Text);
            (report.GetComponentByName("t2") as StiText).SetText(la14.Text);
            (report.GetComponentByName("t1") as StiText).SetText(la15.Text);

            (report.GetComponentByName("t24") as StiText).SetText("");
            (report.GetComponentByName("t16") as StiText).SetText("");
            (report.GetComponentByName("t17") as StiText).SetText("");
            (report.GetComponentByName("t18") as StiText).SetText("");
            (report.GetComponentByName("t19") as StiText).SetText("");
            (report.GetComponentByName("t20") as StiText).SetText("");
            (report.GetComponentByName("t21") as StiText).SetText("");
            (report.GetComponentByName("t22") as StiText).SetText("");
            (report.GetComponentByName("t23") as StiText).SetText("");

            // The date fields were cleared just above, so with CH_ChapDate unchecked the cheque
            // prints with no date at all.
            if (CH_ChapDate.Checked)
            {
                (report.GetComponentByName("t16") as StiText).SetText(ld1.Text);
                (report.GetComponentByName("t17") as StiText).SetText(ld2.Text);
                (report.GetComponentByName("t18") as StiText).SetText(ld3.Text);
                (report.GetComponentByName("t19") as StiText).SetText(ld4.Text);
                (report.GetComponentByName("t20") as StiText).SetText(ld5.Text);
                (report.GetComponentByName("t21") as StiText).SetText(ld6.Text);
                (report.GetComponentByName("t22") as StiText).SetText(ld7.Text);
                (report.GetComponentByName("t23") as StiText).SetText(ld8.Text);
                (report.GetComponentByName("t24") as StiText).SetText(LBL_StringDate.Text);
            }

            (report.GetComponentByName("t25") as StiText).SetText(LBL_StringAmount.Text);
            (report.GetComponentByName("t26") as StiText).SetText(LBL_Vajh.Text);
            (report.GetComponentByName("t27") as StiText).SetText(LBL_Latin.Text);
            (report.GetComponentByName("t27") as StiText).Enabled = cPrintLatin;

            (report.GetComponentByName("t29") as StiText).SetText(LBL_Description.Text);
            (report.GetComponentByName("TRemoveHalavle") as StiText).Enabled = CH_RemoveHavale.Checked;
            (report.GetComponentByName("TxRemovePeople") as StiText).Enabled = CH_RemovePeopleID.Checked;

            (report.GetComponentByName("t27") as StiText).Enabled = Ch_LatinNumber.Checked;
            report.Compile();
            report.Show();
            // Reached only when nothing above has thrown.
            button1.Enabled = true;
        }

        private void PIC_Exit_Click(object sender, EventArgs e)
        {
            Application.Exit();
        }

        private void PIC_Active_Click(object sender, EventArgs e)
        {
            // Opens the activation dialog on demand. Form1_Load makes this icon visible only while
            // the state does not match.
            using (ActivatorForm af = new ActivatorForm())
            {
                if (af.ShowDialog() == DialogResult.OK)
                {
                    // A successful activation restarts the application, so Form1_Load runs again.
                    Application.Restart();
                }
            }
        }

        private void CH_ChapDate_CheckedChanged(object sender, EventArgs e)
        {
            // Only visibility changes and the texts stay filled. PrintCheque decides from the
            // check box itself, and the receipt always uses the date texts.
            LBL_StringDate.Visible = CH_ChapDate.Checked;
            ld1.Visible = CH_ChapDate.Checked;
            ld2.Visible = CH_ChapDate.Checked;
            ld3.Visible = CH_ChapDate.Checked;
            ld4.Visible = CH_ChapDate.Checked;
            ld5.Visible = CH_ChapDate.Checked;
            ld6.Visible = CH_ChapDate.Checked;
            ld7.Visible = CH_ChapDate.Checked;
            ld8.Visible = CH_ChapDate.Checked;
        }

        private void PIC_Backup_Click(object sender, EventArgs e)
        {
            BackupRestoreForm frm = new BackupRestoreForm();
            frm.ShowDialog();
        }

        private void LBL_Edit_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            // Opens the report designer on the same cheque.mrt that PrintCheque loads, so a saved
            // change there reaches the next print.
            StiReport report = new StiReport();
            report.Load("cheque.mrt");
            report.Design();
        }

        private void TXT_Description_TextChanged(object sender, EventArgs e)
        {
            // This label is printed into t29 with the font SetFont gives it.
            LBL_Description.Text = TXT_Description.Text;
        }

        private void CH_RemoveHavale_CheckedChanged(object sender, EventArgs e)
        {
            // Changes only the preview. PrintCheque reads the check box itself to enable
            // TRemoveHalavle.
            LBL_RemoveHavale.Visible = CH_RemoveHavale.Checked;
        }

        private void CH_RemovePeopleID_CheckedChanged(object sender, EventArgs e)
        {
            // Changes only the preview. PrintCheque reads the check box itself to enable
            // TxRemovePeople.
            LBL_RemovePeopleID.Visible = CH_RemovePeopleID.Checked;
        }

        private void BTN_PrintResid_Click(object sender, EventArgs e)
        {
            // Rebuilds the cheque date from the digit labels in yyyy/MM/dd form, matching what
            // GetDate passes to DateConvertor.
            string sarresid = ld8.Text + ld7.Text + ld6.Text + ld5.Text + "/" + ld4.Text + ld3.Text + "/" + ld2.Text + ld1.Text;

            // The receipt neither writes to ChequeList nor raises the print counter.
            StiReport report = new StiReport();
            report.Load("Resid.mrt");
            (report.GetComponentByName("Text2") as StiText).SetText("تاریخ: " + PersianDateTime.PersianDateTime.Now.ToString("yyyy/MM/dd") + Environment.NewLine + Environment.NewLine + "زمان : " + PersianDateTime.PersianDateTime.Now.ToString("HH:mm"));
            (report.GetComponentByName("Text5") as StiText).SetText(TXT_chequeNo.Text);
            (report.GetComponentByName("Text6") as StiText).SetText("(" + TXT_Amount.Text + ") - " + LBL_StringAmount.Text);
            (report.GetComponentByName("Text7") as StiText).SetText(TXT_Vajh.Text);
            (report.GetComponentByName("Text11") as StiText).SetText("(" + sarresid + ") " + LBL_StringDate.Text);
            (report.GetComponentByName("Text18") as StiText).SetText("softvendor.example");
            (report.GetComponentByName("Text18") as StiText).Enabled = true;
            (report.GetComponentByName("Text18") as StiText).Printable = true;
            // The amount and date fields set above pair the digits with the words already on
            // screen, so they reflect the latest amount and date refresh.
            report.Compile();
            report.Show();

        }

        private void PIC_Report_Click(object sender, EventArgs e)
        {
            ChequeReport frm = new ChequeReport();
            frm.ShowDialog();
        }

        private void Ch_LatinNumber_CheckedChanged(object sender, EventArgs e)
        {
            // Changes the preview. The printed t27 is enabled from this same check box in
            // PrintCheque.
            LBL_Latin.Visible = Ch_LatinNumber.Checked;
        }

        private void CH_Slash_CheckedChanged(object sender, EventArgs e)
        {
            // LBL_Slash sits just right of la1 in the preview. On paper the slash comes from
            // PrintCheque appending one to t15.
            LBL_Slash.Visible = CH_Slash.Checked;
        }

        private void LBL_Resid_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            // Opens the designer on the receipt template that BTN_PrintResid_Click fills by
            // component name.
            StiReport report = new StiReport();
            report.Load("resid.mrt");
            report.Design();
        }

        private void PNL_Header_Paint(object sender, PaintEventArgs e)
        {

        }
    }
}
