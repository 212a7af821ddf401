using System.Windows.Forms;

namespace FZ_CustomControl
{
	public partial class FileExplorer
	{
		/// <summary>Whether the quick access entries are offered (this file system has none).</summary>
		public bool ShowQuickAccess;

		/// <summary>The control that opened the explorer.</summary>
		public Control OwnerControl;
	}
}
