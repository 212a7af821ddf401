using System.Drawing;

namespace FZ_CustomControl
{
	public partial class SetupImageWindow
	{
		/// <summary>The graphic drawn over the image (none where null).</summary>
		public Image ImageGraphic { get; set; }
	}
}
