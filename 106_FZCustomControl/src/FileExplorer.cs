/*
 * A modal picker that lists one folder at a time. OnLoad fills the filter list from the Filter
 * pairs, chooses the start folder and draws it. ShowFolder lists subfolders (in brackets) and then
 * the files that match the chosen patterns. selectedFolder is the shared state: a double-click on
 * a folder and the Up button both change it and then call ShowFolder again. OK checks the typed
 * name and closes with DialogResult.OK, after which the caller reads SelectedFolder, SelectedFile
 * and FilterIndex.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// ファイルエクスプローラ: picks a folder below RootFolder and a file in it (filtered by Filter).
	/// ModeOpen asks for a file that is there; otherwise a new name may be typed (save).
	/// </summary>
	public partial class FileExplorer : Form
	{
		private Label lblFolder;
		private Button btnUp;
		private ListBox lstEntries;
		private TextBox txtFile;
		private ComboBox cmbFilter;
		private Button btnOK;
		private Button btnCancel;
		private string rootFolder = "";
		/// <summary>
		/// This is the folder that is listed and returned. Each navigation step sets it first and
		/// then redraws through ShowFolder.
		/// </summary>
		private string selectedFolder = "";
		private string filter = "";
		private int filterIndex = 0;
		private bool modeOpen = false;

		/// <summary>Set by FolderBrowser: OK picks the folder shown, no file.</summary>
		internal bool FolderMode;

		// Where the files are offered from (controller drives); this file system shows RootFolder.
		public string[] ExSupportFolder { get; set; }
		public bool IsImage;
		public bool IsLocalPC;
		public bool IsMem;
		public bool IsUSBMemory;
		public bool PreviewEnabled;
		public bool ShowLoggingImage;
		public bool ShowRegisteredImage;

		/// <summary>What was chosen: 0 a file (SelectedFolder/SelectedFile); the index and image number of others.</summary>
		public int SelectedFileKind;
		public int SelectedFileIndex;
		public int SelectedImageNo;

		public FileExplorer()
		{
			InitializeComponent();
			btnOK.Text = ControlBase.GetControlText("OK", "OK");
			btnCancel.Text = ControlBase.GetControlText("Cancel", "Cancel");
			btnUp.Text = "..";
			this.Text = ControlBase.GetControlText("FileExplorer", "File");
		}

		public string RootFolder
		{
			get { return rootFolder; }
			set { rootFolder = value ?? ""; }
		}

		public string SelectedFolder
		{
			get { return selectedFolder; }
			set { selectedFolder = value ?? ""; }
		}

		/// <summary>
		/// The file name lives in the text box, so a name set before the form loads shows as typed,
		/// and whatever the user types is what the caller reads.
		/// </summary>
		public string SelectedFile
		{
			get { return txtFile.Text; }
			set { txtFile.Text = value ?? ""; }
		}

		/// <summary>"description|pattern[;pattern]|..." as in the standard file dialogs.</summary>
		public string Filter
		{
			get { return filter; }
			set { filter = value ?? ""; }
		}

		public int FilterIndex
		{
			get { return filterIndex; }
			set { filterIndex = value; }
		}

		public bool ModeOpen
		{
			get { return modeOpen; }
			set { modeOpen = value; }
		}

		/// <summary>The patterns of the filter chosen.</summary>
		internal string[] Patterns()
		{
			string[] parts = filter.Split('|');
			// Filter alternates description and pattern, so choice i takes part 2i+1. With no
			// selection (-1) the first pair is used. For "Images|*.bmp;*.jpg|All|*" choice 0 gives
			// {"*.bmp","*.jpg"}. An empty Filter splits into one part, so index 1 is out of range
			// and "*" lists every file.
			int index = Math.Max(0, cmbFilter.SelectedIndex) * 2 + 1;
			if (index >= parts.Length)
				return new string[] { "*" };
			return parts[index].Split(new char[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
		}

		protected override void OnLoad(EventArgs e)
		{
			base.OnLoad(e);
			// A missing or empty start folder falls back to RootFolder.
			if (selectedFolder.Length == 0 || !Directory.Exists(selectedFolder))
				selectedFolder = rootFolder;
			cmbFilter.Items.Clear();
			string[] parts = filter.Split('|');
			// Only complete description/pattern pairs become entries; a trailing description
			// without a pattern is dropped.
			for (int i = 0; i + 1 < parts.Length; i += 2)
				cmbFilter.Items.Add(parts[i]);
			if (cmbFilter.Items.Count > 0)
				cmbFilter.SelectedIndex = Math.Max(0, Math.Min(filterIndex, cmbFilter.Items.Count - 1));
			ShowFolder();
		}

		private void ShowFolder()
		{
			lblFolder.Text = selectedFolder;
			lstEntries.BeginUpdate();
			lstEntries.Items.Clear();
			if (Directory.Exists(selectedFolder))
			{
				// Folders come first and are wrapped in brackets; the list handlers use the "["
				// prefix to tell them from files.
				foreach (string dir in Directory.GetDirectories(selectedFolder))
					lstEntries.Items.Add("[" + Path.GetFileName(dir) + "]");
				List<string> files = new List<string>();
				// A file that matches several patterns is listed once. Names are sorted ignoring
				// case.
				foreach (string pattern in Patterns())
					foreach (string file in Directory.GetFiles(selectedFolder, pattern.Trim()))
						if (!files.Contains(Path.GetFileName(file)))
							files.Add(Path.GetFileName(file));
				files.Sort(StringComparer.OrdinalIgnoreCase);
				foreach (string file in files)
					lstEntries.Items.Add(file);
			}
			lstEntries.EndUpdate();
			// Up is enabled only below RootFolder and only where a parent exists. Trailing
			// separators are trimmed because the parent of "C:\img\" would otherwise be "C:\img"
			// itself.
			btnUp.Enabled = !SameFolder(selectedFolder, rootFolder) && Directory.GetParent(selectedFolder.TrimEnd('/', '\\')) != null;
		}

		private static bool SameFolder(string a, string b)
		{
			// Appending "/", taking the full path and trimming separators makes "C:\img",
			// "c:\IMG\" and a relative path to the same folder compare equal.
			return string.Equals(Path.GetFullPath(a + "/").TrimEnd('/', '\\'), Path.GetFullPath(b + "/").TrimEnd('/', '\\'), StringComparison.OrdinalIgnoreCase);
		}

		private void lstEntries_SelectedIndexChanged(object sender, EventArgs e)
		{
			string entry = lstEntries.SelectedItem as string;
			// Selecting a folder entry leaves the typed file name as it is.
			if (entry != null && !entry.StartsWith("["))
				txtFile.Text = entry;
		}

		private void lstEntries_DoubleClick(object sender, EventArgs e)
		{
			string entry = lstEntries.SelectedItem as string;
			if (entry == null)
				return;
			if (entry.StartsWith("["))
			{
				// "[sub]" loses its brackets and becomes "sub" below the current folder.
				selectedFolder = Path.Combine(selectedFolder, entry.Substring(1, entry.Length - 2));
				ShowFolder();
			}
			else
				btnOK_Click(sender, e);
		}

		private void btnUp_Click(object sender, EventArgs e)
		{
			// The root limit is held only by the button's Enabled state; this handler checks just
			// that a parent exists.
			DirectoryInfo parent = Directory.GetParent(selectedFolder.TrimEnd('/', '\\'));
			if (parent == null)
				return;
			selectedFolder = parent.FullName;
			ShowFolder();
		}

		private void cmbFilter_SelectedIndexChanged(object sender, EventArgs e)
		{
			// The choice is stored so that FilterIndex returns it to the caller after OK.
			filterIndex = cmbFilter.SelectedIndex;
			ShowFolder();
		}

		private void btnOK_Click(object sender, EventArgs e)
		{
			// Opening needs a file that is there; saving needs a name.
			if (FolderMode)
				txtFile.Text = "";
			else if (txtFile.Text.Length == 0)
				return;
			else if (modeOpen && !File.Exists(Path.Combine(selectedFolder, txtFile.Text)))
				return;
			// Kind 0 marks a plain file. The index counts the folder entries too, and it is -1
			// when the name was typed rather than picked.
			SelectedFileKind = 0;
			SelectedFileIndex = lstEntries.SelectedIndex;
			// Setting DialogResult before closing is what the modal caller sees as OK.
			this.DialogResult = DialogResult.OK;
			this.Close();
		}

		private void btnCancel_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Cancel;
			this.Close();
		}

		/// <summary>
		/// The layout is fixed in size. AcceptButton routes Enter through btnOK_Click, with the
		/// same checks as a click, and CancelButton maps Escape to Cancel.
		/// </summary>
		private void InitializeComponent()
		{
			this.lblFolder = new Label();
			this.btnUp = new Button();
			this.lstEntries = new ListBox();
			this.txtFile = new TextBox();
			this.cmbFilter = new ComboBox();
			this.btnOK = new Button();
			this.btnCancel = new Button();
			this.SuspendLayout();
			this.btnUp.Location = new Point(8, 8);
			this.btnUp.Size = new Size(32, 24);
			this.btnUp.Name = "btnUp";
			this.btnUp.Click += new EventHandler(this.btnUp_Click);
			this.lblFolder.Location = new Point(46, 12);
			this.lblFolder.Size = new Size(366, 18);
			this.lblFolder.Name = "lblFolder";
			this.lstEntries.Location = new Point(8, 40);
			this.lstEntries.Size = new Size(404, 220);
			this.lstEntries.Name = "lstEntries";
			this.lstEntries.SelectedIndexChanged += new EventHandler(this.lstEntries_SelectedIndexChanged);
			this.lstEntries.DoubleClick += new EventHandler(this.lstEntries_DoubleClick);
			this.txtFile.Location = new Point(8, 268);
			this.txtFile.Size = new Size(240, 20);
			this.txtFile.Name = "txtFile";
			this.cmbFilter.Location = new Point(256, 268);
			this.cmbFilter.Size = new Size(156, 20);
			this.cmbFilter.DropDownStyle = ComboBoxStyle.DropDownList;
			this.cmbFilter.Name = "cmbFilter";
			this.cmbFilter.SelectedIndexChanged += new EventHandler(this.cmbFilter_SelectedIndexChanged);
			this.btnOK.Location = new Point(244, 298);
			this.btnOK.Size = new Size(80, 30);
			this.btnOK.Name = "btnOK";
			this.btnOK.Click += new EventHandler(this.btnOK_Click);
			this.btnCancel.Location = new Point(332, 298);
			this.btnCancel.Size = new Size(80, 30);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
			this.AcceptButton = this.btnOK;
			this.CancelButton = this.btnCancel;
			this.ClientSize = new Size(420, 336);
			this.Controls.AddRange(new Control[] { btnUp, lblFolder, lstEntries, txtFile, cmbFilter, btnOK, btnCancel });
			this.FormBorderStyle = FormBorderStyle.FixedDialog;
			this.StartPosition = FormStartPosition.CenterParent;
			this.ResumeLayout(false);
		}
	}
}
