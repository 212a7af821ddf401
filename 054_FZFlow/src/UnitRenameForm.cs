/*
 * Builds two fixed-border dialogs in code on the FZ_PanDAForm base: one retitles a unit, the other
 * confirms deleting units. Each opens the "FZ-Flow" text data before taking its texts from
 * GetText. Each button carries a DialogResult, so a click closes the shown dialog and the result
 * tells which one was chosen.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_Flow
{
	/// <summary>Asks the new title of a unit: Source is its title, Destination the one typed.</summary>
	public partial class UnitRenameForm : FZ_PanDAForm.FZ_PanDAForm
	{
		private Label lblSource = new Label();
		private TextBox txtDestination = new TextBox();
		private Button btnOK = new Button();
		private Button btnCancel = new Button();

		public int UnitNo;

		public UnitRenameForm()
		{
			OpenTextData("FZ-Flow");
			this.Text = GetText("RenameTitle");
			lblSource.SetBounds(10, 10, 360, 24);
			txtDestination.SetBounds(10, 40, 360, 24);
			txtDestination.Name = "txtDestination";
			btnOK.SetBounds(190, 80, 85, 30);
			btnOK.Text = "OK";
			// Clicking it closes a modal dialog with OK, so no Click handler is needed.
			btnOK.DialogResult = DialogResult.OK;
			btnCancel.SetBounds(285, 80, 85, 30);
			btnCancel.Text = "Cancel";
			btnCancel.DialogResult = DialogResult.Cancel;
			this.Controls.AddRange(new Control[] { lblSource, txtDestination, btnOK, btnCancel });
			this.AcceptButton = btnOK;
			// Esc acts as Cancel and Enter as OK, even while the cursor is in the text box.
			this.CancelButton = btnCancel;
			this.ClientSize = new Size(380, 120);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.StartPosition = FormStartPosition.CenterParent;
		}

		public string Source
		{
			get { return lblSource.Text; }
			set { lblSource.Text = value; }
		}

		public string Destination
		{
			get { return txtDestination.Text; }
			// Setting it before the dialog shows pre-fills the box; after OK it returns exactly
			// what was typed, untrimmed.
			set { txtDestination.Text = value; }
		}
	}

	/// <summary>Asks whether the units selected are to be deleted: Yes or No.</summary>
	public partial class DeleteConfirmForm : FZ_PanDAForm.FZ_PanDAForm
	{
		public DeleteConfirmForm()
		{
			// These controls are locals and the form keeps no reference to them, so the answer can
			// only be read from DialogResult.
			Label lblMessage = new Label();
			Button btnYes = new Button();
			Button btnNo = new Button();
			OpenTextData("FZ-Flow");
			this.Text = GetText("DeleteTitle");
			lblMessage.SetBounds(10, 10, 360, 40);
			lblMessage.Text = GetText("DeleteExplain1");
			btnYes.SetBounds(190, 60, 85, 30);
			btnYes.Name = "btnYes";
			btnYes.Text = GetText("Yes");
			btnYes.DialogResult = DialogResult.Yes;
			btnNo.SetBounds(285, 60, 85, 30);
			btnNo.Name = "btnNo";
			btnNo.Text = GetText("No");
			btnNo.DialogResult = DialogResult.No;
			this.Controls.AddRange(new Control[] { lblMessage, btnYes, btnNo });
			// Esc answers No; no AcceptButton is set, so Enter presses whichever button has focus.
			this.CancelButton = btnNo;
			this.ClientSize = new Size(380, 100);
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.StartPosition = FormStartPosition.CenterParent;
		}
	}
}
