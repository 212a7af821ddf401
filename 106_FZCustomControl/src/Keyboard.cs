/*
 * Keyboard is a small modal text-entry dialog. Its buttons carry their DialogResult, so OK or
 * Cancel closes it with that result, and TextString holds the text entered. ScreenKeyboard keeps a
 * prepared flag and, on Close, shuts every open Keyboard form it finds among the application's
 * open forms.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// キーボード: the dialog in which a text is entered (TextString); OK keeps it.
	/// </summary>
	public class Keyboard : Form
	{
		private TextBox txtInput;
		private Button btnOK;
		private Button btnCancel;

		public Keyboard()
		{
			this.txtInput = new TextBox();
			this.btnOK = new Button();
			this.btnCancel = new Button();
			this.SuspendLayout();
			this.txtInput.Location = new Point(8, 8);
			this.txtInput.Size = new Size(344, 60);
			this.txtInput.Name = "txtInput";
			this.btnOK.Location = new Point(184, 76);
			this.btnOK.Size = new Size(80, 30);
			this.btnOK.Name = "btnOK";
			// A button's DialogResult closes a modally shown form with that result, so neither
			// button needs a handler.
			this.btnOK.DialogResult = DialogResult.OK;
			this.btnOK.Text = ControlBase.GetControlText("OK", "OK");
			this.btnCancel.Location = new Point(272, 76);
			this.btnCancel.Size = new Size(80, 30);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.DialogResult = DialogResult.Cancel;
			this.btnCancel.Text = ControlBase.GetControlText("Cancel", "Cancel");
			this.AcceptButton = this.btnOK;
			this.CancelButton = this.btnCancel;
			this.ClientSize = new Size(360, 114);
			this.Controls.AddRange(new Control[] { txtInput, btnOK, btnCancel });
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}

		public string TextString { get { return txtInput.Text; } set { txtInput.Text = value ?? ""; } }
		/// <summary>
		/// Zero or a negative value becomes 32767, the TextBox default.
		/// </summary>
		public int MaxLength { get { return txtInput.MaxLength; } set { txtInput.MaxLength = value > 0 ? value : 32767; } }
		public char PasswordChar { get { return txtInput.PasswordChar; } set { txtInput.PasswordChar = value; } }

		public bool MultiLine
		{
			get { return txtInput.Multiline; }
			set
			{
				txtInput.Multiline = value;
				// In multiline mode Enter must insert a line break, so the accept button is
				// removed there; in single-line mode Enter confirms again.
				txtInput.AcceptsReturn = value;
				txtInput.Height = value ? 60 : 20;
				this.AcceptButton = value ? null : this.btnOK;
			}
		}
	}

	/// <summary>
	/// The screen keyboard of the program: Prepare makes it ready once the program runs, Close
	/// closes the keyboards still open when it ends.
	/// </summary>
	public static class ScreenKeyboard
	{
		/// <summary>
		/// The flag is only set and cleared here; volatile keeps reads from other threads current.
		/// </summary>
		private static volatile bool prepared;

		public static void Prepare()
		{
			prepared = true;
		}

		public static void Close()
		{
			// The Keyboard forms are copied first because closing a form removes it from
			// Application.OpenForms while the loop would still be walking it.
			System.Collections.Generic.List<Form> open = new System.Collections.Generic.List<Form>();
			foreach (Form form in Application.OpenForms)
				if (form is Keyboard)
					open.Add(form);
			foreach (Form form in open)
				form.Close();
			prepared = false;
		}
	}
}
