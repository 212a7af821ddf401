using System;
using Microsoft.VisualBasic;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace StageData_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {
        public NormalForm()
        {
            this.Load += new EventHandler(NormalForm_Load);
            UX_Backup = 0.0;
            UY_Backup = 0.0;
            VX_Backup = 0.0;
            VY_Backup = 0.0;
            WX_Backup = 0.0;
            WY_Backup = 0.0;
            RX_Backup = 0.0;
            RY_Backup = 0.0;
            CenterX_Backup = 0.0;
            CenterY_Backup = 0.0;
            R1_Backup = 0.0;
            R2_Backup = 0.0;
            R3_Backup = 0.0;
            R4_Backup = 0.0;
            TH1_Backup = 0.0;
            TH2_Backup = 0.0;
            TH3_Backup = 0.0;
            TH4_Backup = 0.0;
            sameFlag = 0;
            return_Flag = 0;
            InitializeComponent();
        }

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
