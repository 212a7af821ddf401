/*
 * Button and mouse handlers for the flow-editing form that insert, append, move, rename, open,
 * save and load units in the list shown by UnitFlow1. Each editing handler first checks its
 * limits: the unit count against MaxUnitCount, folder depth, a selection being present, and a
 * warning about the head position. It reports problems with OpenTextData("FZ-Flow"), then GetText
 * and ShowMsg, and then performs the edit. Afterwards it rebuilds the list with RefreshEnabled
 * off: MakeUnitFlow, then UnitSelect, then EnsureVisible, then refresh on again. Insertion from
 * UnitFlow2 relies on m_DragItemCount and m_DragItemArray being read right after
 * UnitFlow2_MouseDown. Save and load set form fields (unitNo, sceneNo, unitCount, checkRet, file
 * names) before running SaveProgress or LoadProgress inside a SaveProgressForm, and loadRet is
 * read once that dialog closes.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace FZ_Flow
{
	public partial class FZ_FlowForm
	{
		//********************************************
		// ボタンが押された時の処理
		//*********************************************
		private void btnInsert_Click(System.Object sender, System.EventArgs e)
		{
			int i = 0;
			int unitNo = 0;
			string message, title;
			// 1万ユニットを超える場合処理を終了
			if (UnitFlow1.UnitCount > MaxUnitCount) {
				// 行の挿入ができません。
				OpenTextData("FZ-Flow");
				title = GetText("FlowErrorTitle");
				message = GetText("FlowError1") + "\r\n" + GetText("FlowError2");
				// Replace turns any semicolons in the combined error text into line breaks; the
				// warning messages are shown without this replacement.
				FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message.Replace(";", "\r\n"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				return;
			}
			
			// ユニットを挿入する
			if (UnitFlow2.Visible) {
				// ユニットリストのドラッグ開始
				UnitFlow2_MouseDown(UnitFlow2, null);
				// The m_DragItemCount and m_DragItemArray reads below come after the
				// UnitFlow2_MouseDown call above, which is invoked with null event args. The
				// insertion position is the unit currently selected in UnitFlow1.
				unitNo = UnitFlow1.SelectUnitNo;
				
				// With no dragged items, the handler stops before RefreshEnabled is touched or
				// anything is added.
				if (m_DragItemCount <= 0) {
					OpenTextData("FZ-Flow");
					title = GetText("FlowErrorTitle");
					message = GetText("FlowWarnMsg6");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
					return;
				}
				
				// 先頭にカメラ入力以外を挿入する場合
				if (unitNo == 0 & isCameraImageUnit(0)) {
					OpenTextData("FZ-Flow");
					title = GetText("FlowWarnTitle");
					message = GetText("FlowWarnMsg1") + "\r\n" + GetText("FlowWarnMsg2");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				}
				
				// ドラッグした項目の数だけ繰り返し
				for (i = 0; i <= m_DragItemCount - 1; i++) {
					// 10階層以上の深さになる場合は挿入しない
					if (!ChkPasteUnitLevel2(m_DragItemArray[i], unitNo)) {
						OpenTextData("FZ-Flow");
						title = GetText("FlowWarnTitle");
						message = GetText("FlowWarnMsg5");
						FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
						return;
					}
				}
				// Refresh is disabled before adding and re-enabled only after the rebuild below.
				// If AddItemArray2 fails, the error is shown but control still falls through to
				// the rebuild, so the list is redrawn either way.
				UnitFlow1.RefreshEnabled = false;
				// ドラッグしたユニットを挿入位置に追加する
				if (!AddItemArray2(unitNo)) {
					OpenTextData("FZ-Flow");
					title = GetText("FlowErrorTitle");
					message = GetText("FlowError1") + "\r\n" + GetText("FlowError2");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message.Replace(";", "\r\n"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				} else {
					// ユニットを挿入しました
					OpenTextData("FZ-Flow");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(GetText("FlowWarnTitle"), GetText("FlowWarnMsg9"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				}
			} else {
				// 選択している項目のアイテム番号を取得
				if (tvwItemList.SelectedNode.ImageIndex >= 0) {
					// 挿入位置
					unitNo = UnitFlow1.SelectUnitNo;
					
					// アイテムを取得する
					FZ_PanDASupport.ProcItemIdent item = manager.GetItem(tvwItemList.SelectedNode.ImageIndex);
					
					// 挿入位置を判定する
					// 未選択時
					if (unitNo == - 1) {
						OpenTextData("FZ-Flow");
						title = GetText("FlowErrorTitle");
						message = GetText("FlowWarnMsg6");
						FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
						return;
					}
					
					// 指定位置にユニットを挿入する
					InsertItem(unitNo, item.ItemIdent);
				}

			}
			
			// ユニットフローを編成
			UnitFlow1.RefreshEnabled = false;
			// UnitSelect and EnsureVisible take unit numbers of the rebuilt list, so MakeUnitFlow
			// has to run before them.
			UnitFlow1.MakeUnitFlow();
			// 挿入位置にユニットを選択する
			UnitFlow1.UnitSelect(unitNo);
			// 挿入位置のユニットまでスクロールする
			UnitFlow1.EnsureVisible(unitNo);
			UnitFlow1.RefreshEnabled = true;
			FZ_PanDASupport.FZ_SharedClass.CheckMemoryRemain();
			
			// The image window is pointed at the unit at the insertion position, with subNo reset
			// to 0.
			ImageWindowS.unitNo = unitNo;
			ImageWindowS.subNo = 0;
			
			PasteFlg = false;
			
			// SetButtonControl runs last, after the selection and PasteFlg have changed.
			SetButtonControl();
		}
		
		/// <summary>
		/// Appends instead of inserting: the position is UnitCount, one past the last index. For
		/// example, with units 0 to 4 the new items go in at 5. Unlike the insert handler, this
		/// path has no depth check and no head-position warning.
		/// </summary>
		private void btnAdd_Click(System.Object sender, System.EventArgs e)
		{
			int unitNo;
			// 1万ユニットを超える場合処理を終了
			if (UnitFlow1.UnitCount > MaxUnitCount) {
				// 行の挿入ができません。
				OpenTextData("FZ-Flow");
				string title = GetText("FlowErrorTitle");
				string message = GetText("FlowError1") + "\r\n" + GetText("FlowError2");
				FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message.Replace(";", "\r\n"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				return;
			}
			
			// ファイルをドロップした場合
			if (UnitFlow2.Visible) {
				// ユニットリストのドラッグ開始
				UnitFlow2_MouseDown(UnitFlow2, null);
				// ユニットの最後に追加とする
				unitNo = UnitFlow1.UnitCount;
				// 項目が選択されていなかった場合
				if (m_DragItemCount <= 0) {
					OpenTextData("FZ-Flow");
					string title = GetText("FlowErrorTitle");
					string message = GetText("FlowWarnMsg6");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
					return;
				}
				UnitFlow1.RefreshEnabled = false;
				// ドラッグ・ドロップされたユニットをユニットリストの末尾に追加する
				if (!AddItemArray2(unitNo)) {
					OpenTextData("FZ-Flow");
					string title = GetText("FlowErrorTitle");
					string message = GetText("FlowError1") + "\r\n" + GetText("FlowError2");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message.Replace(";", "\r\n"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				} else {
					// ユニットを挿入しました
					OpenTextData("FZ-Flow");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(GetText("FlowWarnTitle"), GetText("FlowWarnMsg9"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				}
			} else {
				// 選択している項目のアイテム番号を取得
				if (tvwItemList.SelectedNode.ImageIndex >= 0) {
					// 挿入位置
					unitNo = UnitFlow1.UnitCount;
					// アイテムを取得する
					FZ_PanDASupport.ProcItemIdent item = manager.GetItem(tvwItemList.SelectedNode.ImageIndex);
					// 指定位置にユニットを挿入する
					InsertItem(unitNo, item.ItemIdent);
				}
				
			}
			// ユニットフローを編成
			UnitFlow1.RefreshEnabled = false;
			UnitFlow1.MakeUnitFlow();
			// 挿入位置にユニットを選択する
			unitNo = UnitFlow1.UnitCount;
			UnitFlow1.UnitSelect(unitNo - 1);
			// 挿入位置のユニットまでスクロールする
			UnitFlow1.EnsureVisible(unitNo - 1);
			UnitFlow1.RefreshEnabled = true;
			
			FZ_PanDASupport.FZ_SharedClass.CheckMemoryRemain();
			
			ImageWindowS.unitNo = unitNo - 1;
			ImageWindowS.subNo = 0;
			
			PasteFlg = false;
			
			SetButtonControl();
		}
		
		/// <summary>
		/// Inserts a folder at the selected unit. It returns without any message when nothing is
		/// selected or when InsertItem reports failure.
		/// </summary>
		private void btnMakeFolder_Click(System.Object sender, System.EventArgs e)
		{
			int unitNo = UnitFlow1.SelectUnitNo;
			
			// 挿入位置を判定する
			// 未選択時
			if (unitNo < 0) {
				return;
			}
			
			
			// フォルダを挿入する
			if (! InsertItem(unitNo, "Folder")) {
				return;
			}
			
			// ユニットフローを編成
			UnitFlow1.RefreshEnabled = false;
			UnitFlow1.MakeUnitFlow();
			// フォルダの先頭にフォーカス
			UnitFlow1.UnitSelect(unitNo);
			// Expand acts on SelectItem, which is the new folder only until the next UnitSelect
			// changes the selection.
			UnitFlow1.SelectItem.Expand();
			// 次のフローユニットにフォーカス
			UnitFlow1.UnitSelect(unitNo + 1);
			// 挿入ユニットが見えるようにスクロール
			UnitFlow1.EnsureVisible(UnitFlow1.SelectUnitNo);
			UnitFlow1.RefreshEnabled = true;
			
			PasteFlg = false;
			SetButtonControl();
			FZ_PanDASupport.FZ_SharedClass.CheckMemoryRemain();
		}
		
		/// <summary>
		/// Scrolls the selected unit into view, then opens it with OpenProcItem. With no selection,
		/// it shows the FlowWarnMsg6 message instead.
		/// </summary>
		private void btnProperty_Click(System.Object sender, System.EventArgs e)
		{
			int UnitNo = UnitFlow1.SelectUnitNo;
			
			// 未選択時
			if (UnitNo == - 1) {
				OpenTextData("FZ-Flow");
				string title = GetText("FlowErrorTitle");
				string message = GetText("FlowWarnMsg6");
				FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				return;
			}
			
			// ユニットリストのユニットが見えるようにスクロール
			UnitFlow1.RefreshEnabled = false;
			UnitFlow1.EnsureVisible(UnitNo);
			UnitFlow1.RefreshEnabled = true;
			
			OpenProcItem(UnitFlow1.SelectUnitNo);
			
			PasteFlg = false;
			SetButtonControl();
		}
		
		/// <summary>
		/// Opens the unit whose item button was clicked, using the item's own UnitNo rather than
		/// the current selection.
		/// </summary>
		private void UnitFlow1_ItemButtonClick(FZ_CustomControl.UnitFlowItem item)
		{
			OpenProcItem(item.UnitNo);
			PasteFlg = false;
			
			// メモリの空き容量が三分の一まで減少したら
			// ユーザーがメモリの解放を選択できるようにする
			FZ_PanDASupport.FZ_SharedClass.CheckMemoryRemain();
			SetButtonControl();
		}
		
		/// <summary>
		/// Moves the selected unit up one place. A folder moves as a block through MoveUnitFolder,
		/// after depth and count checks; any other unit moves through MoveUnit. Any exception
		/// anywhere in the body goes to ShowMsgExceptionErr.
		/// </summary>
		private void btnMoveUp_Click(System.Object sender, System.EventArgs e)
		{
			int UnitNo;
			
			try {
				
				UnitNo = UnitFlow1.SelectUnitNo;
				
				// 未選択時
				if (UnitNo == - 1) {
					// ユニットが選択されていません
					OpenTextData("FZ-Flow");
					string title = GetText("FlowErrorTitle");
					string message = GetText("FlowWarnMsg6");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
					return;
				}
				
				// カメラ入力以外が先頭に移動される場合
				if (UnitNo - 1 == 0 & isCameraImageUnit(0)) {
					OpenTextData("FZ-Flow");
					string title = GetText("FlowWarnTitle");
					string message = GetText("FlowWarnMsg1") + "\r\n" + GetText("FlowWarnMsg2");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				}
				
				// フォルダか
				if (UnitFlow1.SelectItem.isFolder) {
					
					// フォルダ10階層以上にならないかチェック
					if (!ChkPasteUnitLevel(UnitNo, UnitNo - 1)) {
						OpenTextData("FZ-Flow");
						string title = GetText("FlowWarnTitle");
						string message = GetText("FlowWarnMsg5");
						FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
						return;
					}
					
					// When CheckMoveUnitCount returns false, the user is asked to confirm; only OK
					// lets the move continue.
					if (!CheckMoveUnitCount(UnitNo)) {
						OpenTextData("FZ-Flow");
						string title = GetText("FlowWarnTitle");
						string message = GetText("MoveUnitConfirm1") + "\r\n" + GetText("MoveUnitConfirm2");
						if (FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK_CANCEL) != DialogResult.OK) {
							return;
						}
					}
					
					// MoveUnitFolder signals success with a positive result, while MoveUnit below
					// signals success with 0; the two checks differ for that reason.
					if (MoveUnitFolder(UnitNo, UnitNo - 1) <= 0) {
						OpenTextData("FZ-Flow");
						string title = GetText("FlowErrorTitle");
						string message = GetText("FlowError5");
						FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
					}
				} else {
					if (FZ_PanDAForm.FZ_PanDAForm.MoveUnit(UnitNo, UnitNo - 1) != 0) {
						OpenTextData("FZ-Flow");
						string title = GetText("FlowErrorTitle");
						string message = GetText("FlowError5");
						FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
					}
				}
				
				// ユニットリストを編成
				UnitFlow1.RefreshEnabled = false;
				UnitFlow1.MakeUnitFlow();
				// The selection follows the moved unit to UnitNo - 1. If it now sits inside a
				// folder (Level > 0), the parent is expanded, and EnsureVisible uses the item's
				// own UnitNo.
				UnitFlow1.UnitSelect(UnitNo - 1);
				if (UnitFlow1.SelectItem.Level > 0) {
					UnitFlow1.SelectItem.Parent.Expand();
				}
				UnitFlow1.EnsureVisible(UnitFlow1.SelectItem.UnitNo);
				UnitFlow1.RefreshEnabled = true;
				
				PasteFlg = false;
				SetButtonControl();
			} catch (Exception ex) {
				ShowMsgExceptionErr();
			}
		}
		
		/// <summary>
		/// Moves the selected unit down one place. For a folder, the target is last_unitno + 2. For
		/// example, a folder at 3 whose last member is 5 gets target 7, past the unit at 6.
		/// </summary>
		private void btnMoveDown_Click(System.Object sender, System.EventArgs e)
		{
			int UnitNo, thrUnitNo;
			
			try {
				
				UnitNo = UnitFlow1.SelectUnitNo;
				
				// 未選択時
				if (UnitNo == - 1) {
					// ユニットが選択されていません
					OpenTextData("FZ-Flow");
					string title = GetText("FlowErrorTitle");
					string message = GetText("FlowWarnMsg6");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
					return;
				}
				
				// カメラ入力以外が先頭から移動される場合
				if (UnitNo == 0 & isCameraImageUnit(0)) {
					OpenTextData("FZ-Flow");
					string title = GetText("FlowWarnTitle");
					string message = GetText("FlowWarnMsg1") + "\r\n" + GetText("FlowWarnMsg2");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				}
				
				// フォルダか
				if (UnitFlow1.SelectItem.isFolder) {
					
					// フォルダ10階層以上にならないかチェック
					thrUnitNo = UnitFlow1.SelectItem.last_unitno + 2;
					if (!ChkPasteUnitLevel(UnitNo, thrUnitNo)) {
						OpenTextData("FZ-Flow");
						string title = GetText("FlowWarnTitle");
						string message = GetText("FlowWarnMsg5");
						FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
						return;
					}
					
					// フォルダが最後のフォルダでない
					if (thrUnitNo != UnitNo + 1) {
						
						if (!CheckMoveUnitCount(UnitNo)) {
							OpenTextData("FZ-Flow");
							string title = GetText("FlowWarnTitle");
							string message = GetText("MoveUnitConfirm1") + "\r\n" + GetText("MoveUnitConfirm2");
							if (FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK_CANCEL) != DialogResult.OK) {
								return;
							}
						}
						
						if (MoveUnitFolder(UnitNo, thrUnitNo) <= 0) {
							OpenTextData("FZ-Flow");
							string title = GetText("FlowErrorTitle");
							string message = GetText("FlowError5");
							FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
						}
					} else {
						// フォルダの移動
						return;
					}
					
				} else {
					if (FZ_PanDAForm.FZ_PanDAForm.MoveUnit(UnitNo, UnitNo + 1) != 0) {
						OpenTextData("FZ-Flow");
						string title = GetText("FlowErrorTitle");
						string message = GetText("FlowError5");
						FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
					}
				}
				
				// ユニットリストを編成
				UnitFlow1.RefreshEnabled = false;
				UnitFlow1.MakeUnitFlow();
				// The selection goes to UnitNo + 1 even after a folder move. For example, moving
				// the folder at 3 selects unit 4.
				UnitFlow1.UnitSelect(UnitNo + 1);
				if (UnitFlow1.SelectItem.Level > 0) {
					UnitFlow1.SelectItem.Parent.Expand();
				}
				UnitFlow1.EnsureVisible(UnitFlow1.SelectItem.UnitNo);
				UnitFlow1.RefreshEnabled = true;
				
				PasteFlg = false;
				SetButtonControl();
			} catch (Exception ex) {
				ShowMsgExceptionErr();
			}
		}
		
		/// <summary>
		/// Opens a rename dialog prefilled with the unit's current title as both Source and
		/// Destination. On OK, UnitRename applies Destination. The list item's Title is then
		/// reloaded with GetUnitTitle instead of being copied from the dialog.
		/// </summary>
		private void btnRename_Click(System.Object sender, System.EventArgs e)
		{
			int UnitNo;
			try {
				
				UnitNo = UnitFlow1.SelectUnitNo;
				
				// 未選択時
				if (UnitNo == - 1) {
					// ユニットが選択されていません
					OpenTextData("FZ-Flow");
					string title = GetText("FlowErrorTitle");
					string message = GetText("FlowWarnMsg6");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
					return;
				}
				
				using (UnitRenameForm renameForm = new UnitRenameForm()) {
					renameForm.Source = FZ_PanDAForm.FZ_PanDAForm.GetUnitTitle(UnitNo);
					renameForm.Destination = FZ_PanDAForm.FZ_PanDAForm.GetUnitTitle(UnitNo);
					renameForm.UnitNo = UnitNo;
					
					if (renameForm.ShowDialog() == DialogResult.OK) {
						UnitRename(renameForm.Destination, UnitNo);
						UnitFlow1.RefreshEnabled = false;
						// SelectItem is assumed to still be unit UnitNo here, because the
						// selection was not changed while the dialog was open.
						UnitFlow1.SelectItem.Title = FZ_PanDAForm.FZ_PanDAForm.GetUnitTitle(UnitNo);
						UnitFlow1.RefreshEnabled = true;
					}
				}
				
				PasteFlg = false;
				SetButtonControl();
			} catch (Exception ex) {
				ShowMsgExceptionErr();
			}
		}
		#region "マウスのクリック時の処理"
		/// <summary>
		/// SelItem is cleared when no node is selected, and also for top-level nodes, which have no
		/// Parent. Only child nodes resolve to an item, through manager.GetItem(ImageIndex).
		/// </summary>
		private void tvwItemList_MouseDown(Object sender, System.Windows.Forms.MouseEventArgs e)
		{
			if (tvwItemList.SelectedNode == null) {
				SelItem = null;
				return;
			}
			if (tvwItemList.SelectedNode.Parent == null) {
				SelItem = null;
				return;
			}
			
			SelItem = manager.GetItem(tvwItemList.SelectedNode.ImageIndex);
		}
		
		private void UnitFlow1_MouseDown(System.Object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// Clicking the flow list clears the item chosen in the tree before the buttons are
			// updated.
			SelItem = null;
			SetButtonControl();
		}
		#endregion

#region "終了ボタン"
		private void btnClose_Click(System.Object sender, System.EventArgs e)
		{
			Close();
		}
		#endregion
		
		private void btnHelp_Click(System.Object sender, System.EventArgs e)
		{
			OpenTextData("FZ-Flow");
			// The help file name comes from the text data under the key "HelpFlow".
			string FileName = GetText("HelpFlow");
			FZ_FormBase.FZ_FormBase.ShowHelp(FileName);
		}
		
		#region "セーブ＆ロード"
		/// <summary>
		/// Sets sceneNo, unitNo, unitCount, SaveFileName and checkRet as form fields before
		/// SaveProgress runs. The default name is built as 'S' + scene + '_U' + unit + '_' + ident
		/// + '.unt'; for example, scene 2, unit 5 gives "S2_U5_&lt;ident&gt;.unt".
		/// </summary>
		private void btnSaveUnit_Click(System.Object sender, System.EventArgs e)
		{
			// 保存シーン番号
			sceneNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo();
			// 開始位置
			unitNo = UnitFlow1.SelectUnitNo;
			// 保存するユニットの数
			unitCount = 1;
			
			FZ_CustomControl.UnitFlowItem uItem;
			string itemIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo);
			// ファイル名
			string defaultFileName = "S" + sceneNo + "_U" + unitNo + "_" + itemIdent + ".unt";
			
			// ユニットの種別を判定する
			// フォルダの場合はユニットの数を取得する
			if (itemIdent == FOLDER_ST) {
				uItem = UnitFlow1.GetUnitFlowItem(unitNo);
				// A folder is saved together with its contents. For example, a folder at 5 whose
				// last_unitno is 9 gives unitCount 5 (units 5 to 9).
				unitCount = uItem.last_unitno - unitNo + 1;
			}
			
			using (FZ_CustomControl.FileExplorer selectForm = new FZ_CustomControl.FileExplorer()) {
				
				// 選択したファイル名、選択フィルタなどを保存する
				OpenTextData("FZ-Flow");
				selectForm.Filter = GetText("UnitFile");
				selectForm.FilterIndex = 0;
				// 最上位のフォルダを指定する
				selectForm.RootFolder = FZ_PanDASupport.FZ_SharedClass.GetFolderPath(FZ_PanDASupport.FZ_SharedClass.FOLDERNAME.WORK);
				// 保存フォルダを指定する
				selectForm.SelectedFolder = FZ_PanDASupport.FZ_SharedClass.GetFolderPath(FZ_PanDASupport.FZ_SharedClass.FOLDERNAME.LAST_UNIT_SAVE);
				// 起動フォルダ以下にあるパスを相対パスにする
				selectForm.ExSupportFolder = new string[] {"RAMDISK"};
				selectForm.SelectedFile = defaultFileName;
				// The dialog's DialogResult is cast to CONFIRM_RETURN. SaveFileName is composed
				// before the cancel check, so it is set even when the dialog is cancelled.
				checkRet = (FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN)selectForm.ShowDialog();
				
				// 保存フォルダ名と保存ファイル名を取得する
				SaveFileName = FZ_PanDASupport.FZ_SharedClass.SetTerminateBackslash(selectForm.SelectedFolder) + selectForm.SelectedFile;
				
				// キャンセルかチェックする
				if (checkRet == FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN.CANCELED) {
					return;
				}
				
				// Cancelling the progress dialog returns immediately; there is no rebuild or
				// button update on the save path.
				using (var processForm = new FZ_PanDASupport.SaveProgressForm(SaveProgress, null, 1, 0)) {
					if (processForm.ShowDialog() == DialogResult.Cancel) {
						return;
					}
				}
			}
		}
		
		/// <summary>
		/// Loads a unit file at the selected position. The count limit is checked only after a file
		/// has been chosen. Cancelling the progress dialog rebuilds the list and returns; otherwise
		/// loadRet decides whether the result is checked and shown.
		/// </summary>
		private void btnLoadUnit_Click(System.Object sender, System.EventArgs e)
		{
			// 読込開始位置
			unitNo = UnitFlow1.SelectUnitNo;
			int loadErr = 0;
			
			using (FZ_CustomControl.FileExplorer selectForm = new FZ_CustomControl.FileExplorer()) {
				
				// 選択したファイル名、選択フィルタなどを保存する
				OpenTextData("FZ-Flow");
				selectForm.ModeOpen = true;
				selectForm.Filter = GetText("UnitFile");
				selectForm.FilterIndex = 0;
				// 最上位のフォルダを指定する
				selectForm.RootFolder = FZ_PanDASupport.FZ_SharedClass.GetFolderPath(FZ_PanDASupport.FZ_SharedClass.FOLDERNAME.WORK);
				// 保存フォルダを指定する
				selectForm.SelectedFolder = FZ_PanDASupport.FZ_SharedClass.GetFolderPath(FZ_PanDASupport.FZ_SharedClass.FOLDERNAME.LAST_UNIT_SAVE);
				// 起動フォルダ以下にあるパスを相対パスにする
				selectForm.ExSupportFolder = new string[] {"RAMDISK"};
				checkRet = (FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN)selectForm.ShowDialog();
				
				// 保存フォルダ名と保存ファイル名を取得する
				LoadFileName = FZ_PanDASupport.FZ_SharedClass.SetTerminateBackslash(selectForm.SelectedFolder) + selectForm.SelectedFile;
				
				// キャンセルかチェックする
				if (checkRet == FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN.CANCELED) {
					return;
				}
				
				// 1万ユニットを超える場合処理を終了
				if (UnitFlow1.UnitCount > MaxUnitCount) {
					// 行の挿入ができません。
					OpenTextData("FZ-Flow");
					string title = GetText("FlowErrorTitle");
					string message = GetText("FlowError1") + "\r\n" + GetText("FlowError2");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message.Replace(";", "\r\n"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
					return;
				}
				
				using (var progress = new FZ_PanDASupport.SaveProgressForm(LoadProgress, null, 1, 2)) {
					if (progress.ShowDialog() == DialogResult.Cancel) {
						UnitFlow1.MakeUnitFlow();
						return;
					}
				}
			}
			
			// loadRet is read only after the progress dialog closes with a result other than
			// Cancel; 0 lets the post-load checks run.
			if (loadRet == 0) {
				UnitFlow1.RefreshEnabled = false;
				UnitFlow1.MakeUnitFlow();
				
				// 挿入ユニットがフォルダ10階層を超えるかチェック
				for (int i = unitNo; i <= UnitFlow1.GetUnitFlowItem(unitNo).last_unitno; i++) {
					if (UnitFlow1.GetUnitFlowItem(i).Level > MAX_FOLDER_LEVEL) {
						DeleteUnitFolder(unitNo);
						// ユニットリストを編成
						UnitFlow1.MakeUnitFlow();
						
						OpenTextData("FZ-Flow");
						string title = GetText("FlowWarnTitle");
						string message = GetText("FlowWarnMsg5");
						FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
						
						loadErr = -1;
						break;
					}
				}
				
				// '&' does not short-circuit, so GetUnitItemIdent runs even after a depth failure.
				// FlowWarnMsg10 is shown only when loadErr is 0 and the unit at unitNo is a
				// folder.
				if (loadErr == 0 & FZ_PanDAForm.FZ_PanDAForm.GetUnitItemIdent(unitNo) == FOLDER_ST) {
					OpenTextData("FZ-Flow");
					// フォルダのみのため次に移動できません
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(GetText("FlowWarnTitle"), GetText("FlowWarnMsg10"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				}
				
				// The check here is the opposite of the insert handlers': it warns when position 0
				// holds a unit for which isCameraImageUnit returns false.
				if (!isCameraImageUnit(unitNo) & unitNo == 0) {
					OpenTextData("FZ-Flow");
					string title = GetText("FlowWarnTitle");
					string message = GetText("FlowWarnMsg1") + "\r\n" + GetText("FlowWarnMsg2");
					FZ_PanDASupport.FZ_SharedClass.ShowMsg(title, message, FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK);
				}
				
				// 挿入位置にユニットを選択する
				UnitFlow1.UnitSelect(unitNo);
				// 挿入位置にユニットまでスクロールする
				UnitFlow1.EnsureVisible(unitNo);
				UnitFlow1.RefreshEnabled = true;
				
				// メモリの空き容量が三分の一まで減少したら
				// ユーザーがメモリの解放を選択できるようにする
				FZ_PanDASupport.FZ_SharedClass.CheckMemoryRemain();
				
				// As after an insertion, the image window is pointed at the load position with
				// subNo 0.
				ImageWindowS.unitNo = unitNo;
				ImageWindowS.subNo = 0;
				
				PasteFlg = false;
				SetButtonControl();
			}
		}
		#endregion
	}
}
