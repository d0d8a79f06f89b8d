/*
 * Fills a read-only grid with every ChequeList row under Persian column captions, and lets the
 * user set the current row's state to passed, after which the grid is reloaded.
 */
using System;
using System.Data;
using System.Data.SQLite;
using System.Windows.Forms;

namespace Cheque
{
    public partial class ChequeReport : Form
    {
        public ChequeReport()
        {
            InitializeComponent();
        }

        private void ChequeReport_Load(object sender, EventArgs e)
        {
            LoadCheques();
        }

        // The printed cheques, soonest due first (sarresid is stored as zero-padded yyyy/MM/dd).
        private void LoadCheques()
        {
            SQLiteDataAdapter da = new SQLiteDataAdapter("select id, regdate as 'تاریخ ثبت', mablagh as 'مبلغ', sarresid as 'سررسید', havale as 'در وجه', state as 'وضعیت' from ChequeList order by sarresid", Program.Connection);
            DataTable dt = new DataTable();
            da.Fill(dt);
            DGV_Cheques.DataSource = dt;
            // The id column stays in the table though hidden, so BTN_Passed_Click can still read
            // it from the current row.
            DGV_Cheques.Columns["id"].Visible = false;
        }

        // Marks the selected cheque as passed; Form1's due-cheques count leaves it out from then on.
        private void BTN_Passed_Click(object sender, EventArgs e)
        {
            // CurrentRow is null when the grid has no rows, so there is nothing to mark.
            if (DGV_Cheques.CurrentRow == null)
                return;
            SQLiteCommand cmd = new SQLiteCommand("update ChequeList set state = @state where id = @id", Program.Connection);
            cmd.Parameters.AddWithValue("state", "پاس شده");
            cmd.Parameters.AddWithValue("id", DGV_Cheques.CurrentRow.Cells["id"].Value.ToString());
            cmd.ExecuteNonQuery();
            // Reloading rebuilds the DataTable from the file, so the changed state shows at once.
            LoadCheques();
        }

        private void BTN_Close_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
