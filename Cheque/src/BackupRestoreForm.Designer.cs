namespace Cheque
{
    partial class BackupRestoreForm
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.BTN_Backup = new System.Windows.Forms.Button();
            this.BTN_Restore = new System.Windows.Forms.Button();
            this.BTN_Close = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // BTN_Backup
            // 
            this.BTN_Backup.Location = new System.Drawing.Point(170, 25);
            this.BTN_Backup.Name = "BTN_Backup";
            this.BTN_Backup.Size = new System.Drawing.Size(130, 35);
            this.BTN_Backup.TabIndex = 0;
            this.BTN_Backup.Text = "پشتیبان گیری";
            this.BTN_Backup.Click += new System.EventHandler(this.BTN_Backup_Click);
            // 
            // BTN_Restore
            // 
            this.BTN_Restore.Location = new System.Drawing.Point(20, 25);
            this.BTN_Restore.Name = "BTN_Restore";
            this.BTN_Restore.Size = new System.Drawing.Size(130, 35);
            this.BTN_Restore.TabIndex = 1;
            this.BTN_Restore.Text = "بازیابی";
            this.BTN_Restore.Click += new System.EventHandler(this.BTN_Restore_Click);
            // 
            // BTN_Close
            // 
            this.BTN_Close.Location = new System.Drawing.Point(95, 75);
            this.BTN_Close.Name = "BTN_Close";
            this.BTN_Close.Size = new System.Drawing.Size(130, 30);
            this.BTN_Close.TabIndex = 2;
            this.BTN_Close.Text = "بستن";
            this.BTN_Close.Click += new System.EventHandler(this.BTN_Close_Click);
            // 
            // BackupRestoreForm
            // 
            this.CancelButton = this.BTN_Close;
            this.ClientSize = new System.Drawing.Size(320, 120);
            this.Controls.Add(this.BTN_Backup);
            this.Controls.Add(this.BTN_Restore);
            this.Controls.Add(this.BTN_Close);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "BackupRestoreForm";
            this.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "پشتیبان گیری و بازیابی";
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.Button BTN_Backup;
        private System.Windows.Forms.Button BTN_Restore;
        private System.Windows.Forms.Button BTN_Close;
    }
}
