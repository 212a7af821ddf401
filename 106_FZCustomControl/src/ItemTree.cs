using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>The tree of the processing items: categories, and the items under them (ImageIndex = the item's number).</summary>
	public partial class ItemTree : TreeView
	{
	}
}
