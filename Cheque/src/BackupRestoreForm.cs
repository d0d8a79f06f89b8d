/*
 * Lets the user copy the `data` SQLite file to a chosen backup file, or copy a chosen file back
 * over it. A success message is shown after either copy returns.
 */
using System;
using System.IO;
using System.Windows.Forms;

namespace Cheque
{
    public partial class BackupRestoreForm : Form
    {
        public BackupRestoreForm()
        {
            InitializeComponent();
        }

        private void BTN_Backup_Click(object sender, EventArgs e)
        {
            // data.bak is only the suggested name. Backup passes overwrite as true, so picking an
            // existing file replaces it.
            SaveFileDialog dlg = new SaveFileDialog { Filter = "Backup (*.bak)|*.bak|All files (*.*)|*.*", FileName = "data.bak" };
            if (dlg.ShowDialog() == DialogResult.OK)
            {
                Backup(dlg.FileName);
                MessageBox.Show("پشتیبان گیری با موفقیت انجام شد", "پشتیبان گیری", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign);
            }
        }

        private void BTN_Restore_Click(object sender, EventArgs e)
        {
            OpenFileDialog dlg = new OpenFileDialog { Filter = "Backup (*.bak)|*.bak|All files (*.*)|*.*" };
            if (dlg.ShowDialog() == DialogResult.OK)
            {
                // If Restore throws, the success message is skipped because the exception leaves
                // the handler first.
                Restore(dlg.FileName);
                MessageBox.Show("بازیابی اطلاعات با موفقیت انجام شد", "بازیابی", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign);
            }
        }

        private void BTN_Close_Click(object sender, EventArgs e)
        {
            Close();
        }

        // Copies the data file `data` of the working directory to the picked file.
        private void Backup(string fileName)
        {
            File.Copy("data", fileName, true);
        }

        // Copies the picked backup over `data`; Program.Connection is closed around the copy and open again after it.
        private void Restore(string fileName)
        {
            Program.Connection.Close();
            // If this copy throws, the Open below is not reached and the shared connection stays
            // closed.
            File.Copy(fileName, "data", true);
            Program.Connection.Open();
        }
    }
}
