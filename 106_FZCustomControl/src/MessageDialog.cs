/*
 * Stands in for the system message box. The message fills the top of a form, and the buttons sit
 * in a bottom row, each captioned by GetControlText under the name of its DialogResult. Every
 * public Show overload ends in ShowMessage. ShowMessage builds the dialog, can add a "same for the
 * rest" check box, shows it modally through ControlBase._ShowDialog, and disposes it. The result
 * is the DialogResult of the button that closed the dialog. When the check box is offered, the
 * caller's sameProc gets its final state.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// メッセージダイアログ: a message box with the buttons asked for, its button texts from this
	/// library's text table.
	/// </summary>
	public class MessageDialog : Form
	{
		private Label lblMessage;
		private FlowLayoutPanel panelButtons;
		private CheckBox chkSameProc;

		public MessageDialog(string text, string caption, MessageBoxButtons buttons)
		{
			this.lblMessage = new Label();
			this.panelButtons = new FlowLayoutPanel();
			this.SuspendLayout();
			this.lblMessage.Text = text ?? "";
			this.lblMessage.AutoSize = false;
			this.lblMessage.Dock = DockStyle.Fill;
			this.lblMessage.Padding = new Padding(12);
			this.lblMessage.TextAlign = ContentAlignment.MiddleLeft;
			this.lblMessage.Name = "lblMessage";
			this.panelButtons.Dock = DockStyle.Bottom;
			this.panelButtons.FlowDirection = FlowDirection.RightToLeft;
			this.panelButtons.Height = 44;
			this.panelButtons.Name = "panelButtons";
			// ButtonsOf lists results left to right, but the panel flows right to left, so the
			// loop adds them last to first. For YesNoCancel, Cancel is added first and lands at
			// the right edge, and Yes ends up leftmost.
			DialogResult[] results = ButtonsOf(buttons);
			for (int i = results.Length - 1; i >= 0; i--)
			{
				Button b = new Button();
				b.Size = new Size(80, 32);
				b.DialogResult = results[i];
				b.Text = ControlBase.GetControlText(results[i].ToString(), results[i].ToString());
				b.Name = "btn" + results[i].ToString();
				this.panelButtons.Controls.Add(b);
				// Enter presses the leftmost button, which is the first result: OK, Yes, Retry or
				// Abort.
				if (i == 0)
					this.AcceptButton = b;
				// Escape presses Cancel where there is one, and a lone OK button also answers
				// Escape. YesNo and AbortRetryIgnore get no CancelButton at all.
				if (results[i] == DialogResult.Cancel || results.Length == 1)
					this.CancelButton = b;
			}
			this.Controls.Add(this.lblMessage);
			this.Controls.Add(this.panelButtons);
			this.Text = caption ?? "";
			this.ClientSize = new Size(360, 140);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}

		/// <summary>The results of the buttons, in the order they stand (left to right).</summary>
		internal static DialogResult[] ButtonsOf(MessageBoxButtons buttons)
		{
			switch (buttons)
			{
				case MessageBoxButtons.OKCancel: return new DialogResult[] { DialogResult.OK, DialogResult.Cancel };
				case MessageBoxButtons.YesNo: return new DialogResult[] { DialogResult.Yes, DialogResult.No };
				case MessageBoxButtons.YesNoCancel: return new DialogResult[] { DialogResult.Yes, DialogResult.No, DialogResult.Cancel };
				case MessageBoxButtons.RetryCancel: return new DialogResult[] { DialogResult.Retry, DialogResult.Cancel };
				case MessageBoxButtons.AbortRetryIgnore: return new DialogResult[] { DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore };
				// Any other MessageBoxButtons value, OK included, gives a single OK button.
				default: return new DialogResult[] { DialogResult.OK };
			}
		}

		public static DialogResult Show(string text)
		{
			return Show(null, text, "", MessageBoxButtons.OK);
		}

		public static DialogResult Show(string text, string caption)
		{
			return Show(null, text, caption, MessageBoxButtons.OK);
		}

		public static DialogResult Show(string text, string caption, MessageBoxButtons buttons)
		{
			return Show(null, text, caption, buttons);
		}

		public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon)
		{
			return Show(null, text, caption, buttons);
		}

		public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons)
		{
			return Show(owner, text, caption, buttons, false);
		}

		public static DialogResult Show(IWin32Window owner, string text, bool topMost)
		{
			return Show(owner, text, "", MessageBoxButtons.OK, topMost);
		}

		/// <summary>topMost keeps the dialog above every other window.</summary>
		public static DialogResult Show(IWin32Window owner, string text, string caption, bool topMost)
		{
			return Show(owner, text, caption, MessageBoxButtons.OK, topMost);
		}

		public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, bool topMost)
		{
			bool sameProc = false;
			// sameProc is only a local here, since no check box is offered and ShowMessage then
			// leaves it untouched.
			return ShowMessage(owner, text, caption, buttons, topMost, false, ref sameProc);
		}

		/// <summary>
		/// Also offers a check box "the same for the rest"; sameProc tells whether it was checked.
		/// </summary>
		public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, ref bool sameProc)
		{
			return ShowMessage(null, text, caption, buttons, false, true, ref sameProc);
		}

		private static DialogResult ShowMessage(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, bool topMost, bool offerSameProc, ref bool sameProc)
		{
			using (MessageDialog dlg = new MessageDialog(text, caption, buttons))
			{
				// An owner that is some other IWin32Window than a Form becomes null here, so
				// _ShowDialog gets no parent.
				Form parent = owner as Form;
				if (offerSameProc)
				{
					dlg.chkSameProc = new CheckBox();
					dlg.chkSameProc.Text = ControlBase.GetControlText("SameProc", "Do the same for the rest");
					dlg.chkSameProc.Checked = sameProc;
					dlg.chkSameProc.AutoSize = true;
					dlg.chkSameProc.Margin = new Padding(8, 10, 8, 0);
					dlg.chkSameProc.Name = "chkSameProc";
					// The check box is added after the buttons, so with the right-to-left flow it
					// stands to the left of them.
					dlg.panelButtons.Controls.Add(dlg.chkSameProc);
				}
				// The dialog is topmost when the caller asks for it or when the owning form is
				// itself topmost.
				DialogResult result = ControlBase._ShowDialog(dlg, parent, topMost || (parent != null && parent.TopMost));
				if (offerSameProc)
					sameProc = dlg.chkSameProc.Checked;
				return result;
			}
		}
	}
}
