namespace Cheque
{
    partial class ActivatorForm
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
            this.LBL_SystemId = new System.Windows.Forms.Label();
            this.TXT_SystemId = new System.Windows.Forms.TextBox();
            this.LBL_Serial = new System.Windows.Forms.Label();
            this.TXT_Serial = new System.Windows.Forms.TextBox();
            this.LBL_ActiveCode = new System.Windows.Forms.Label();
            this.TXT_ActiveCode = new System.Windows.Forms.TextBox();
            this.BTN_Active = new System.Windows.Forms.Button();
            this.BTN_Cancel = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // LBL_SystemId
            // 
            this.LBL_SystemId.Location = new System.Drawing.Point(300, 20);
            this.LBL_SystemId.Name = "LBL_SystemId";
            this.LBL_SystemId.Size = new System.Drawing.Size(110, 23);
            this.LBL_SystemId.Text = "شناسه سیستم :";
            // 
            // TXT_SystemId
            // 
            this.TXT_SystemId.Location = new System.Drawing.Point(20, 20);
            this.TXT_SystemId.Name = "TXT_SystemId";
            this.TXT_SystemId.ReadOnly = true;
            this.TXT_SystemId.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.TXT_SystemId.Size = new System.Drawing.Size(270, 23);
            this.TXT_SystemId.TabIndex = 0;
            // 
            // LBL_Serial
            // 
            this.LBL_Serial.Location = new System.Drawing.Point(300, 55);
            this.LBL_Serial.Name = "LBL_Serial";
            this.LBL_Serial.Size = new System.Drawing.Size(110, 23);
            this.LBL_Serial.Text = "شماره سریال :";
            // 
            // TXT_Serial
            // 
            this.TXT_Serial.Location = new System.Drawing.Point(20, 55);
            this.TXT_Serial.Name = "TXT_Serial";
            this.TXT_Serial.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.TXT_Serial.Size = new System.Drawing.Size(270, 23);
            this.TXT_Serial.TabIndex = 1;
            // 
            // LBL_ActiveCode
            // 
            this.LBL_ActiveCode.Location = new System.Drawing.Point(300, 90);
            this.LBL_ActiveCode.Name = "LBL_ActiveCode";
            this.LBL_ActiveCode.Size = new System.Drawing.Size(110, 23);
            this.LBL_ActiveCode.Text = "کد فعال سازی :";
            // 
            // TXT_ActiveCode
            // 
            this.TXT_ActiveCode.Location = new System.Drawing.Point(20, 90);
            this.TXT_ActiveCode.Name = "TXT_ActiveCode";
            this.TXT_ActiveCode.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.TXT_ActiveCode.Size = new System.Drawing.Size(270, 23);
            this.TXT_ActiveCode.TabIndex = 2;
            // 
            // BTN_Active
            // 
            this.BTN_Active.Location = new System.Drawing.Point(290, 130);
            this.BTN_Active.Name = "BTN_Active";
            this.BTN_Active.Size = new System.Drawing.Size(118, 30);
            this.BTN_Active.TabIndex = 3;
            this.BTN_Active.Text = "فعال سازی";
            this.BTN_Active.Click += new System.EventHandler(this.BTN_Active_Click);
            // 
            // BTN_Cancel
            // 
            this.BTN_Cancel.Location = new System.Drawing.Point(20, 130);
            this.BTN_Cancel.Name = "BTN_Cancel";
            this.BTN_Cancel.Size = new System.Drawing.Size(118, 30);
            this.BTN_Cancel.TabIndex = 4;
            this.BTN_Cancel.Text = "انصراف";
            this.BTN_Cancel.Click += new System.EventHandler(this.BTN_Cancel_Click);
            // 
            // ActivatorForm
            // 
            this.AcceptButton = this.BTN_Active;
            this.CancelButton = this.BTN_Cancel;
            this.ClientSize = new System.Drawing.Size(430, 180);
            this.Controls.Add(this.LBL_SystemId);
            this.Controls.Add(this.TXT_SystemId);
            this.Controls.Add(this.LBL_Serial);
            this.Controls.Add(this.TXT_Serial);
            this.Controls.Add(this.LBL_ActiveCode);
            this.Controls.Add(this.TXT_ActiveCode);
            this.Controls.Add(this.BTN_Active);
            this.Controls.Add(this.BTN_Cancel);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "ActivatorForm";
            this.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "فعال سازی نرم افزار";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Label LBL_SystemId;
        private System.Windows.Forms.TextBox TXT_SystemId;
        private System.Windows.Forms.Label LBL_Serial;
        private System.Windows.Forms.TextBox TXT_Serial;
        private System.Windows.Forms.Label LBL_ActiveCode;
        private System.Windows.Forms.TextBox TXT_ActiveCode;
        private System.Windows.Forms.Button BTN_Active;
        private System.Windows.Forms.Button BTN_Cancel;
    }
}
