/*
 * FileDialog and FolderBrowser are text boxes with a button whose Select override opens a
 * FileExplorer, copies the box's settings into it, starts it at the current text and shows it
 * modally over the owning form. Select returns the confirmed path, or null when the dialog ends
 * any other way. FileName and FolderName are the box's TextValue.
 */
using System;
using System.ComponentModel;
using System.IO;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// ファイル選択: a file name (FileName) typed in or picked in the FileExplorer (below RootFolder,
	/// filtered by Filter; ModeOpen for a file that is there).
	/// </summary>
	public partial class FileDialog : TextButtonBox
	{
		private string textIdentFilter = "";

		public string Filter = "";
		public int FilterIndex;
		public string RootFolder = "";
		public string[] ExSupportFolder;
		public bool ModeOpen = true;
		public bool IsImage;
		public bool IsLocalPC;
		public bool IsMem;
		public bool IsUSBMemory;
		public bool PreviewEnabled;
		public bool ShowQuickAccess;
		public int PathTypesToDisplay;

		public string FileName
		{
			get { return TextValue; }
			set { TextValue = value; }
		}

		/// <summary>The key of Filter in the opening form's table.</summary>
		public string TextIdentFilter
		{
			get { return textIdentFilter; }
			set
			{
				// Null becomes "", and Filter is replaced only when the form's table gives a
				// non-empty text, so an unknown key keeps the Filter already set.
				textIdentFilter = value ?? "";
				string text = GetFormText(this, textIdentFilter);
				if (text.Length > 0)
					Filter = text;
			}
		}

		protected override string Select(string current)
		{
			using (FileExplorer fe = new FileExplorer())
			{
				fe.Filter = Filter;
				fe.FilterIndex = FilterIndex;
				fe.RootFolder = RootFolder;
				fe.ModeOpen = ModeOpen;
				fe.ExSupportFolder = ExSupportFolder;
				fe.IsImage = IsImage;
				fe.IsLocalPC = IsLocalPC;
				fe.IsMem = IsMem;
				fe.IsUSBMemory = IsUSBMemory;
				fe.PreviewEnabled = PreviewEnabled;
				// With a path such as "C:\img\a.bmp" the explorer opens in "C:\img" with "a.bmp"
				// typed in. A bare name gives an empty folder, which the explorer's load replaces
				// with RootFolder. An empty text leaves both unset.
				if (current.Length > 0)
				{
					fe.SelectedFolder = Path.GetDirectoryName(current);
					fe.SelectedFile = Path.GetFileName(current);
				}
				Form parent = this.FindForm();
				// The owning form's TopMost state is passed along; a control on no form passes a
				// null parent and false.
				if (ControlBase._ShowDialog(fe, parent, parent != null && parent.TopMost) != DialogResult.OK)
					return null;
				// The filter is written back only on OK, so the next open starts on the filter
				// last confirmed.
				FilterIndex = fe.FilterIndex;
				return Path.Combine(fe.SelectedFolder, fe.SelectedFile);
			}
		}
	}

	/// <summary>
	/// フォルダ選択: a folder (FolderName) typed in or picked in the FileExplorer below RootFolder.
	/// </summary>
	public partial class FolderBrowser : TextButtonBox
	{
		public string RootFolder = "";
		public string[] ExSupportFolder;
		public bool ConnectionSelectEnable;
		public bool IsImageFolder;
		public bool IsLocalPC;
		public bool IsMemFolder;
		public bool IsUSBMemory;
		public bool VisibleNewFolder;

		public string FolderName
		{
			get { return TextValue; }
			set { TextValue = value; }
		}

		protected override string Select(string current)
		{
			using (FileExplorer fe = new FileExplorer())
			{
				fe.FolderMode = true;
				fe.RootFolder = RootFolder;
				// The whole current text is the start folder; the explorer falls back to
				// RootFolder when it is empty or missing.
				fe.SelectedFolder = current;
				fe.ExSupportFolder = ExSupportFolder;
				Form parent = this.FindForm();
				if (ControlBase._ShowDialog(fe, parent, parent != null && parent.TopMost) != DialogResult.OK)
					return null;
				return fe.SelectedFolder;
			}
		}
	}
}
