namespace FZ_CustomControl
{
	/// <summary>ZeroPaddingIgnored: a designer setting of the path boxes (numbered names are taken as they stand).</summary>
	public partial class FileDialog
	{
		public bool ZeroPaddingIgnored { get; set; }
	}

	public partial class FolderBrowser
	{
		public bool ZeroPaddingIgnored { get; set; }
	}
}
