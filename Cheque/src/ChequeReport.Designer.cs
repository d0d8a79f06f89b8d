namespace Cheque
{
    partial class ChequeReport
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
            this.DGV_Cheques = new System.Windows.Forms.DataGridView();
            this.BTN_Passed = new System.Windows.Forms.Button();
            this.BTN_Close = new System.Windows.Forms.Button();
            ((System.ComponentModel.ISupportInitialize)(this.DGV_Cheques)).BeginInit();
            this.SuspendLayout();
            // 
            // DGV_Cheques
            // 
            this.DGV_Cheques.AllowUserToAddRows = false;
            this.DGV_Cheques.AllowUserToDeleteRows = false;
            this.DGV_Cheques.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill;
            this.DGV_Cheques.Location = new System.Drawing.Point(12, 12);
            this.DGV_Cheques.MultiSelect = false;
            this.DGV_Cheques.Name = "DGV_Cheques";
            this.DGV_Cheques.ReadOnly = true;
            this.DGV_Cheques.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DGV_Cheques.Size = new System.Drawing.Size(660, 330);
            this.DGV_Cheques.TabIndex = 0;
            // 
            // BTN_Passed
            // 
            this.BTN_Passed.Location = new System.Drawing.Point(554, 352);
            this.BTN_Passed.Name = "BTN_Passed";
            this.BTN_Passed.Size = new System.Drawing.Size(118, 30);
            this.BTN_Passed.TabIndex = 1;
            this.BTN_Passed.Text = "پاس شد";
            this.BTN_Passed.Click += new System.EventHandler(this.BTN_Passed_Click);
            // 
            // BTN_Close
            // 
            this.BTN_Close.Location = new System.Drawing.Point(12, 352);
            this.BTN_Close.Name = "BTN_Close";
            this.BTN_Close.Size = new System.Drawing.Size(118, 30);
            this.BTN_Close.TabIndex = 2;
            this.BTN_Close.Text = "بستن";
            this.BTN_Close.Click += new System.EventHandler(this.BTN_Close_Click);
            // 
            // ChequeReport
            // 
            this.CancelButton = this.BTN_Close;
            this.ClientSize = new System.Drawing.Size(684, 394);
            this.Controls.Add(this.DGV_Cheques);
            this.Controls.Add(this.BTN_Passed);
            this.Controls.Add(this.BTN_Close);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "ChequeReport";
            this.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "گزارش چک های ثبت شده";
            this.Load += new System.EventHandler(this.ChequeReport_Load);
            ((System.ComponentModel.ISupportInitialize)(this.DGV_Cheques)).EndInit();
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.DataGridView DGV_Cheques;
        private System.Windows.Forms.Button BTN_Passed;
        private System.Windows.Forms.Button BTN_Close;
    }
}
