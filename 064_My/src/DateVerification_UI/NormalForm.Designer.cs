using System;
using System.Windows.Forms;

namespace DateVerification_UI
{
    public partial class NormalForm
    {
        private System.ComponentModel.IContainer components = null;
        private FZ_CustomControl.RadioButtonEx _rbYear2;
        private FZ_CustomControl.SoftKeyboard
            _skc00, _skc01, _skc02, _skc03, _skc04, _skc05, _skc06, _skc07, _skc08, _skc09, _skc10, _skc11,
            _skc12, _skc13, _skc14, _skc15, _skc16, _skc17, _skc18, _skc19, _skc20, _skc21, _skc22, _skc23,
            _skc24, _skc25, _skc26, _skc27, _skc28, _skc29, _skc30, _skc31, _skc32, _skc33, _skc34, _skc35,
            _skc36, _skc37, _skc38, _skc39, _skc40, _skc41, _skc42, _skc43, _skc44, _skc45, _skc46, _skc47,
            _skc48, _skc49, _skc50, _skc51, _skc52, _skc53, _skc54, _skc55, _skc56, _skc57, _skc58, _skc59,
            _skc60, _skc61, _skc62, _skc63, _skc64, _skc65, _skc66, _skc67, _skc68, _skc69, _skc70, _skc71,
            _skc72, _skc73, _skc74, _skc75, _skc76, _skc77, _skc78, _skc79, _skc80, _skc81, _skc82, _skc83,
            _skc84, _skc85, _skc86, _skc87, _skc88, _skc89, _skc90, _skc91, _skc92, _skc93, _skc94, _skc95,
            _skc96, _skc97, _skc98, _skc99;
        private FZ_CustomControl.LabelEx
            _lblc00, _lblc01, _lblc02, _lblc03, _lblc04, _lblc05, _lblc06, _lblc07;
        internal Button btnOK;
        internal Button btnCancel;

        public NormalForm()
        {
            InitializeComponent();
        }

        private void InitializeComponent()
        {
            this.rbYear2 = new FZ_CustomControl.RadioButtonEx();
            this.btnOK = new Button();
            this.btnCancel = new Button();
            this.SuspendLayout();
            this.rbYear2.Name = "rbYear2";
            this.rbYear2.Location = new System.Drawing.Point(12, 12);
            this.rbYear2.Size = new System.Drawing.Size(200, 24);
            this.btnOK.Name = "btnOK";
            this.btnOK.Location = new System.Drawing.Point(120, 80);
            this.btnOK.Size = new System.Drawing.Size(80, 30);
            this.btnOK.Click += new EventHandler(this.btnOK_Click);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Location = new System.Drawing.Point(210, 80);
            this.btnCancel.Size = new System.Drawing.Size(80, 30);
            this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
            this.ClientSize = new System.Drawing.Size(300, 120);
            this.Controls.Add(this.rbYear2);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnCancel);
            this.Name = "NormalForm";
            this.Text = "Date Verification";
            this.Load += new EventHandler(this.NormalForm_Load);
            this.ResumeLayout(false);
        }
    }
}
