/*
 * Copies the print settings in setting_tb into this dialog's controls and writes them back when
 * saved. SettingForm_Load runs on the form's Load event and BTN_Save_Click runs on Save. Both use
 * Program.Connection, which must already be open.
 */
using System;
using System.Data.SQLite;
using System.Windows.Forms;

namespace Cheque
{
    public partial class SettingForm : Form
    {
        public SettingForm()
        {
            InitializeComponent();
        }

        private void SettingForm_Load(object sender, EventArgs e)
        {
            // The one row of setting_tb that Form1's GetStyle and GetStyleNumber read.
            SQLiteCommand cmd = new SQLiteCommand("select * from setting_tb", Program.Connection);
            SQLiteDataReader dr = cmd.ExecuteReader();
            // If setting_tb holds more than one row, each row overwrites the controls, so the last
            // one read wins.
            while (dr.Read())
            {
                // A stored index must be -1 or within the five font items, or the assignment
                // throws.
                CMB_Font.SelectedIndex = int.Parse(dr["cFont"].ToString());
                // The designer limits this control to -5 to 20, so a stored size outside that
                // range throws here.
                NUD_Size.Value = int.Parse(dr["cSize"].ToString());
                // bool.Parse accepts the "True"/"False" text that BTN_Save_Click writes.
                CH_Bold.Checked = bool.Parse(dr["cbold"].ToString());
                CMB_Template.SelectedIndex = int.Parse(dr["cTemplate"].ToString());
                CH_Slash.Checked = bool.Parse(dr["cslash"].ToString());
                CMB_FontNumber.SelectedIndex = int.Parse(dr["cFontNumber"].ToString());
                NUD_SizeNumber.Value = int.Parse(dr["cSizeNumber"].ToString());
                CH_BoldNumber.Checked = bool.Parse(dr["cboldNumber"].ToString());
                TXT_CharSupport.Text = dr["charSupport"].ToString();
                CH_PrintLatin.Checked = bool.Parse(dr["PrintLatin"].ToString());
            }
            dr.Close();
        }

        private void BTN_Save_Click(object sender, EventArgs e)
        {
            // With no where clause, every row of setting_tb gets these values.
            SQLiteCommand cmd = new SQLiteCommand("update setting_tb set cFont = @cFont, cSize = @cSize, cbold = @cbold, cTemplate = @cTemplate, cslash = @cslash, " +
                "cFontNumber = @cFontNumber, cSizeNumber = @cSizeNumber, cboldNumber = @cboldNumber, charSupport = @charSupport, PrintLatin = @PrintLatin", Program.Connection);
            cmd.Parameters.AddWithValue("cFont", CMB_Font.SelectedIndex);
            cmd.Parameters.AddWithValue("cSize", (int)NUD_Size.Value);
            // Checked.ToString() stores "True" or "False", the form that Load parses back.
            cmd.Parameters.AddWithValue("cbold", CH_Bold.Checked.ToString());
            cmd.Parameters.AddWithValue("cTemplate", CMB_Template.SelectedIndex);
            cmd.Parameters.AddWithValue("cslash", CH_Slash.Checked.ToString());
            cmd.Parameters.AddWithValue("cFontNumber", CMB_FontNumber.SelectedIndex);
            cmd.Parameters.AddWithValue("cSizeNumber", (int)NUD_SizeNumber.Value);
            cmd.Parameters.AddWithValue("cboldNumber", CH_BoldNumber.Checked.ToString());
            cmd.Parameters.AddWithValue("charSupport", TXT_CharSupport.Text);
            cmd.Parameters.AddWithValue("PrintLatin", CH_PrintLatin.Checked.ToString());
            cmd.ExecuteNonQuery();
            // Setting DialogResult closes the dialog when it is shown modally.
            DialogResult = DialogResult.OK;
        }

        private void BTN_Cancel_Click(object sender, EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
        }
    }
}
