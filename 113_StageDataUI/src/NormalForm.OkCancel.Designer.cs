using System;
using System.Windows.Forms;

namespace StageData_UI
{
    public partial class NormalForm
    {
        private System.ComponentModel.IContainer components = null;
        internal Button btnOK;
        internal Button btnCancel;

        private void InitializeComponent()
        {
            this.btnOK = new Button();
            this.btnCancel = new Button();
            this.SuspendLayout();
            this.btnOK.Name = "btnOK";
            this.btnOK.Location = new System.Drawing.Point(120, 80);
            this.btnOK.Size = new System.Drawing.Size(80, 30);
            this.btnOK.Click += new EventHandler(this.btnOK_Click);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Location = new System.Drawing.Point(210, 80);
            this.btnCancel.Size = new System.Drawing.Size(80, 30);
            this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
            this.ClientSize = new System.Drawing.Size(300, 120);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnCancel);
            this.Name = "NormalForm";
            this.Text = "Stage Data";
            this.ResumeLayout(false);
        }
    }
}
