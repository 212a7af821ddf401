using System;
using System.Windows.Forms;

namespace SensitiveSearch_UI
{
    public partial class NormalForm
    {
        // The display kinds of the image window (subNo): the common image, plus the output result.
        private const int SUBNO_COMMON = 10000;
        private const int SUBNO_COMMON_OUTPUT_RESULT = 1000;
        private const int SUBNO_COMMON_OUTPUT_CORR = 1;
        private const int SUBNO_COMMON_OUTPUT_DEV = 2;
        private const int SUBNO_COMMON_OUTPUT_REGIONNO = 3;

        private System.ComponentModel.IContainer components = null;
        internal FZ_CustomControl.SetupImageWindow imgMain;
        internal FZ_CustomControl.RadioButtonEx rdoCorrelation;
        internal FZ_CustomControl.RadioButtonEx rdoDeviation;
        internal FZ_CustomControl.RadioButtonEx rdoAreaNum;
        internal Button btnOK;
        internal Button btnCancel;

        public NormalForm()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.imgMain = new FZ_CustomControl.SetupImageWindow();
            this.rdoCorrelation = new FZ_CustomControl.RadioButtonEx();
            this.rdoDeviation = new FZ_CustomControl.RadioButtonEx();
            this.rdoAreaNum = new FZ_CustomControl.RadioButtonEx();
            this.btnOK = new Button();
            this.btnCancel = new Button();
            this.SuspendLayout();
            this.imgMain.Name = "imgMain";
            this.imgMain.Location = new System.Drawing.Point(12, 12);
            this.imgMain.Size = new System.Drawing.Size(320, 240);
            this.rdoCorrelation.Name = "rdoCorrelation";
            this.rdoCorrelation.Location = new System.Drawing.Point(344, 12);
            this.rdoCorrelation.Size = new System.Drawing.Size(160, 24);
            this.rdoCorrelation.CheckedChanged += new EventHandler(this.rdoPosition_CheckedChanged);
            this.rdoDeviation.Name = "rdoDeviation";
            this.rdoDeviation.Location = new System.Drawing.Point(344, 42);
            this.rdoDeviation.Size = new System.Drawing.Size(160, 24);
            this.rdoDeviation.CheckedChanged += new EventHandler(this.rdoPosition_CheckedChanged);
            this.rdoAreaNum.Name = "rdoAreaNum";
            this.rdoAreaNum.Location = new System.Drawing.Point(344, 72);
            this.rdoAreaNum.Size = new System.Drawing.Size(160, 24);
            this.rdoAreaNum.CheckedChanged += new EventHandler(this.rdoPosition_CheckedChanged);
            this.btnOK.Name = "btnOK";
            this.btnOK.Location = new System.Drawing.Point(344, 222);
            this.btnOK.Size = new System.Drawing.Size(80, 30);
            this.btnOK.Click += new EventHandler(this.btnOK_Click);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Location = new System.Drawing.Point(430, 222);
            this.btnCancel.Size = new System.Drawing.Size(80, 30);
            this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
            this.ClientSize = new System.Drawing.Size(520, 264);
            this.Controls.Add(this.imgMain);
            this.Controls.Add(this.rdoCorrelation);
            this.Controls.Add(this.rdoDeviation);
            this.Controls.Add(this.rdoAreaNum);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnCancel);
            this.Name = "NormalForm";
            this.Text = "Sensitive Search";
            this.Load += new EventHandler(this.NormalForm_Load);
            this.ResumeLayout(false);
        }

        private void NormalForm_Load(object sender, EventArgs e)
        {
            this.imgMain.unitNo = this.unitNo;
            this.rdoCorrelation.Text = GetText("Correlation");
            this.rdoDeviation.Text = GetText("Deviation");
            this.rdoAreaNum.Text = GetText("AreaNum");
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
