using System;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// シーングループ選択: the scene groups of the controller ("n.title"); SceneGroupNo is the one chosen.
	/// </summary>
	public class SceneGroupComboBox : ComboBox
	{
		public int SceneGroupNo
		{
			get { return this.SelectedIndex; }
			set { this.SelectedIndex = value >= 0 && value < this.Items.Count ? value : -1; }
		}

		/// <summary>Lists the scene groups again; keepSelection keeps the one chosen.</summary>
		public void RefreshList(bool keepSelection = true)
		{
			int current = this.SelectedIndex;
			SceneGroupListBox.FillSceneGroups(this.Items);
			if (keepSelection)
				SceneGroupNo = current;
		}
	}

	/// <summary>
	/// シーングループ一覧: the scene groups of the controller ("n.title"); SceneGroupNo is the one chosen.
	/// </summary>
	public class SceneGroupListBox : ListBox
	{
		public int SceneGroupNo
		{
			get { return this.SelectedIndex; }
			set { this.SelectedIndex = value >= 0 && value < this.Items.Count ? value : -1; }
		}

		public void RefreshList()
		{
			int current = this.SelectedIndex;
			FillSceneGroups(this.Items);
			SceneGroupNo = current;
		}

		internal static void FillSceneGroups(System.Collections.IList items)
		{
			items.Clear();
			int count = FZ_FormBase.FZ_FormBase.GetSceneGroupCount();
			for (int no = 0; no < count; no++)
				items.Add(string.Format("{0}.{1}", no, FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupTitle(no)));
		}
	}
}
