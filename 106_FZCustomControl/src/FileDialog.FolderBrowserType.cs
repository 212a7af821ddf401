/*
 * Declares what the folder browser lists and whether quick access is offered.
 */
namespace FZ_CustomControl
{
	public partial class FolderBrowser
	{
		/// <summary>What the browser lists.</summary>
		public enum TYPE
		{
			Directory = 0, File = 1,
		}

		public TYPE PathTypesToDisplay;
		public bool ShowQuickAccess;
	}
}
