namespace Cheque
{
    partial class ContactForm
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
            this.LBL_Title = new System.Windows.Forms.Label();
            this.LBL_Site = new System.Windows.Forms.Label();
            this.BTN_Close = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // LBL_Title
            // 
            this.LBL_Title.Font = new System.Drawing.Font("Tahoma", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.LBL_Title.Location = new System.Drawing.Point(20, 20);
            this.LBL_Title.Name = "LBL_Title";
            this.LBL_Title.Size = new System.Drawing.Size(340, 30);
            this.LBL_Title.Text = "ارتباط با ما";
            this.LBL_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // LBL_Site
            // 
            this.LBL_Site.Location = new System.Drawing.Point(20, 60);
            this.LBL_Site.Name = "LBL_Site";
            this.LBL_Site.Size = new System.Drawing.Size(340, 30);
            this.LBL_Site.Text = "وب سایت : softvendor.example";
            this.LBL_Site.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // BTN_Close
            // 
            this.BTN_Close.Location = new System.Drawing.Point(131, 105);
            this.BTN_Close.Name = "BTN_Close";
            this.BTN_Close.Size = new System.Drawing.Size(118, 30);
            this.BTN_Close.TabIndex = 0;
            this.BTN_Close.Text = "بستن";
            this.BTN_Close.Click += new System.EventHandler(this.BTN_Close_Click);
            // 
            // ContactForm
            // 
            this.CancelButton = this.BTN_Close;
            this.ClientSize = new System.Drawing.Size(380, 150);
            this.Controls.Add(this.LBL_Title);
            this.Controls.Add(this.LBL_Site);
            this.Controls.Add(this.BTN_Close);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "ContactForm";
            this.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "ارتباط با ما";
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.Label LBL_Title;
        private System.Windows.Forms.Label LBL_Site;
        private System.Windows.Forms.Button BTN_Close;
    }
}
