/*
 * A fixed-size dialog holding an expression text box and a grid of key buttons. Each key splices
 * its label into the text at the caret, replacing any selected text. OK copies the text to
 * OwnerControl and then closes with DialogResult.OK.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 計算式入力ダイアログ: edits the expression of a CalculationBox; OK hands the text to the
	/// box (OwnerControl), which checks and stores it.
	/// </summary>
	public class CalcDialog : Form
	{
		private TextBox textCalculate;
		private FlowLayoutPanel panelKeys;
		private Button btnOK;
		private Button btnCancel;

		/// <summary>The box whose expression is edited.</summary>
		public CalculationBox OwnerControl;

		public CalcDialog()
		{
			InitializeComponent();
			btnOK.Text = ControlBase.GetControlText("OK", "OK");
			btnCancel.Text = ControlBase.GetControlText("Cancel", "Cancel");
		}

		public int MaxLength
		{
			get { return textCalculate.MaxLength; }
			set { textCalculate.MaxLength = value; }
		}

		public string CalculateStr
		{
			get { return textCalculate.Text; }
			set { textCalculate.Text = value; }
		}

		/******************/
		/*  キー入力      */
		/******************/
		private void key_Click(object sender, EventArgs e)
		{
			string key = ((Button)sender).Text;
			int start = textCalculate.SelectionStart;
			// The selection is removed before the insert, so a key replaces selected text; with
			// "1+2", the "+" selected and key "*", the text becomes "1*2" and the caret lands
			// after the "*".
			string text = textCalculate.Text.Remove(start, textCalculate.SelectionLength).Insert(start, key);
			// An insert that would go past MaxLength is dropped whole, because text set from code
			// is not limited by MaxLength the way typed text is.
			if (text.Length > textCalculate.MaxLength)
				return;
			textCalculate.Text = text;
			textCalculate.SelectionStart = start + key.Length;
			textCalculate.Focus();
		}

		private void btnOK_Click(object sender, EventArgs e)
		{
			// With no owner the text goes nowhere, but the dialog still closes with OK.
			if (OwnerControl != null)
				OwnerControl.CalculateStr = textCalculate.Text;
			this.DialogResult = DialogResult.OK;
			this.Close();
		}

		private void btnCancel_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Cancel;
			this.Close();
		}

		private void InitializeComponent()
		{
			this.textCalculate = new TextBox();
			this.panelKeys = new FlowLayoutPanel();
			this.btnOK = new Button();
			this.btnCancel = new Button();
			this.SuspendLayout();
			this.textCalculate.Location = new Point(8, 8);
			this.textCalculate.Size = new Size(336, 20);
			this.textCalculate.Name = "textCalculate";
			this.panelKeys.Location = new Point(8, 36);
			this.panelKeys.Size = new Size(336, 92);
			foreach (string key in new string[] { "7", "8", "9", "+", "-", "*", "/", "U", "4", "5", "6", "(", ")", "[", "]", ",", "1", "2", "3", "0", ".", "=", "<", ">" })
			{
				Button b = new Button();
				b.Text = key;
				b.Size = new Size(36, 28);
				b.Margin = new Padding(1);
				b.Click += new EventHandler(this.key_Click);
				this.panelKeys.Controls.Add(b);
			}
			this.btnOK.Location = new Point(176, 136);
			this.btnOK.Size = new Size(80, 30);
			this.btnOK.Name = "btnOK";
			this.btnOK.Click += new EventHandler(this.btnOK_Click);
			this.btnCancel.Location = new Point(264, 136);
			this.btnCancel.Size = new Size(80, 30);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
			this.AcceptButton = this.btnOK;
			this.CancelButton = this.btnCancel;
			this.ClientSize = new Size(352, 174);
			this.Controls.Add(this.textCalculate);
			this.Controls.Add(this.panelKeys);
			this.Controls.Add(this.btnOK);
			this.Controls.Add(this.btnCancel);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
			this.Text = "CalcDialog";
			this.ResumeLayout(false);
		}
	}
}
