/*
 * Shows a fixed dialog with one row for each value of the platform's MemoryInfoKind enumeration.
 * Each row holds a label and the figure that GetMemoryInfo returns for that kind. The figures are
 * read once, in the constructor, so the list stays the same while the dialog is open.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// メモリ情報: shows each memory figure that the platform gives (GetMemoryInfo, MB).
	/// </summary>
	public class MemoryInfoDialog : Form
	{
		private ListView lvInfo;
		private Button btnClose;

		public MemoryInfoDialog()
		{
			this.lvInfo = new ListView();
			this.btnClose = new Button();
			this.SuspendLayout();
			this.lvInfo.View = View.Details;
			this.lvInfo.Columns.Add("", 200);
			this.lvInfo.Columns.Add("MB", 100, HorizontalAlignment.Right);
			this.lvInfo.Location = new Point(8, 8);
			this.lvInfo.Size = new Size(320, 120);
			this.lvInfo.Name = "lvInfo";
			// Each row's label is looked up under "Memory" plus the kind's name, with the bare
			// name as the fallback text.
			foreach (FZ_FormBase.FZ_FormBase.MemoryInfoKind kind in Enum.GetValues(typeof(FZ_FormBase.FZ_FormBase.MemoryInfoKind)))
				this.lvInfo.Items.Add(new ListViewItem(new string[] { ControlBase.GetControlText("Memory" + kind.ToString(), kind.ToString()), FZ_FormBase.FZ_FormBase.GetMemoryInfo(kind).ToString() }));
			this.btnClose.Location = new Point(248, 136);
			this.btnClose.Size = new Size(80, 30);
			this.btnClose.Name = "btnClose";
			this.btnClose.Text = ControlBase.GetControlText("Close", "Close");
			// This single button closes the dialog with OK whether it is clicked or reached
			// through Enter or Escape.
			this.btnClose.DialogResult = DialogResult.OK;
			this.AcceptButton = this.btnClose;
			this.CancelButton = this.btnClose;
			this.ClientSize = new Size(336, 174);
			this.Controls.AddRange(new Control[] { lvInfo, btnClose });
			this.Text = ControlBase.GetControlText("MemoryInfo", "Memory");
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}
	}
}
