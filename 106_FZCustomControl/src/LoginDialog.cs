/*
 * Builds a modal login window whose texts come from ControlBase.GetControlText, each with an
 * English fallback. Show creates the dialog, shows it through ControlBase._ShowDialog over the
 * active form, and disposes it when it returns. OK, or Enter through AcceptButton, runs TryLogin.
 * A refused login shows a message, clears the password and keeps the dialog open. An accepted one
 * closes the dialog with OK. Cancel, or Escape through CancelButton, closes it with Cancel.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// ログインダイアログ: asks for an account and its password and logs in through the platform
	/// (UserLogin). OK only after a login that the platform accepted; a refused password shows a
	/// message and the dialog stays; Cancel gives up.
	/// </summary>
	public class LoginDialog : Form
	{
		private Label lblFunction;
		private Label lblAccount;
		private TextBox txtAccount;
		private Label lblPassword;
		private TextBox txtPassword;
		private Button btnOK;
		private Button btnCancel;

		public LoginDialog(string functionName)
		{
			InitializeComponent();
			this.Text = ControlBase.GetControlText("LoginTitle", "Login");
			// A null or empty functionName leaves the line above the account blank.
			lblFunction.Text = string.IsNullOrEmpty(functionName) ? "" : ControlBase.GetControlText("LoginFunction", "Login required:") + " " + functionName;
			lblAccount.Text = ControlBase.GetControlText("LoginAccount", "Account");
			lblPassword.Text = ControlBase.GetControlText("LoginPassword", "Password");
			btnOK.Text = ControlBase.GetControlText("OK", "OK");
			btnCancel.Text = ControlBase.GetControlText("Cancel", "Cancel");
		}

		/// <summary>Asks for a login to use functionName.</summary>
		public static DialogResult Show(string functionName)
		{
			using (LoginDialog dlg = new LoginDialog(functionName))
			{
				Form owner = Form.ActiveForm;
				// The dialog is kept topmost only when the active form is itself topmost; with no
				// active form, null is passed as the owner.
				return ControlBase._ShowDialog(dlg, owner, owner != null && owner.TopMost);
			}
		}

		/// <summary>Asks for a login.</summary>
		public static new DialogResult Show()
		{
			// Passing an empty function name leaves the function line blank.
			return Show("");
		}

		/// <summary>Logs in with what was typed: true where the platform accepted the account and password.</summary>
		public bool TryLogin()
		{
			return FZ_FormBase.FZ_FormBase.UserLogin(txtAccount.Text, txtPassword.Text) == FZ_FormBase.FZ_FormBase.NORMAL_END;
		}

		private void btnOK_Click(object sender, EventArgs e)
		{
			if (!TryLogin())
			{
				MessageDialog.Show(this, ControlBase.GetControlText("LoginNG", "The account or the password is wrong."), this.Text, MessageBoxButtons.OK);
				// Only the password is cleared, so the account stays typed for the next try.
				txtPassword.Text = "";
				return;
			}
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
			this.lblFunction = new Label();
			this.lblAccount = new Label();
			this.txtAccount = new TextBox();
			this.lblPassword = new Label();
			this.txtPassword = new TextBox();
			this.btnOK = new Button();
			this.btnCancel = new Button();
			this.SuspendLayout();
			this.lblFunction.Location = new Point(12, 10);
			this.lblFunction.Size = new Size(296, 18);
			this.lblFunction.Name = "lblFunction";
			this.lblAccount.Location = new Point(12, 40);
			this.lblAccount.Size = new Size(90, 18);
			this.lblAccount.Name = "lblAccount";
			this.txtAccount.Location = new Point(108, 37);
			this.txtAccount.Size = new Size(200, 20);
			this.txtAccount.Name = "txtAccount";
			this.lblPassword.Location = new Point(12, 70);
			this.lblPassword.Size = new Size(90, 18);
			this.lblPassword.Name = "lblPassword";
			this.txtPassword.Location = new Point(108, 67);
			this.txtPassword.Size = new Size(200, 20);
			this.txtPassword.PasswordChar = '*';
			this.txtPassword.Name = "txtPassword";
			this.btnOK.Location = new Point(140, 100);
			this.btnOK.Size = new Size(80, 30);
			this.btnOK.Name = "btnOK";
			this.btnOK.Click += new EventHandler(this.btnOK_Click);
			this.btnCancel.Location = new Point(228, 100);
			this.btnCancel.Size = new Size(80, 30);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
			this.AcceptButton = this.btnOK;
			this.CancelButton = this.btnCancel;
			this.ClientSize = new Size(320, 140);
			this.Controls.AddRange(new Control[] { lblFunction, lblAccount, txtAccount, lblPassword, txtPassword, btnOK, btnCancel });
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}
	}
}
