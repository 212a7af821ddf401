/*
 * Settings window for the stage data unit. On load, the OK and Cancel captions come from GetText.
 * Each button sets the matching DialogResult before closing, which ends the Application.Run call
 * in Program.
 */
using System;
using System.Windows.Forms;

namespace StageData_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {
        // The stage values backed up when the window opens (axes U, V, W, R, centre, radii, angles).
        private double UX_Backup, UY_Backup, VX_Backup, VY_Backup, WX_Backup, WY_Backup, RX_Backup, RY_Backup;
        private double CenterX_Backup, CenterY_Backup, R1_Backup, R2_Backup, R3_Backup, R4_Backup;
        private double TH1_Backup, TH2_Backup, TH3_Backup, TH4_Backup;
        private int sameFlag;
        private int return_Flag;

        private void NormalForm_Load(object sender, EventArgs e)
        {
            this.btnOK.Text = GetText("OK");
            this.btnCancel.Text = GetText("Cancel");
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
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
