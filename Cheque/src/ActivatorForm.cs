/*
 * Checks an entered activation code against the one Key.GetActiveKey derives from the disk-serial
 * system id and the entered serial. On a match, it stores the serial and a hash in setting_tb and
 * closes the dialog with OK.
 */
using CommonCheque;
using System;
using System.Data.SQLite;
using System.Windows.Forms;

namespace Cheque
{
    public partial class ActivatorForm : Form
    {
        public ActivatorForm()
        {
            InitializeComponent();
            // The system id the vendor asks for: this machine's disk serial.
            TXT_SystemId.Text = Program.GetHardDiskSerialNo();
        }

        private void BTN_Active_Click(object sender, EventArgs e)
        {
            // Whitespace-only input counts as empty, since both fields are trimmed before the
            // test.
            if (TXT_Serial.Text.Trim() == "" || TXT_ActiveCode.Text.Trim() == "")
            {
                MessageBox.Show("لطفا شماره سریال و کد فعال سازی را وارد کنید", "فعال سازی", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign);
                return;
            }
            // The comparison is exact and case-sensitive. The serial is trimmed, but the read-only
            // system id is passed as shown.
            if (TXT_ActiveCode.Text.Trim() != Key.GetActiveKey(TXT_SystemId.Text, TXT_Serial.Text.Trim()))
            {
                MessageBox.Show("کد فعال سازی اشتباه است", "فعال سازی", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign);
                return;
            }
            // Form1 takes the program as activated while state equals the hash of the serial and the system id.
            SQLiteCommand cmd = new SQLiteCommand("update setting_tb set serial = @serial, state = @state", Program.Connection);
            cmd.Parameters.AddWithValue("serial", TXT_Serial.Text.Trim());
            cmd.Parameters.AddWithValue("state", Program.GetHashString(TXT_Serial.Text.Trim() + TXT_SystemId.Text));
            cmd.ExecuteNonQuery();
            // Setting DialogResult on a modal form closes it and returns OK to the caller.
            DialogResult = DialogResult.OK;
        }

        private void BTN_Cancel_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
        }
    }
}
