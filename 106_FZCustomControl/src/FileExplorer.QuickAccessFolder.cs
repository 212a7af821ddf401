namespace FZ_CustomControl
{
	public partial class FileExplorer
	{
		/// <summary>The folder chosen, as a quick access entry names it (the folder itself here).</summary>
		public string SelectedFolderQuickAccess
		{
			get { return SelectedFolder; }
		}
	}
}
