namespace Cheque
{
    partial class Form1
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
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.PNL_Header = new System.Windows.Forms.Panel();
            this.LBL_Version = new System.Windows.Forms.Label();
            this.PIC_Exit = new System.Windows.Forms.PictureBox();
            this.label1 = new System.Windows.Forms.Label();
            this.panel2 = new System.Windows.Forms.Panel();
            this.PIC_Report = new System.Windows.Forms.Label();
            this.imageList1 = new System.Windows.Forms.ImageList(this.components);
            this.PIC_Backup = new System.Windows.Forms.PictureBox();
            this.PIC_Active = new System.Windows.Forms.PictureBox();
            this.PIC_Settings = new System.Windows.Forms.PictureBox();
            this.PIC_Contact = new System.Windows.Forms.PictureBox();
            this.label2 = new System.Windows.Forms.Label();
            this.NUD_Day = new System.Windows.Forms.NumericUpDown();
            this.NUD_Month = new System.Windows.Forms.NumericUpDown();
            this.NUD_Year = new System.Windows.Forms.NumericUpDown();
            this.label3 = new System.Windows.Forms.Label();
            this.TXT_Vajh = new System.Windows.Forms.TextBox();
            this.TXT_Amount = new System.Windows.Forms.TextBox();
            this.label4 = new System.Windows.Forms.Label();
            this.button1 = new System.Windows.Forms.Button();
            this.panel1 = new System.Windows.Forms.Panel();
            this.LBL_Slash = new System.Windows.Forms.Label();
            this.LBL_RemoveHavale = new System.Windows.Forms.Label();
            this.LBL_RemovePeopleID = new System.Windows.Forms.Label();
            this.LBL_Description = new System.Windows.Forms.Label();
            this.LBL_Latin = new System.Windows.Forms.Label();
            this.ld5 = new System.Windows.Forms.Label();
            this.ld6 = new System.Windows.Forms.Label();
            this.ld7 = new System.Windows.Forms.Label();
            this.ld8 = new System.Windows.Forms.Label();
            this.ld1 = new System.Windows.Forms.Label();
            this.ld2 = new System.Windows.Forms.Label();
            this.ld3 = new System.Windows.Forms.Label();
            this.ld4 = new System.Windows.Forms.Label();
            this.la1 = new System.Windows.Forms.Label();
            this.la2 = new System.Windows.Forms.Label();
            this.la3 = new System.Windows.Forms.Label();
            this.la4 = new System.Windows.Forms.Label();
            this.la5 = new System.Windows.Forms.Label();
            this.la6 = new System.Windows.Forms.Label();
            this.la7 = new System.Windows.Forms.Label();
            this.la8 = new System.Windows.Forms.Label();
            this.la9 = new System.Windows.Forms.Label();
            this.la10 = new System.Windows.Forms.Label();
            this.la11 = new System.Windows.Forms.Label();
            this.la12 = new System.Windows.Forms.Label();
            this.la13 = new System.Windows.Forms.Label();
            this.la14 = new System.Windows.Forms.Label();
            this.la15 = new System.Windows.Forms.Label();
            this.LBL_StringAmount = new System.Windows.Forms.Label();
            this.LBL_StringDate = new System.Windows.Forms.Label();
            this.LBL_Vajh = new System.Windows.Forms.Label();
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.pictureBox7 = new System.Windows.Forms.PictureBox();
            this.pictureBox5 = new System.Windows.Forms.PictureBox();
            this.pictureBox6 = new System.Windows.Forms.PictureBox();
            this.CH_ChapDate = new System.Windows.Forms.CheckBox();
            this.LBL_Edit = new System.Windows.Forms.LinkLabel();
            this.TXT_Description = new System.Windows.Forms.TextBox();
            this.label5 = new System.Windows.Forms.Label();
            this.CH_RemoveHavale = new System.Windows.Forms.CheckBox();
            this.CH_RemovePeopleID = new System.Windows.Forms.CheckBox();
            this.BTN_PrintResid = new System.Windows.Forms.Button();
            this.Ch_LatinNumber = new System.Windows.Forms.CheckBox();
            this.label6 = new System.Windows.Forms.Label();
            this.TXT_chequeNo = new System.Windows.Forms.TextBox();
            this.LBL_Resid = new System.Windows.Forms.LinkLabel();
            this.CH_Slash = new System.Windows.Forms.CheckBox();
            this.PNL_Header.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Exit)).BeginInit();
            this.panel2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Backup)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Active)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Settings)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Contact)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NUD_Day)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NUD_Month)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.NUD_Year)).BeginInit();
            this.panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox7)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox5)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox6)).BeginInit();
            this.SuspendLayout();
            // 
            // PNL_Header
            // 
            this.PNL_Header.BackColor = System.Drawing.Color.Transparent;
            this.PNL_Header.Controls.Add(this.LBL_Version);
            this.PNL_Header.Controls.Add(this.PIC_Exit);
            this.PNL_Header.Controls.Add(this.label1);
            this.PNL_Header.Controls.Add(this.panel2);
            this.PNL_Header.Dock = System.Windows.Forms.DockStyle.Top;
            this.PNL_Header.Location = new System.Drawing.Point(5, 0);
            this.PNL_Header.Name = "PNL_Header";
            this.PNL_Header.Size = new System.Drawing.Size(689, 38);
            this.PNL_Header.TabIndex = 0;
            this.PNL_Header.Paint += new System.Windows.Forms.PaintEventHandler(this.PNL_Header_Paint);
            this.PNL_Header.MouseDown += new System.Windows.Forms.MouseEventHandler(this.PNL_Header_MouseDown);
            // 
            // LBL_Version
            // 
            this.LBL_Version.ForeColor = System.Drawing.Color.White;
            this.LBL_Version.Location = new System.Drawing.Point(422, 0);
            this.LBL_Version.Name = "LBL_Version";
            this.LBL_Version.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.LBL_Version.Size = new System.Drawing.Size(96, 38);
            this.LBL_Version.TabIndex = 23;
            this.LBL_Version.Text = "نسخه :";
            this.LBL_Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // PIC_Exit
            // 
            this.PIC_Exit.Image = ((System.Drawing.Image)(resources.GetObject("PIC_Exit.Image")));
            this.PIC_Exit.Location = new System.Drawing.Point(652, 4);
            this.PIC_Exit.Name = "PIC_Exit";
            this.PIC_Exit.Size = new System.Drawing.Size(30, 30);
            this.PIC_Exit.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.PIC_Exit.TabIndex = 21;
            this.PIC_Exit.TabStop = false;
            this.toolTip1.SetToolTip(this.PIC_Exit, "بستن نرم افزار");
            this.PIC_Exit.Click += new System.EventHandler(this.PIC_Exit_Click);
            // 
            // label1
            // 
            this.label1.BackColor = System.Drawing.Color.Transparent;
            this.label1.Font = new System.Drawing.Font("B Yekan", 14.25F);
            this.label1.ForeColor = System.Drawing.Color.White;
            this.label1.Location = new System.Drawing.Point(517, 0);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(138, 38);
            this.label1.TabIndex = 22;
            this.label1.Text = "نرم افزار چاپ چک";
            this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // panel2
            // 
            this.panel2.BackColor = System.Drawing.Color.Transparent;
            this.panel2.Controls.Add(this.PIC_Report);
            this.panel2.Controls.Add(this.PIC_Backup);
            this.panel2.Controls.Add(this.PIC_Active);
            this.panel2.Controls.Add(this.PIC_Settings);
            this.panel2.Controls.Add(this.PIC_Contact);
            this.panel2.Location = new System.Drawing.Point(3, 1);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(276, 38);
            this.panel2.TabIndex = 23;
            // 
            // PIC_Report
            // 
            this.PIC_Report.Dock = System.Windows.Forms.DockStyle.Left;
            this.PIC_Report.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.PIC_Report.ForeColor = System.Drawing.Color.Red;
            this.PIC_Report.ImageKey = "analytics (2).png";
            this.PIC_Report.ImageList = this.imageList1;
            this.PIC_Report.Location = new System.Drawing.Point(220, 0);
            this.PIC_Report.Name = "PIC_Report";
            this.PIC_Report.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.PIC_Report.Size = new System.Drawing.Size(55, 38);
            this.PIC_Report.TabIndex = 24;
            this.PIC_Report.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.toolTip1.SetToolTip(this.PIC_Report, "گزارش چک های ثبت شده");
            this.PIC_Report.Click += new System.EventHandler(this.PIC_Report_Click);
            // 
            // imageList1
            // 
            this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
            this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
            this.imageList1.Images.SetKeyName(0, "analytics (2).png");
            // 
            // PIC_Backup
            // 
            this.PIC_Backup.BackColor = System.Drawing.Color.Transparent;
            this.PIC_Backup.Cursor = System.Windows.Forms.Cursors.Hand;
            this.PIC_Backup.Dock = System.Windows.Forms.DockStyle.Left;
            this.PIC_Backup.Image = ((System.Drawing.Image)(resources.GetObject("PIC_Backup.Image")));
            this.PIC_Backup.Location = new System.Drawing.Point(165, 0);
            this.PIC_Backup.Name = "PIC_Backup";
            this.PIC_Backup.Size = new System.Drawing.Size(55, 38);
            this.PIC_Backup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.PIC_Backup.TabIndex = 23;
            this.PIC_Backup.TabStop = false;
            this.toolTip1.SetToolTip(this.PIC_Backup, "پشتیبان گیری");
            this.PIC_Backup.Click += new System.EventHandler(this.PIC_Backup_Click);
            // 
            // PIC_Active
            // 
            this.PIC_Active.BackColor = System.Drawing.Color.Transparent;
            this.PIC_Active.Cursor = System.Windows.Forms.Cursors.Hand;
            this.PIC_Active.Dock = System.Windows.Forms.DockStyle.Left;
            this.PIC_Active.Image = ((System.Drawing.Image)(resources.GetObject("PIC_Active.Image")));
            this.PIC_Active.Location = new System.Drawing.Point(110, 0);
            this.PIC_Active.Name = "PIC_Active";
            this.PIC_Active.Size = new System.Drawing.Size(55, 38);
            this.PIC_Active.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.PIC_Active.TabIndex = 22;
            this.PIC_Active.TabStop = false;
            this.toolTip1.SetToolTip(this.PIC_Active, "فعال سازی");
            this.PIC_Active.Click += new System.EventHandler(this.PIC_Active_Click);
            // 
            // PIC_Settings
            // 
            this.PIC_Settings.BackColor = System.Drawing.Color.Transparent;
            this.PIC_Settings.Cursor = System.Windows.Forms.Cursors.Hand;
            this.PIC_Settings.Dock = System.Windows.Forms.DockStyle.Left;
            this.PIC_Settings.Image = ((System.Drawing.Image)(resources.GetObject("PIC_Settings.Image")));
            this.PIC_Settings.Location = new System.Drawing.Point(55, 0);
            this.PIC_Settings.Name = "PIC_Settings";
            this.PIC_Settings.Size = new System.Drawing.Size(55, 38);
            this.PIC_Settings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.PIC_Settings.TabIndex = 0;
            this.PIC_Settings.TabStop = false;
            this.toolTip1.SetToolTip(this.PIC_Settings, "تنظیمات");
            this.PIC_Settings.Click += new System.EventHandler(this.PIC_Settings_Click);
            // 
            // PIC_Contact
            // 
            this.PIC_Contact.BackColor = System.Drawing.Color.Transparent;
            this.PIC_Contact.Cursor = System.Windows.Forms.Cursors.Hand;
            this.PIC_Contact.Dock = System.Windows.Forms.DockStyle.Left;
            this.PIC_Contact.Image = ((System.Drawing.Image)(resources.GetObject("PIC_Contact.Image")));
            this.PIC_Contact.Location = new System.Drawing.Point(0, 0);
            this.PIC_Contact.Name = "PIC_Contact";
            this.PIC_Contact.Size = new System.Drawing.Size(55, 38);
            this.PIC_Contact.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.PIC_Contact.TabIndex = 19;
            this.PIC_Contact.TabStop = false;
            this.toolTip1.SetToolTip(this.PIC_Contact, "تماس باما");
            this.PIC_Contact.Click += new System.EventHandler(this.PIC_Contact_Click);
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.label2.Location = new System.Drawing.Point(614, 63);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(69, 16);
            this.label2.TabIndex = 6;
            this.label2.Text = "تاریخ چک :";
            // 
            // NUD_Day
            // 
            this.NUD_Day.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.NUD_Day.Location = new System.Drawing.Point(557, 61);
            this.NUD_Day.Maximum = new decimal(new int[] { 31, 0, 0, 0 });
            this.NUD_Day.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.NUD_Day.Name = "NUD_Day";
            this.NUD_Day.Size = new System.Drawing.Size(50, 23);
            this.NUD_Day.TabIndex = 7;
            this.NUD_Day.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.NUD_Day.Value = new decimal(new int[] { 1, 0, 0, 0 });
            this.NUD_Day.ValueChanged += new System.EventHandler(this.NUD_Day_ValueChanged);
            // 
            // NUD_Month
            // 
            this.NUD_Month.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.NUD_Month.Location = new System.Drawing.Point(505, 61);
            this.NUD_Month.Maximum = new decimal(new int[] { 12, 0, 0, 0 });
            this.NUD_Month.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.NUD_Month.Name = "NUD_Month";
            this.NUD_Month.Size = new System.Drawing.Size(50, 23);
            this.NUD_Month.TabIndex = 8;
            this.NUD_Month.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.NUD_Month.Value = new decimal(new int[] { 1, 0, 0, 0 });
            this.NUD_Month.ValueChanged += new System.EventHandler(this.NUD_Month_ValueChanged);
            // 
            // NUD_Year
            // 
            this.NUD_Year.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.NUD_Year.Location = new System.Drawing.Point(441, 61);
            this.NUD_Year.Maximum = new decimal(new int[] { 1410, 0, 0, 0 });
            this.NUD_Year.Minimum = new decimal(new int[] { 1397, 0, 0, 0 });
            this.NUD_Year.Name = "NUD_Year";
            this.NUD_Year.Size = new System.Drawing.Size(60, 23);
            this.NUD_Year.TabIndex = 9;
            this.NUD_Year.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.NUD_Year.Value = new decimal(new int[] { 1397, 0, 0, 0 });
            this.NUD_Year.ValueChanged += new System.EventHandler(this.NUD_Year_ValueChanged);
            // 
            // label3
            // 
            this.label3.AutoSize = true;
            this.label3.BackColor = System.Drawing.Color.Transparent;
            this.label3.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.label3.Location = new System.Drawing.Point(614, 96);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(53, 16);
            this.label3.TabIndex = 10;
            this.label3.Text = "در وجه :";
            // 
            // TXT_Vajh
            // 
            this.TXT_Vajh.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.TXT_Vajh.Location = new System.Drawing.Point(27, 93);
            this.TXT_Vajh.Name = "TXT_Vajh";
            this.TXT_Vajh.Size = new System.Drawing.Size(580, 23);
            this.TXT_Vajh.TabIndex = 11;
            this.TXT_Vajh.TextChanged += new System.EventHandler(this.TXT_Vajh_TextChanged);
            // 
            // TXT_Amount
            // 
            this.TXT_Amount.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.TXT_Amount.Location = new System.Drawing.Point(118, 62);
            this.TXT_Amount.MaxLength = 19;
            this.TXT_Amount.Name = "TXT_Amount";
            this.TXT_Amount.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.TXT_Amount.Size = new System.Drawing.Size(128, 23);
            this.TXT_Amount.TabIndex = 13;
            this.TXT_Amount.TextChanged += new System.EventHandler(this.TXT_Amount_TextChanged);
            // 
            // label4
            // 
            this.label4.AutoSize = true;
            this.label4.BackColor = System.Drawing.Color.Transparent;
            this.label4.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.label4.Location = new System.Drawing.Point(246, 65);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(77, 16);
            this.label4.TabIndex = 12;
            this.label4.Text = "مبلغ (ریال) :";
            // 
            // button1
            // 
            this.button1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("button1.BackgroundImage")));
            this.button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button1.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.button1.ForeColor = System.Drawing.Color.White;
            this.button1.Location = new System.Drawing.Point(28, 535);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(118, 30);
            this.button1.TabIndex = 14;
            this.button1.Text = "چاپ چک";
            this.button1.UseVisualStyleBackColor = true;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // panel1
            // 
            this.panel1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("panel1.BackgroundImage")));
            this.panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None;
            this.panel1.Controls.Add(this.LBL_Slash);
            this.panel1.Controls.Add(this.LBL_RemoveHavale);
            this.panel1.Controls.Add(this.LBL_RemovePeopleID);
            this.panel1.Controls.Add(this.LBL_Description);
            this.panel1.Controls.Add(this.LBL_Latin);
            this.panel1.Controls.Add(this.ld5);
            this.panel1.Controls.Add(this.ld6);
            this.panel1.Controls.Add(this.ld7);
            this.panel1.Controls.Add(this.ld8);
            this.panel1.Controls.Add(this.ld1);
            this.panel1.Controls.Add(this.ld2);
            this.panel1.Controls.Add(this.ld3);
            this.panel1.Controls.Add(this.ld4);
            this.panel1.Controls.Add(this.la1);
            this.panel1.Controls.Add(this.la2);
            this.panel1.Controls.Add(this.la3);
            this.panel1.Controls.Add(this.la4);
            this.panel1.Controls.Add(this.la5);
            this.panel1.Controls.Add(this.la6);
            this.panel1.Controls.Add(this.la7);
            this.panel1.Controls.Add(this.la8);
            this.panel1.Controls.Add(this.la9);
            this.panel1.Controls.Add(this.la10);
            this.panel1.Controls.Add(this.la11);
            this.panel1.Controls.Add(this.la12);
            this.panel1.Controls.Add(this.la13);
            this.panel1.Controls.Add(this.la14);
            this.panel1.Controls.Add(this.la15);
            this.panel1.Controls.Add(this.LBL_StringAmount);
            this.panel1.Controls.Add(this.LBL_StringDate);
            this.panel1.Controls.Add(this.LBL_Vajh);
            this.panel1.Location = new System.Drawing.Point(29, 197);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(642, 326);
            this.panel1.TabIndex = 16;
            // 
            // LBL_Slash
            // 
            this.LBL_Slash.BackColor = System.Drawing.Color.Transparent;
            this.LBL_Slash.Font = new System.Drawing.Font("B Vahid", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.LBL_Slash.ForeColor = System.Drawing.Color.MidnightBlue;
            this.LBL_Slash.Location = new System.Drawing.Point(275, 211);
            this.LBL_Slash.Name = "LBL_Slash";
            this.LBL_Slash.Size = new System.Drawing.Size(27, 26);
            this.LBL_Slash.TabIndex = 35;
            this.LBL_Slash.Text = "/";
            this.LBL_Slash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.LBL_Slash.Visible = false;
            // 
            // LBL_RemoveHavale
            // 
            this.LBL_RemoveHavale.BackColor = System.Drawing.Color.Transparent;
            this.LBL_RemoveHavale.Font = new System.Drawing.Font("Tahoma", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.LBL_RemoveHavale.ForeColor = System.Drawing.Color.MidnightBlue;
            this.LBL_RemoveHavale.Location = new System.Drawing.Point(25, 136);
            this.LBL_RemoveHavale.Name = "LBL_RemoveHavale";
            this.LBL_RemoveHavale.Size = new System.Drawing.Size(113, 45);
            this.LBL_RemoveHavale.TabIndex = 34;
            this.LBL_RemoveHavale.Text = "_______";
            this.LBL_RemoveHavale.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            // 
            // LBL_RemovePeopleID
            // 
            this.LBL_RemovePeopleID.BackColor = System.Drawing.Color.Transparent;
            this.LBL_RemovePeopleID.Font = new System.Drawing.Font("IranNastaliq", 12.75F);
            this.LBL_RemovePeopleID.ForeColor = System.Drawing.Color.MidnightBlue;
            this.LBL_RemovePeopleID.Location = new System.Drawing.Point(123, 136);
            this.LBL_RemovePeopleID.Name = "LBL_RemovePeopleID";
            this.LBL_RemovePeopleID.Size = new System.Drawing.Size(152, 45);
            this.LBL_RemovePeopleID.TabIndex = 33;
            this.LBL_RemovePeopleID.Text = "xxxxxxxxxx";
            this.LBL_RemovePeopleID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.LBL_RemovePeopleID.Visible = false;
            // 
            // LBL_Description
            // 
            this.LBL_Description.BackColor = System.Drawing.Color.Transparent;
            this.LBL_Description.Font = new System.Drawing.Font("IranNastaliq", 12.75F);
            this.LBL_Description.ForeColor = System.Drawing.Color.MidnightBlue;
            this.LBL_Description.Location = new System.Drawing.Point(320, 5);
            this.LBL_Description.Name = "LBL_Description";
            this.LBL_Description.Size = new System.Drawing.Size(300, 40);
            this.LBL_Description.TabIndex = 32;
            this.LBL_Description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // LBL_Latin
            // 
            this.LBL_Latin.BackColor = System.Drawing.Color.Gray;
            this.LBL_Latin.Font = new System.Drawing.Font("Arial", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.LBL_Latin.ForeColor = System.Drawing.Color.WhiteSmoke;
            this.LBL_Latin.Location = new System.Drawing.Point(151, 248);
            this.LBL_Latin.Name = "LBL_Latin";
            this.LBL_Latin.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.LBL_Latin.Size = new System.Drawing.Size(193, 25);
            this.LBL_Latin.TabIndex = 31;
            this.LBL_Latin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ld5
            // 
            this.ld5.BackColor = System.Drawing.Color.Transparent;
            this.ld5.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.ld5.ForeColor = System.Drawing.Color.MidnightBlue;
            this.ld5.Location = new System.Drawing.Point(470, 38);
            this.ld5.Name = "ld5";
            this.ld5.Size = new System.Drawing.Size(13, 25);
            this.ld5.TabIndex = 30;
            this.ld5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ld6
            // 
            this.ld6.BackColor = System.Drawing.Color.Transparent;
            this.ld6.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.ld6.ForeColor = System.Drawing.Color.MidnightBlue;
            this.ld6.Location = new System.Drawing.Point(455, 38);
            this.ld6.Name = "ld6";
            this.ld6.Size = new System.Drawing.Size(13, 25);
            this.ld6.TabIndex = 29;
            this.ld6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ld7
            // 
            this.ld7.BackColor = System.Drawing.Color.Transparent;
            this.ld7.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.ld7.ForeColor = System.Drawing.Color.MidnightBlue;
            this.ld7.Location = new System.Drawing.Point(439, 38);
            this.ld7.Name = "ld7";
            this.ld7.Size = new System.Drawing.Size(13, 25);
            this.ld7.TabIndex = 28;
            this.ld7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ld8
            // 
            this.ld8.BackColor = System.Drawing.Color.Transparent;
            this.ld8.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.ld8.ForeColor = System.Drawing.Color.MidnightBlue;
            this.ld8.Location = new System.Drawing.Point(424, 38);
            this.ld8.Name = "ld8";
            this.ld8.Size = new System.Drawing.Size(13, 25);
            this.ld8.TabIndex = 27;
            this.ld8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ld1
            // 
            this.ld1.BackColor = System.Drawing.Color.Transparent;
            this.ld1.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.ld1.ForeColor = System.Drawing.Color.MidnightBlue;
            this.ld1.Location = new System.Drawing.Point(532, 38);
            this.ld1.Name = "ld1";
            this.ld1.Size = new System.Drawing.Size(13, 25);
            this.ld1.TabIndex = 26;
            this.ld1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ld2
            // 
            this.ld2.BackColor = System.Drawing.Color.Transparent;
            this.ld2.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.ld2.ForeColor = System.Drawing.Color.MidnightBlue;
            this.ld2.Location = new System.Drawing.Point(517, 38);
            this.ld2.Name = "ld2";
            this.ld2.Size = new System.Drawing.Size(13, 25);
            this.ld2.TabIndex = 25;
            this.ld2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ld3
            // 
            this.ld3.BackColor = System.Drawing.Color.Transparent;
            this.ld3.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.ld3.ForeColor = System.Drawing.Color.MidnightBlue;
            this.ld3.Location = new System.Drawing.Point(501, 38);
            this.ld3.Name = "ld3";
            this.ld3.Size = new System.Drawing.Size(13, 25);
            this.ld3.TabIndex = 24;
            this.ld3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // ld4
            // 
            this.ld4.BackColor = System.Drawing.Color.Transparent;
            this.ld4.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.ld4.ForeColor = System.Drawing.Color.MidnightBlue;
            this.ld4.Location = new System.Drawing.Point(486, 38);
            this.ld4.Name = "ld4";
            this.ld4.Size = new System.Drawing.Size(13, 25);
            this.ld4.TabIndex = 23;
            this.ld4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la1
            // 
            this.la1.BackColor = System.Drawing.Color.Transparent;
            this.la1.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la1.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la1.Location = new System.Drawing.Point(262, 211);
            this.la1.Name = "la1";
            this.la1.Size = new System.Drawing.Size(14, 26);
            this.la1.TabIndex = 17;
            this.la1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la2
            // 
            this.la2.BackColor = System.Drawing.Color.Transparent;
            this.la2.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la2.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la2.Location = new System.Drawing.Point(246, 211);
            this.la2.Name = "la2";
            this.la2.Size = new System.Drawing.Size(14, 26);
            this.la2.TabIndex = 16;
            this.la2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la3
            // 
            this.la3.BackColor = System.Drawing.Color.Transparent;
            this.la3.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la3.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la3.Location = new System.Drawing.Point(230, 211);
            this.la3.Name = "la3";
            this.la3.Size = new System.Drawing.Size(14, 26);
            this.la3.TabIndex = 15;
            this.la3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la4
            // 
            this.la4.BackColor = System.Drawing.Color.Transparent;
            this.la4.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la4.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la4.Location = new System.Drawing.Point(214, 211);
            this.la4.Name = "la4";
            this.la4.Size = new System.Drawing.Size(14, 26);
            this.la4.TabIndex = 14;
            this.la4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la5
            // 
            this.la5.BackColor = System.Drawing.Color.Transparent;
            this.la5.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la5.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la5.Location = new System.Drawing.Point(198, 211);
            this.la5.Name = "la5";
            this.la5.Size = new System.Drawing.Size(14, 26);
            this.la5.TabIndex = 13;
            this.la5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la6
            // 
            this.la6.BackColor = System.Drawing.Color.Transparent;
            this.la6.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la6.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la6.Location = new System.Drawing.Point(182, 211);
            this.la6.Name = "la6";
            this.la6.Size = new System.Drawing.Size(14, 26);
            this.la6.TabIndex = 12;
            this.la6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la7
            // 
            this.la7.BackColor = System.Drawing.Color.Transparent;
            this.la7.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la7.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la7.Location = new System.Drawing.Point(167, 211);
            this.la7.Name = "la7";
            this.la7.Size = new System.Drawing.Size(14, 26);
            this.la7.TabIndex = 11;
            this.la7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la8
            // 
            this.la8.BackColor = System.Drawing.Color.Transparent;
            this.la8.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la8.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la8.Location = new System.Drawing.Point(151, 211);
            this.la8.Name = "la8";
            this.la8.Size = new System.Drawing.Size(14, 26);
            this.la8.TabIndex = 10;
            this.la8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la9
            // 
            this.la9.BackColor = System.Drawing.Color.Transparent;
            this.la9.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la9.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la9.Location = new System.Drawing.Point(135, 211);
            this.la9.Name = "la9";
            this.la9.Size = new System.Drawing.Size(14, 26);
            this.la9.TabIndex = 9;
            this.la9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la10
            // 
            this.la10.BackColor = System.Drawing.Color.Transparent;
            this.la10.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la10.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la10.Location = new System.Drawing.Point(119, 211);
            this.la10.Name = "la10";
            this.la10.Size = new System.Drawing.Size(14, 26);
            this.la10.TabIndex = 8;
            this.la10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la11
            // 
            this.la11.BackColor = System.Drawing.Color.Transparent;
            this.la11.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la11.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la11.Location = new System.Drawing.Point(104, 211);
            this.la11.Name = "la11";
            this.la11.Size = new System.Drawing.Size(14, 26);
            this.la11.TabIndex = 7;
            this.la11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la12
            // 
            this.la12.BackColor = System.Drawing.Color.Transparent;
            this.la12.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la12.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la12.Location = new System.Drawing.Point(88, 211);
            this.la12.Name = "la12";
            this.la12.Size = new System.Drawing.Size(14, 26);
            this.la12.TabIndex = 6;
            this.la12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la13
            // 
            this.la13.BackColor = System.Drawing.Color.Transparent;
            this.la13.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la13.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la13.Location = new System.Drawing.Point(72, 211);
            this.la13.Name = "la13";
            this.la13.Size = new System.Drawing.Size(14, 26);
            this.la13.TabIndex = 5;
            this.la13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la14
            // 
            this.la14.BackColor = System.Drawing.Color.Transparent;
            this.la14.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la14.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la14.Location = new System.Drawing.Point(57, 211);
            this.la14.Name = "la14";
            this.la14.Size = new System.Drawing.Size(14, 26);
            this.la14.TabIndex = 4;
            this.la14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // la15
            // 
            this.la15.BackColor = System.Drawing.Color.Transparent;
            this.la15.Font = new System.Drawing.Font("B Traffic", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.la15.ForeColor = System.Drawing.Color.MidnightBlue;
            this.la15.Location = new System.Drawing.Point(41, 211);
            this.la15.Name = "la15";
            this.la15.Size = new System.Drawing.Size(14, 26);
            this.la15.TabIndex = 3;
            this.la15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // LBL_StringAmount
            // 
            this.LBL_StringAmount.BackColor = System.Drawing.Color.Transparent;
            this.LBL_StringAmount.Font = new System.Drawing.Font("IranNastaliq", 12.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.LBL_StringAmount.ForeColor = System.Drawing.Color.MidnightBlue;
            this.LBL_StringAmount.Location = new System.Drawing.Point(62, 96);
            this.LBL_StringAmount.Name = "LBL_StringAmount";
            this.LBL_StringAmount.Size = new System.Drawing.Size(409, 45);
            this.LBL_StringAmount.TabIndex = 0;
            this.LBL_StringAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // LBL_StringDate
            // 
            this.LBL_StringDate.BackColor = System.Drawing.Color.Transparent;
            this.LBL_StringDate.Font = new System.Drawing.Font("IranNastaliq", 12.75F);
            this.LBL_StringDate.ForeColor = System.Drawing.Color.MidnightBlue;
            this.LBL_StringDate.Location = new System.Drawing.Point(62, 53);
            this.LBL_StringDate.Name = "LBL_StringDate";
            this.LBL_StringDate.Size = new System.Drawing.Size(461, 45);
            this.LBL_StringDate.TabIndex = 2;
            this.LBL_StringDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // LBL_Vajh
            // 
            this.LBL_Vajh.BackColor = System.Drawing.Color.Transparent;
            this.LBL_Vajh.Font = new System.Drawing.Font("IranNastaliq", 12.75F);
            this.LBL_Vajh.ForeColor = System.Drawing.Color.MidnightBlue;
            this.LBL_Vajh.Location = new System.Drawing.Point(125, 135);
            this.LBL_Vajh.Name = "LBL_Vajh";
            this.LBL_Vajh.Size = new System.Drawing.Size(463, 45);
            this.LBL_Vajh.TabIndex = 1;
            this.LBL_Vajh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // toolTip1
            // 
            this.toolTip1.IsBalloon = true;
            this.toolTip1.ShowAlways = true;
            this.toolTip1.StripAmpersands = true;
            // 
            // pictureBox7
            // 
            this.pictureBox7.BackColor = System.Drawing.Color.DarkOrange;
            this.pictureBox7.Dock = System.Windows.Forms.DockStyle.Left;
            this.pictureBox7.Location = new System.Drawing.Point(0, 0);
            this.pictureBox7.Name = "pictureBox7";
            this.pictureBox7.Size = new System.Drawing.Size(5, 612);
            this.pictureBox7.TabIndex = 28;
            this.pictureBox7.TabStop = false;
            // 
            // pictureBox5
            // 
            this.pictureBox5.BackColor = System.Drawing.Color.DarkOrange;
            this.pictureBox5.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.pictureBox5.Location = new System.Drawing.Point(5, 607);
            this.pictureBox5.Name = "pictureBox5";
            this.pictureBox5.Size = new System.Drawing.Size(689, 5);
            this.pictureBox5.TabIndex = 27;
            this.pictureBox5.TabStop = false;
            // 
            // pictureBox6
            // 
            this.pictureBox6.BackColor = System.Drawing.Color.DarkOrange;
            this.pictureBox6.Dock = System.Windows.Forms.DockStyle.Right;
            this.pictureBox6.Location = new System.Drawing.Point(694, 0);
            this.pictureBox6.Name = "pictureBox6";
            this.pictureBox6.Size = new System.Drawing.Size(5, 612);
            this.pictureBox6.TabIndex = 29;
            this.pictureBox6.TabStop = false;
            // 
            // CH_ChapDate
            // 
            this.CH_ChapDate.AutoSize = true;
            this.CH_ChapDate.BackColor = System.Drawing.Color.White;
            this.CH_ChapDate.Checked = true;
            this.CH_ChapDate.CheckState = System.Windows.Forms.CheckState.Checked;
            this.CH_ChapDate.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.CH_ChapDate.Location = new System.Drawing.Point(355, 62);
            this.CH_ChapDate.Name = "CH_ChapDate";
            this.CH_ChapDate.Size = new System.Drawing.Size(81, 20);
            this.CH_ChapDate.TabIndex = 30;
            this.CH_ChapDate.Text = "چاپ تاریخ";
            this.CH_ChapDate.UseVisualStyleBackColor = false;
            this.CH_ChapDate.CheckedChanged += new System.EventHandler(this.CH_ChapDate_CheckedChanged);
            // 
            // LBL_Edit
            // 
            this.LBL_Edit.AutoSize = true;
            this.LBL_Edit.BackColor = System.Drawing.Color.Transparent;
            this.LBL_Edit.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.LBL_Edit.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline;
            this.LBL_Edit.Location = new System.Drawing.Point(44, 572);
            this.LBL_Edit.Name = "LBL_Edit";
            this.LBL_Edit.Size = new System.Drawing.Size(75, 16);
            this.LBL_Edit.TabIndex = 48;
            this.LBL_Edit.TabStop = true;
            this.LBL_Edit.Text = "ویرایش قالب";
            this.LBL_Edit.LinkClicked += new System.Windows.Forms.LinkLabelLinkClickedEventHandler(this.LBL_Edit_LinkClicked);
            // 
            // TXT_Description
            // 
            this.TXT_Description.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.TXT_Description.Location = new System.Drawing.Point(29, 125);
            this.TXT_Description.Name = "TXT_Description";
            this.TXT_Description.Size = new System.Drawing.Size(578, 23);
            this.TXT_Description.TabIndex = 50;
            this.TXT_Description.TextChanged += new System.EventHandler(this.TXT_Description_TextChanged);
            // 
            // label5
            // 
            this.label5.AutoSize = true;
            this.label5.BackColor = System.Drawing.Color.Transparent;
            this.label5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.label5.Location = new System.Drawing.Point(614, 128);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(66, 16);
            this.label5.TabIndex = 49;
            this.label5.Text = "توضیحات :";
            // 
            // CH_RemoveHavale
            // 
            this.CH_RemoveHavale.AutoSize = true;
            this.CH_RemoveHavale.BackColor = System.Drawing.Color.Transparent;
            this.CH_RemoveHavale.Checked = true;
            this.CH_RemoveHavale.CheckState = System.Windows.Forms.CheckState.Checked;
            this.CH_RemoveHavale.Location = new System.Drawing.Point(515, 535);
            this.CH_RemoveHavale.Name = "CH_RemoveHavale";
            this.CH_RemoveHavale.Size = new System.Drawing.Size(156, 17);
            this.CH_RemoveHavale.TabIndex = 51;
            this.CH_RemoveHavale.Text = "خط خوردگی عبارت حواله کرد";
            this.CH_RemoveHavale.UseVisualStyleBackColor = false;
            this.CH_RemoveHavale.CheckedChanged += new System.EventHandler(this.CH_RemoveHavale_CheckedChanged);
            // 
            // CH_RemovePeopleID
            // 
            this.CH_RemovePeopleID.AutoSize = true;
            this.CH_RemovePeopleID.BackColor = System.Drawing.Color.Transparent;
            this.CH_RemovePeopleID.Location = new System.Drawing.Point(482, 558);
            this.CH_RemovePeopleID.Name = "CH_RemovePeopleID";
            this.CH_RemovePeopleID.Size = new System.Drawing.Size(189, 17);
            this.CH_RemovePeopleID.TabIndex = 52;
            this.CH_RemovePeopleID.Text = "خط خوردگی فضای شناسه اشخاص";
            this.CH_RemovePeopleID.UseVisualStyleBackColor = false;
            this.CH_RemovePeopleID.CheckedChanged += new System.EventHandler(this.CH_RemovePeopleID_CheckedChanged);
            // 
            // BTN_PrintResid
            // 
            this.BTN_PrintResid.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("BTN_PrintResid.BackgroundImage")));
            this.BTN_PrintResid.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.BTN_PrintResid.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.BTN_PrintResid.ForeColor = System.Drawing.Color.White;
            this.BTN_PrintResid.Location = new System.Drawing.Point(164, 535);
            this.BTN_PrintResid.Name = "BTN_PrintResid";
            this.BTN_PrintResid.Size = new System.Drawing.Size(118, 30);
            this.BTN_PrintResid.TabIndex = 53;
            this.BTN_PrintResid.Text = "چاپ رسید";
            this.BTN_PrintResid.UseVisualStyleBackColor = true;
            this.BTN_PrintResid.Click += new System.EventHandler(this.BTN_PrintResid_Click);
            // 
            // Ch_LatinNumber
            // 
            this.Ch_LatinNumber.AutoSize = true;
            this.Ch_LatinNumber.BackColor = System.Drawing.Color.Transparent;
            this.Ch_LatinNumber.Checked = true;
            this.Ch_LatinNumber.CheckState = System.Windows.Forms.CheckState.Checked;
            this.Ch_LatinNumber.Location = new System.Drawing.Point(27, 65);
            this.Ch_LatinNumber.Name = "Ch_LatinNumber";
            this.Ch_LatinNumber.Size = new System.Drawing.Size(86, 17);
            this.Ch_LatinNumber.TabIndex = 54;
            this.Ch_LatinNumber.Text = "چاپ عدد دوم";
            this.Ch_LatinNumber.UseVisualStyleBackColor = false;
            this.Ch_LatinNumber.CheckedChanged += new System.EventHandler(this.Ch_LatinNumber_CheckedChanged);
            // 
            // label6
            // 
            this.label6.AutoSize = true;
            this.label6.BackColor = System.Drawing.Color.Transparent;
            this.label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.label6.Location = new System.Drawing.Point(605, 161);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(79, 16);
            this.label6.TabIndex = 56;
            this.label6.Text = "شماره چک :";
            // 
            // TXT_chequeNo
            // 
            this.TXT_chequeNo.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.TXT_chequeNo.Location = new System.Drawing.Point(468, 158);
            this.TXT_chequeNo.Name = "TXT_chequeNo";
            this.TXT_chequeNo.Size = new System.Drawing.Size(139, 23);
            this.TXT_chequeNo.TabIndex = 57;
            // 
            // LBL_Resid
            // 
            this.LBL_Resid.AutoSize = true;
            this.LBL_Resid.BackColor = System.Drawing.Color.Transparent;
            this.LBL_Resid.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.LBL_Resid.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline;
            this.LBL_Resid.Location = new System.Drawing.Point(180, 572);
            this.LBL_Resid.Name = "LBL_Resid";
            this.LBL_Resid.Size = new System.Drawing.Size(75, 16);
            this.LBL_Resid.TabIndex = 58;
            this.LBL_Resid.TabStop = true;
            this.LBL_Resid.Text = "ویرایش قالب";
            this.LBL_Resid.LinkClicked += new System.Windows.Forms.LinkLabelLinkClickedEventHandler(this.LBL_Resid_LinkClicked);
            // 
            // CH_Slash
            // 
            this.CH_Slash.AutoSize = true;
            this.CH_Slash.BackColor = System.Drawing.Color.Transparent;
            this.CH_Slash.Checked = true;
            this.CH_Slash.CheckState = System.Windows.Forms.CheckState.Checked;
            this.CH_Slash.Location = new System.Drawing.Point(532, 581);
            this.CH_Slash.Name = "CH_Slash";
            this.CH_Slash.Size = new System.Drawing.Size(139, 17);
            this.CH_Slash.TabIndex = 59;
            this.CH_Slash.Text = "بستن انتهای اعداد به \"/\"";
            this.CH_Slash.UseVisualStyleBackColor = false;
            this.CH_Slash.CheckedChanged += new System.EventHandler(this.CH_Slash_CheckedChanged);
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("$this.BackgroundImage")));
            this.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            this.ClientSize = new System.Drawing.Size(699, 612);
            this.Controls.Add(this.CH_Slash);
            this.Controls.Add(this.LBL_Resid);
            this.Controls.Add(this.TXT_chequeNo);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.Ch_LatinNumber);
            this.Controls.Add(this.BTN_PrintResid);
            this.Controls.Add(this.CH_RemovePeopleID);
            this.Controls.Add(this.CH_RemoveHavale);
            this.Controls.Add(this.TXT_Description);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.LBL_Edit);
            this.Controls.Add(this.CH_ChapDate);
            this.Controls.Add(this.pictureBox5);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.button1);
            this.Controls.Add(this.TXT_Amount);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.TXT_Vajh);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.NUD_Year);
            this.Controls.Add(this.NUD_Month);
            this.Controls.Add(this.NUD_Day);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.PNL_Header);
            this.Controls.Add(this.pictureBox6);
            this.Controls.Add(this.pictureBox7);
            this.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "Form1";
            this.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Form1";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.PNL_Header.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Exit)).EndInit();
            this.panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Backup)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Active)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Settings)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.PIC_Contact)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NUD_Day)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NUD_Month)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.NUD_Year)).EndInit();
            this.panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox7)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox5)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox6)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        private System.Windows.Forms.Panel PNL_Header;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.NumericUpDown NUD_Day;
        private System.Windows.Forms.NumericUpDown NUD_Month;
        private System.Windows.Forms.NumericUpDown NUD_Year;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.TextBox TXT_Vajh;
        private System.Windows.Forms.TextBox TXT_Amount;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Button button1;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Label ld5;
        private System.Windows.Forms.Label ld6;
        private System.Windows.Forms.Label ld7;
        private System.Windows.Forms.Label ld8;
        private System.Windows.Forms.Label ld1;
        private System.Windows.Forms.Label ld2;
        private System.Windows.Forms.Label ld3;
        private System.Windows.Forms.Label ld4;
        private System.Windows.Forms.Label la1;
        private System.Windows.Forms.Label la2;
        private System.Windows.Forms.Label la3;
        private System.Windows.Forms.Label la4;
        private System.Windows.Forms.Label la5;
        private System.Windows.Forms.Label la6;
        private System.Windows.Forms.Label la7;
        private System.Windows.Forms.Label la8;
        private System.Windows.Forms.Label la9;
        private System.Windows.Forms.Label la10;
        private System.Windows.Forms.Label la11;
        private System.Windows.Forms.Label la12;
        private System.Windows.Forms.Label la13;
        private System.Windows.Forms.Label la14;
        private System.Windows.Forms.Label la15;
        private System.Windows.Forms.Label LBL_StringDate;
        private System.Windows.Forms.Label LBL_Vajh;
        private System.Windows.Forms.Label LBL_StringAmount;
        private System.Windows.Forms.PictureBox PIC_Settings;
        private System.Windows.Forms.PictureBox PIC_Contact;
        private System.Windows.Forms.PictureBox PIC_Exit;
        private System.Windows.Forms.PictureBox PIC_Active;
        private System.Windows.Forms.Panel panel2;
        private System.Windows.Forms.ToolTip toolTip1;
        private System.Windows.Forms.PictureBox pictureBox7;
        private System.Windows.Forms.PictureBox pictureBox5;
        private System.Windows.Forms.PictureBox pictureBox6;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label LBL_Latin;
        private System.Windows.Forms.Label LBL_Version;
        private System.Windows.Forms.CheckBox CH_ChapDate;
        private System.Windows.Forms.PictureBox PIC_Backup;
        private System.Windows.Forms.LinkLabel LBL_Edit;
        private System.Windows.Forms.Label LBL_Description;
        private System.Windows.Forms.TextBox TXT_Description;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label LBL_RemoveHavale;
        private System.Windows.Forms.Label LBL_RemovePeopleID;
        private System.Windows.Forms.CheckBox CH_RemoveHavale;
        private System.Windows.Forms.CheckBox CH_RemovePeopleID;
        private System.Windows.Forms.Button BTN_PrintResid;
        private System.Windows.Forms.Label PIC_Report;
        private System.Windows.Forms.ImageList imageList1;
        private System.Windows.Forms.CheckBox Ch_LatinNumber;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.TextBox TXT_chequeNo;
        private System.Windows.Forms.LinkLabel LBL_Resid;
        private System.Windows.Forms.CheckBox CH_Slash;
        private System.Windows.Forms.Label LBL_Slash;
    }
}
