namespace Cheque
{
    partial class SettingForm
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
            this.LBL_Font = new System.Windows.Forms.Label();
            this.CMB_Font = new System.Windows.Forms.ComboBox();
            this.LBL_Size = new System.Windows.Forms.Label();
            this.NUD_Size = new System.Windows.Forms.NumericUpDown();
            this.CH_Bold = new System.Windows.Forms.CheckBox();
            this.LBL_Template = new System.Windows.Forms.Label();
            this.CMB_Template = new System.Windows.Forms.ComboBox();
            this.CH_Slash = new System.Windows.Forms.CheckBox();
            this.LBL_FontNumber = new System.Windows.Forms.Label();
            this.CMB_FontNumber = new System.Windows.Forms.ComboBox();
            this.LBL_SizeNumber = new System.Windows.Forms.Label();
            this.NUD_SizeNumber = new System.Windows.Forms.NumericUpDown();
            this.CH_BoldNumber = new System.Windows.Forms.CheckBox();
            this.LBL_CharSupport = new System.Windows.Forms.Label();
            this.TXT_CharSupport = new System.Windows.Forms.TextBox();
            this.CH_PrintLatin = new System.Windows.Forms.CheckBox();
            this.BTN_Save = new System.Windows.Forms.Button();
            this.BTN_Cancel = new System.Windows.Forms.Button();
            ((System.ComponentModel.ISupportInitialize)(this.NUD_Size)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NUD_SizeNumber)).BeginInit();
            this.SuspendLayout();
            // 
            // LBL_Font
            // 
            this.LBL_Font.Location = new System.Drawing.Point(230, 18);
            this.LBL_Font.Name = "LBL_Font";
            this.LBL_Font.Size = new System.Drawing.Size(170, 20);
            this.LBL_Font.Text = "فونت متن :";
            // 
            // CMB_Font
            // 
            this.CMB_Font.Location = new System.Drawing.Point(20, 15);
            this.CMB_Font.Name = "CMB_Font";
            this.CMB_Font.Size = new System.Drawing.Size(200, 23);
            this.CMB_Font.TabIndex = 0;
            this.CMB_Font.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.CMB_Font.Items.AddRange(new object[] { "IranNastaliq", "B Nazanin", "B Yekan", "B Traffic", "Tahoma" });
            // 
            // LBL_Size
            // 
            this.LBL_Size.Location = new System.Drawing.Point(230, 50);
            this.LBL_Size.Name = "LBL_Size";
            this.LBL_Size.Size = new System.Drawing.Size(170, 20);
            this.LBL_Size.Text = "اندازه متن :";
            // 
            // NUD_Size
            // 
            this.NUD_Size.Location = new System.Drawing.Point(20, 47);
            this.NUD_Size.Name = "NUD_Size";
            this.NUD_Size.Size = new System.Drawing.Size(200, 23);
            this.NUD_Size.TabIndex = 1;
            this.NUD_Size.Minimum = new decimal(new int[] { 5, 0, 0, -2147483648 });
            this.NUD_Size.Maximum = new decimal(new int[] { 20, 0, 0, 0 });
            this.NUD_Size.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // CH_Bold
            // 
            this.CH_Bold.Location = new System.Drawing.Point(20, 79);
            this.CH_Bold.Name = "CH_Bold";
            this.CH_Bold.Size = new System.Drawing.Size(380, 23);
            this.CH_Bold.TabIndex = 2;
            this.CH_Bold.Text = "متن ضخیم";
            // 
            // LBL_Template
            // 
            this.LBL_Template.Location = new System.Drawing.Point(230, 114);
            this.LBL_Template.Name = "LBL_Template";
            this.LBL_Template.Size = new System.Drawing.Size(170, 20);
            this.LBL_Template.Text = "قالب مبلغ :";
            // 
            // CMB_Template
            // 
            this.CMB_Template.Location = new System.Drawing.Point(20, 111);
            this.CMB_Template.Name = "CMB_Template";
            this.CMB_Template.Size = new System.Drawing.Size(200, 23);
            this.CMB_Template.TabIndex = 3;
            this.CMB_Template.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.CMB_Template.Items.AddRange(new object[] { "ریال", "تومان", "ریال معادل تومان", "تومان معادل ریال" });
            // 
            // CH_Slash
            // 
            this.CH_Slash.Location = new System.Drawing.Point(20, 143);
            this.CH_Slash.Name = "CH_Slash";
            this.CH_Slash.Size = new System.Drawing.Size(380, 23);
            this.CH_Slash.TabIndex = 4;
            this.CH_Slash.Text = "// دو طرف در وجه";
            // 
            // LBL_FontNumber
            // 
            this.LBL_FontNumber.Location = new System.Drawing.Point(230, 178);
            this.LBL_FontNumber.Name = "LBL_FontNumber";
            this.LBL_FontNumber.Size = new System.Drawing.Size(170, 20);
            this.LBL_FontNumber.Text = "فونت اعداد :";
            // 
            // CMB_FontNumber
            // 
            this.CMB_FontNumber.Location = new System.Drawing.Point(20, 175);
            this.CMB_FontNumber.Name = "CMB_FontNumber";
            this.CMB_FontNumber.Size = new System.Drawing.Size(200, 23);
            this.CMB_FontNumber.TabIndex = 5;
            this.CMB_FontNumber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.CMB_FontNumber.Items.AddRange(new object[] { "IranNastaliq", "B Nazanin", "B Yekan", "B Traffic", "Tahoma" });
            // 
            // LBL_SizeNumber
            // 
            this.LBL_SizeNumber.Location = new System.Drawing.Point(230, 210);
            this.LBL_SizeNumber.Name = "LBL_SizeNumber";
            this.LBL_SizeNumber.Size = new System.Drawing.Size(170, 20);
            this.LBL_SizeNumber.Text = "اندازه اعداد :";
            // 
            // NUD_SizeNumber
            // 
            this.NUD_SizeNumber.Location = new System.Drawing.Point(20, 207);
            this.NUD_SizeNumber.Name = "NUD_SizeNumber";
            this.NUD_SizeNumber.Size = new System.Drawing.Size(200, 23);
            this.NUD_SizeNumber.TabIndex = 6;
            this.NUD_SizeNumber.Minimum = new decimal(new int[] { 5, 0, 0, -2147483648 });
            this.NUD_SizeNumber.Maximum = new decimal(new int[] { 20, 0, 0, 0 });
            this.NUD_SizeNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            // 
            // CH_BoldNumber
            // 
            this.CH_BoldNumber.Location = new System.Drawing.Point(20, 239);
            this.CH_BoldNumber.Name = "CH_BoldNumber";
            this.CH_BoldNumber.Size = new System.Drawing.Size(380, 23);
            this.CH_BoldNumber.TabIndex = 7;
            this.CH_BoldNumber.Text = "اعداد ضخیم";
            // 
            // LBL_CharSupport
            // 
            this.LBL_CharSupport.Location = new System.Drawing.Point(230, 274);
            this.LBL_CharSupport.Name = "LBL_CharSupport";
            this.LBL_CharSupport.Size = new System.Drawing.Size(170, 20);
            this.LBL_CharSupport.Text = "پرکننده خانه های خالی :";
            // 
            // TXT_CharSupport
            // 
            this.TXT_CharSupport.Location = new System.Drawing.Point(20, 271);
            this.TXT_CharSupport.Name = "TXT_CharSupport";
            this.TXT_CharSupport.Size = new System.Drawing.Size(200, 23);
            this.TXT_CharSupport.TabIndex = 8;
            this.TXT_CharSupport.MaxLength = 1;
            // 
            // CH_PrintLatin
            // 
            this.CH_PrintLatin.Location = new System.Drawing.Point(20, 303);
            this.CH_PrintLatin.Name = "CH_PrintLatin";
            this.CH_PrintLatin.Size = new System.Drawing.Size(380, 23);
            this.CH_PrintLatin.TabIndex = 9;
            this.CH_PrintLatin.Text = "چاپ مبلغ لاتین";
            // 
            // BTN_Save
            // 
            this.BTN_Save.Location = new System.Drawing.Point(282, 340);
            this.BTN_Save.Name = "BTN_Save";
            this.BTN_Save.Size = new System.Drawing.Size(118, 30);
            this.BTN_Save.TabIndex = 10;
            this.BTN_Save.Text = "ذخیره";
            this.BTN_Save.Click += new System.EventHandler(this.BTN_Save_Click);
            // 
            // BTN_Cancel
            // 
            this.BTN_Cancel.Location = new System.Drawing.Point(20, 340);
            this.BTN_Cancel.Name = "BTN_Cancel";
            this.BTN_Cancel.Size = new System.Drawing.Size(118, 30);
            this.BTN_Cancel.TabIndex = 11;
            this.BTN_Cancel.Text = "انصراف";
            this.BTN_Cancel.Click += new System.EventHandler(this.BTN_Cancel_Click);
            // 
            // SettingForm
            // 
            this.AcceptButton = this.BTN_Save;
            this.CancelButton = this.BTN_Cancel;
            this.ClientSize = new System.Drawing.Size(420, 385);
            this.Controls.Add(this.LBL_Font);
            this.Controls.Add(this.CMB_Font);
            this.Controls.Add(this.LBL_Size);
            this.Controls.Add(this.NUD_Size);
            this.Controls.Add(this.CH_Bold);
            this.Controls.Add(this.LBL_Template);
            this.Controls.Add(this.CMB_Template);
            this.Controls.Add(this.CH_Slash);
            this.Controls.Add(this.LBL_FontNumber);
            this.Controls.Add(this.CMB_FontNumber);
            this.Controls.Add(this.LBL_SizeNumber);
            this.Controls.Add(this.NUD_SizeNumber);
            this.Controls.Add(this.CH_BoldNumber);
            this.Controls.Add(this.LBL_CharSupport);
            this.Controls.Add(this.TXT_CharSupport);
            this.Controls.Add(this.CH_PrintLatin);
            this.Controls.Add(this.BTN_Save);
            this.Controls.Add(this.BTN_Cancel);
            this.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "SettingForm";
            this.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "تنظیمات چاپ";
            this.Load += new System.EventHandler(this.SettingForm_Load);
            ((System.ComponentModel.ISupportInitialize)(this.NUD_Size)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NUD_SizeNumber)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.Label LBL_Font;
        private System.Windows.Forms.ComboBox CMB_Font;
        private System.Windows.Forms.Label LBL_Size;
        private System.Windows.Forms.NumericUpDown NUD_Size;
        private System.Windows.Forms.CheckBox CH_Bold;
        private System.Windows.Forms.Label LBL_Template;
        private System.Windows.Forms.ComboBox CMB_Template;
        private System.Windows.Forms.CheckBox CH_Slash;
        private System.Windows.Forms.Label LBL_FontNumber;
        private System.Windows.Forms.ComboBox CMB_FontNumber;
        private System.Windows.Forms.Label LBL_SizeNumber;
        private System.Windows.Forms.NumericUpDown NUD_SizeNumber;
        private System.Windows.Forms.CheckBox CH_BoldNumber;
        private System.Windows.Forms.Label LBL_CharSupport;
        private System.Windows.Forms.TextBox TXT_CharSupport;
        private System.Windows.Forms.CheckBox CH_PrintLatin;
        private System.Windows.Forms.Button BTN_Save;
        private System.Windows.Forms.Button BTN_Cancel;
    }
}
