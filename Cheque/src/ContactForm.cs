/*
 * Shows a fixed contact dialog whose close button, also its cancel button, only closes it.
 */
using System;
using System.Windows.Forms;

namespace Cheque
{
    public partial class ContactForm : Form
    {
        public ContactForm()
        {
            InitializeComponent();
        }

        private void BTN_Close_Click(object sender, EventArgs e)
        {
            Close();
        }
    }
}
