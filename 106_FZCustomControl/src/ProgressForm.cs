using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// A small modeless window showing the progress of a long run, with a Cancel button: the caller
	/// shows it, calls UpdateProgress between its steps and stops once Canceled is set.
	/// </summary>
	public partial class ProgressForm : Form
	{
		private Label lblMessage;
		private ProgressBar prgProgress;
		private Button btnCancel;
		private bool canceled;

		public ProgressForm()
		{
			this.lblMessage = new Label();
			this.prgProgress = new ProgressBar();
			this.btnCancel = new Button();
			this.lblMessage.Location = new Point(12, 12);
			this.lblMessage.Size = new Size(360, 40);
			this.lblMessage.Name = "lblMessage";
			this.prgProgress.Location = new Point(12, 60);
			this.prgProgress.Size = new Size(360, 20);
			this.prgProgress.Name = "prgProgress";
			this.btnCancel.Location = new Point(292, 92);
			this.btnCancel.Size = new Size(80, 28);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Text = "Cancel";
			this.btnCancel.Click += delegate { canceled = true; };
			this.ClientSize = new Size(384, 132);
			this.Controls.AddRange(new Control[] { this.lblMessage, this.prgProgress, this.btnCancel });
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.ControlBox = false;
			this.StartPosition = FormStartPosition.CenterScreen;
			this.TopMost = true;
		}

		public string Title { get { return this.Text; } set { this.Text = value; } }
		public string Message { get { return lblMessage.Text; } set { lblMessage.Text = value; } }
		public string CancelText { get { return btnCancel.Text; } set { btnCancel.Text = value; } }

		/// <summary>True once Cancel was pressed.</summary>
		public bool Canceled { get { return canceled; } }

		/// <summary>Shows how far the run is, in percent (0 to 100).</summary>
		public void UpdateProgress(int percent)
		{
			prgProgress.Value = Math.Max(0, Math.Min(100, percent));
			this.Update();
		}
	}
}
