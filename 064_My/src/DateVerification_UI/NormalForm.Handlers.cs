/*
 * Fills the option and button captions from text data on load, and closes the window with an OK or
 * Cancel result.
 */
using System;
using System.Windows.Forms;

namespace DateVerification_UI
{
    public partial class NormalForm
    {
        private void NormalForm_Load(object sender, EventArgs e)
        {
            this.rbYear2.Text = GetText("Year2");
            this.btnOK.Text = GetText("OK");
            this.btnCancel.Text = GetText("Cancel");
        }

        // The second-year option holds no setting of its own in this window.
        private void rbYear2_CheckedChanged(object sender, EventArgs e)
        {
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            // Set before Close so that the result is already in place when the window closes.
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        private void btnCancel_Click(object sender, EventArgs e)
        {
            this.DialogResult = DialogResult.Cancel;
            this.Close();
        }
    }
}
