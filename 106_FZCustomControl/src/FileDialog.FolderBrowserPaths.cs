namespace FZ_CustomControl
{
	public partial class FolderBrowser
	{
		/// <summary>The kinds of path PathTypesToDisplay takes from the 105 pages: folders of the file system.</summary>
		public enum AllowedPaths
		{
			FileSystemFolders = 0,
		}

		public enum WindowsPathTypes
		{
			FileSystem = 0,
		}
	}
}
