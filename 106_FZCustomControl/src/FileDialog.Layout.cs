using System.Windows.Forms;

namespace FZ_CustomControl
{
	public partial class FileDialog
	{
		/// <summary>The picking button is the first child control (the forms reach it as Controls(0)).</summary>
		public FileDialog()
		{
			this.textValue.Dock = DockStyle.None;
			this.textValue.SetBounds(0, 0, this.Width - this.btnSelect.Width, this.Height);
			this.textValue.Anchor = AnchorStyles.Left | AnchorStyles.Top | AnchorStyles.Right;
			this.Controls.SetChildIndex(this.btnSelect, 0);
		}
	}
}
