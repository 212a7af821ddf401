using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace FZ_Flow
{
	public partial class FZ_FlowForm
	{
		private void Form1_Load(object sender, EventArgs e)
		{
			string size = "False";
			// 処理項目の一覧: one category, the items under it (ImageIndex = the item's number)
			manager = new FZ_PanDASupport.ProcItemIdentManager();
			OpenTextData("FZ-Flow");
			TreeNode category = tvwItemList.Nodes.Add(GetText("ItemList"));
			category.ImageIndex = -1;
			for (int i = 0; i < manager.Count; i++) {
				TreeNode node = category.Nodes.Add(manager.GetItem(i).ItemIdent);
				node.ImageIndex = i;
				node.SelectedImageIndex = i;
			}
			category.Expand();
			tvwItemList.SelectedNode = category;
			FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "FlowUnitListSize", ref size);
			chkSizeUnitlist.Checked = size == true.ToString();
			FlowSizeSetting();
			UnitFlow1.MakeUnitFlow();
			UnitFlow1.UnitSelect(0);
			SetButtonControl();
		}

		private void FZ_FlowForm_LostFocus(object sender, EventArgs e)
		{
			SetButtonControl();
		}

		/// <summary>The buttons that need a selected unit, and Paste what was copied.</summary>
		private void SetButtonControl()
		{
			bool selected = UnitFlow1.SelectUnitNo >= 0;
			_btnProperty.Enabled = selected;
			_btnRename.Enabled = selected;
			_btnDelete.Enabled = selected;
			_btnCopy.Enabled = selected;
			_btnMoveUp.Enabled = selected && UnitFlow1.SelectUnitNo > 0;
			_btnMoveDown.Enabled = selected && UnitFlow1.SelectUnitNo < UnitFlow1.UnitCount - 1;
			_btnPaste.Enabled = PasteFlg && m_CopyItemCount > 0;
		}

		private bool isCameraImageUnit(int unitNo)
		{
			return FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo).StartsWith("CameraImage");
		}

		/// <summary>Inserts a unit of the item at unitNo; "Folder" inserts an empty folder (its start and end).</summary>
		private bool InsertItem(int unitNo, string itemIdent)
		{
			if (itemIdent == "Folder") {
				if (FZ_PanDAForm.FZ_PanDAForm.InsertUnit(unitNo, FOLDER_ED) != 0)
					return false;
				itemIdent = FOLDER_ST;
			}
			return FZ_PanDAForm.FZ_PanDAForm.InsertUnit(unitNo, itemIdent) == 0;
		}

		/// <summary>Opens the unit's settings, as the flow window of FZ_PanDA does.</summary>
		private void OpenProcItem(int unitNo)
		{
			if (FZ_FormBase.FZ_FormBase.SetupUnit(unitNo, 0) != 0) {
				FZ_CustomControl.SharedClass.ShowMsgScreenOpenErr();
			}
			UnitFlow1.RefreshEnabled = false;
			UnitFlow1.MakeUnitFlow();
			UnitFlow1.UnitSelect(unitNo);
			UnitFlow1.RefreshEnabled = true;
		}

		private void UnitRename(string title, int unitNo)
		{
			FZ_FormBase.FZ_FormBase.SetUnitTitle(unitNo, title);
		}

		/// <summary>Keeps the units selected in the flow (in order) for copy and delete.</summary>
		private void SetSelectedItemArray()
		{
			List<int> list = new List<int>();
			foreach (FZ_CustomControl.UnitFlowItem item in UnitFlow1.SelectedItemArray)
				list.Add(item.UnitNo);
			m_CopyItemArray = list.ToArray();
			m_CopyItemCount = list.Count;
		}

		/// <summary>The units selected all stand at one folder level.</summary>
		private bool ChkSelectedItemArray()
		{
			List<FZ_CustomControl.UnitFlowItem> items = UnitFlow1.SelectedItemArray;
			return items.TrueForAll(item => item.Level == items[0].Level);
		}

		/// <summary>The units selected in the unit list of the other scene, to be inserted.</summary>
		private void UnitFlow2_MouseDown(object sender, MouseEventArgs e)
		{
			List<int> list = new List<int>();
			foreach (FZ_CustomControl.UnitFlowItem item in UnitFlow2.SelectedItemArray)
				list.Add(item.UnitNo);
			m_DragItemArray = list.ToArray();
			m_DragItemCount = list.Count;
		}

		/// <summary>Pastes the units copied (folders with their units) at destNo.</summary>
		private bool AddItemArray(int destNo)
		{
			int added = 0;
			int sceneNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo();
			for (int i = 0; i < m_CopyItemCount; i++) {
				// the units at or after the paste position have moved down by what was pasted
				int srcNo = m_CopyItemArray[i] >= destNo ? m_CopyItemArray[i] + added : m_CopyItemArray[i];
				if (FZ_FormBase.FZ_FormBase.GetUnitItemIdent(srcNo) == FOLDER_ED)
					continue;
				int lastNo = FZ_FormBase.FZ_FormBase.GetUnitInfo(srcNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.uni_Last_UnitNo);
				int count = lastNo < 0 ? 1 : lastNo - srcNo + 1;
				if (FZ_PanDAForm.FZ_PanDAForm.CopyUnit(sceneNo, srcNo, destNo + added, count) != 0)
					return false;
				added += count;
			}
			return true;
		}

		/// <summary>Inserts the units chosen in the other scene's list at unitNo.</summary>
		private bool AddItemArray2(int unitNo)
		{
			int added = 0;
			for (int i = 0; i < m_DragItemCount; i++) {
				int count = CopyUnitFolder2(m_DragItemArray[i], unitNo + added);
				if (count == 0 && UnitFlow2.GetUnitFlowItem(m_DragItemArray[i]).ItemIdent != FOLDER_ED)
					return false;
				added += count;
			}
			return true;
		}

		private bool SaveProgress(int count)
		{
			return FZ_PanDAForm.FZ_PanDAForm.SaveUnit(sceneNo, unitNo, unitCount, SaveFileName) == 0;
		}

		private bool LoadProgress(int count)
		{
			loadRet = FZ_PanDAForm.FZ_PanDAForm.LoadUnit(unitNo, LoadFileName);
			return loadRet == 0;
		}
	}
}
