/*
 * Edits the unit flow from the editor's buttons and drags: delete, copy and paste, and
 * drag-and-drop moves of single units or whole folders, a folder being a start unit, its units and
 * an end unit. Each handler runs its checks first (selection, the end item, folder ends, nesting
 * depth, a drop inside the moved folder, a camera image at unit 0), then turns UnitFlow1's drawing
 * off, calls the unit operations, rebuilds the flow and reselects a unit. Copy and Delete both
 * fill m_CopyItemArray from the selection, Paste reads it, and PasteFlg gates Paste in
 * SetButtonControl.
 */
using Microsoft.VisualBasic;

using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Windows.Forms;
namespace FZ_Flow
{
    public partial class FZ_FlowForm : FZ_PanDAForm.FZ_PanDAForm
    {
        #region フォルダ操作のコード 

        /// <summary>
        /// ユニットを下段へコピーする（選択時コピーからの処理）
        /// </summary>
        private int CopyUnitFolder2(int m_SrcNo, int m_DestNo)
        {
            // Copies one unit chosen in UnitFlow2 from scene SelectSceneNo to m_DestNo and returns
            // how many units were placed; a folder start brings every unit up to its last_unitno,
            // one copy at a time. Example: start 5, unit 6 and end 7 copied to 10 land at 10, 11
            // and 12, and the result is 3; a folder end returns 0 without copying, which
            // AddItemArray2 does not count as a failure.
            int i;
            FZ_CustomControl.UnitFlowItem scItem;
            // nLevel counts the folders opened in the copy and not yet closed; the folder's own
            // start makes it 1 after the first unit.
            int nLevel;
            int nCount = 0;

            nLevel = 0;
            scItem = this.UnitFlow2.GetUnitFlowItem(m_SrcNo);

            // フォルダ終了は、コピーしない
            if ((scItem.ItemIdent ?? "") == (FOLDER_ED ?? ""))
                return nCount;

            // フォルダーかどうか判定
            if (scItem.isFolder & (scItem.ItemIdent ?? "") == (FOLDER_ST ?? ""))
            {
                int loopTo = scItem.last_unitno;
                for (i = scItem.UnitNo; i <= loopTo; i++)
                {
                    // ユニットの識別子を退避
                    string sNextIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(this.SelectSceneNo, i);

                    // コピー先へペースト
                    if (FZ_PanDAForm.FZ_PanDAForm.CopyUnit(this.SelectSceneNo, i, m_DestNo + nCount, 1) != 0)
                    {
                        // If the copy of unit 7 in the example fails, 10 and 11 are already in
                        // place and nLevel is 1, so one folder end is inserted at 12 to close the
                        // copy, and the 0 returned makes AddItemArray2 stop.
                        int loopTo1 = nLevel;
                        for (int j = 1; j <= loopTo1; j++)
                            // エラーの場合は、フォルダ終了を挿入して復旧
                            FZ_PanDAForm.FZ_PanDAForm.InsertUnit(m_DestNo + nCount, FOLDER_ED);
                        return 0;
                    }

                    // フォルダの入れ子を判定
                    if ((sNextIdent ?? "") == (FOLDER_ST ?? ""))
                        nLevel += 1;
                    if ((sNextIdent ?? "") == (FOLDER_ED ?? ""))
                        nLevel += -1;

                    // 挿入位置はインクリメント
                    nCount += 1;
                }
            }
            else
            {
                if (FZ_PanDAForm.FZ_PanDAForm.CopyUnit(this.SelectSceneNo, scItem.UnitNo, m_DestNo, 1) != 0)
                {
                    return 0;
                }
                nCount = 1;
            }
            return nCount;
        }

        /// <summary>
        /// Deletes the units saved in m_CopyItemArray from the last one back, so each delete leaves
        /// the numbers of the units before it unchanged. When m_Silent is false, a folder raises a
        /// Yes/No question until the dialog sets bAskedToUser; the answer stays in nRet, so later
        /// folders follow it. The first unit that removes nothing, a folder end among them, ends
        /// the loop with an error.
        /// </summary>
        internal void RemoveItemArray(bool m_Silent = true)
        {
            int i;
            bool bAskedToUser = false;
            int nRet = 0;

            try
            {
                for (i = m_CopyItemCount - 1; i >= 0; i -= 1)
                {
                    if (!bAskedToUser & !m_Silent & this.ChkFolderSelected(m_CopyItemArray[i]))
                    {
                        // フォルダを削除しようとしたときのメッセージ
                        this.UnitFlow1.MakeUnitFlow(true);
                        // The flow is rebuilt with the folder selected, scrolled into view and
                        // drawn, so the question is shown beside its folder; drawing goes off
                        // again after the answer.
                        this.UnitFlow1.UnitSelect(m_CopyItemArray[i]);
                        this.UnitFlow1.EnsureVisible(m_CopyItemArray[i]);
                        this.UnitFlow1.RefreshEnabled = true;

                        nRet = (int)FZ_CustomControl.MessageDialog.Show(this.GetText("DeleteExplain3") + "\r\n" + this.GetText("DeleteExplain2"), this.GetText("DeleteTitle"), MessageBoxButtons.YesNo, ref bAskedToUser);
                        this.UnitFlow1.RefreshEnabled = false;
                    }

                    // A unit is deleted when silent, when the last answer was Yes, or when it is
                    // no folder; a No spares only folders.
                    if (m_Silent | (nRet == (int)DialogResult.Yes) | !this.ChkFolderSelected(m_CopyItemArray[i]))
                    {
                        var deletedCount = this.DeleteUnitFolder(m_CopyItemArray[i]);
                        // A result below 1 ends the whole loop, so the units earlier in the list
                        // stay.
                        if (deletedCount < 1)
                        {
                            // エラーメッセージ
                            this.OpenTextData("FZ-Flow");
                            FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowErrorTitle"), this.GetText("FlowError3"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                            return;
                        }
                    }
                } // i
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                var da = ex;
                this.ShowMsgExceptionErr();
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// ユニットを削除（フォルダかどうか判定）
        /// </summary>
        private int DeleteUnitFolder(int m_UnitNo)
        {
            // Deletes one unit, or a folder with all its units, and returns the count removed; 0
            // means nothing or only part was removed. Example: a folder from 4 to 7 deletes 7, 6,
            // 5 and 4 in that order and returns 4.
            int i;
            FZ_CustomControl.UnitFlowItem scItem;
            int nCount = 0;

            scItem = this.UnitFlow1.GetUnitFlowItem(m_UnitNo);

            // フォルダ終了は、削除しない
            if ((scItem.ItemIdent ?? "") == (FOLDER_ED ?? ""))
                return nCount;

            // フォルダーかどうか判定
            if (scItem.isFolder & (scItem.ItemIdent ?? "") == (FOLDER_ST ?? ""))
            {
                // 終わりが無いフォルダを切り離す処理
                if ((FZ_FormBase.FZ_FormBase.GetUnitItemIdent(scItem.last_unitno) ?? "") != (FOLDER_ED ?? ""))
                {
                    // When the unit at last_unitno is no folder end, the folder is taken as open:
                    // only its start is deleted, its units stay, and 1 is returned without
                    // checking DeleteUnit's result.
                    FZ_PanDAForm.FZ_PanDAForm.DeleteUnit(scItem.UnitNo);
                    return 1;
                }

                // 項目削除
                int loopTo = scItem.UnitNo;
                for (i = scItem.last_unitno; i >= loopTo; i += -1)
                {
                    if (FZ_PanDAForm.FZ_PanDAForm.DeleteUnit(i) != 0)
                    {
                        // A failure returns 0 with the later units already gone.
                        return 0;
                    }
                    nCount += 1;
                }
            }
            else
            {
                if (FZ_PanDAForm.FZ_PanDAForm.DeleteUnit(scItem.UnitNo) != 0)
                    return 0;
                nCount = 1;
            }
            return nCount;
        }

        /// <summary>
        /// ユニットを移動（フォルダかどうか判定）
        /// </summary>
        private int MoveUnitFolder(int m_SrcNo, int m_DstNo)
        {
            // Moves a unit or a whole folder to the drop position m_DstNo and returns the units
            // counted as moved, 0 on a folder end or a failure; UnitFlow1_ItemDragDrop uses the
            // count to find the new selection.
            int i;
            FZ_CustomControl.UnitFlowItem scItem;
            int nCount = 0;

            int nDestNo;
            int nFolderEnd;

            scItem = this.UnitFlow1.GetUnitFlowItem(m_SrcNo);

            // フォルダ終了は、移動しない
            if ((scItem.ItemIdent ?? "") == (FOLDER_ED ?? ""))
                return nCount;

            // フォルダーかどうか判定
            if (scItem.isFolder & (scItem.ItemIdent ?? "") == (FOLDER_ST ?? ""))
            {
                // Down the list the unit at m_SrcNo is moved each time, so the folder leaves from
                // its start; up the list the unit at last_unitno is moved each time, so it leaves
                // from its end. Both loops run once per unit from UnitNo to last_unitno, and a
                // failure returns 0 with the units already moved left where they went.
                if (m_SrcNo < m_DstNo)
                {
                    // 下方向へ移動->現在のフォルダー開始を最後にして移動
                    var loopTo = scItem.last_unitno;
                    for (i = scItem.UnitNo; i <= loopTo; i++)
                    {
                        if (this._MoveUnit(m_SrcNo, m_DstNo) != 0)
                            return 0;
                        nCount += 1;
                    }
                }
                else
                {
                    // 上方向へ移動->現在のフォルダー終了を最初にして移動
                    var loopTo1 = scItem.last_unitno;
                    for (i = scItem.UnitNo; i <= loopTo1; i++)
                    {
                        if (this._MoveUnit(scItem.last_unitno, m_DstNo) != 0)
                            return 0;
                        nCount += 1;
                    }
                }
            }
            else
            {
                // nDestNo receives the position after _MoveUnit's correction.
                nDestNo = 0;
                if (this._MoveUnit(scItem.UnitNo, m_DstNo, ref nDestNo) != 0)
                    return 0;

                // If a folder starts at that position the count is its size instead of 1: a folder
                // from 6 to 8 at nDestNo 6 gives 3.
                nFolderEnd = FZ_FormBase.FZ_FormBase.GetUnitInfo(nDestNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.uni_Last_UnitNo);
                if (nFolderEnd < 0)
                {
                    nCount = 1;
                }
                else
                {
                    // 移動先に既にフォルダがあった場合の移動カウント(単一ユニットの移動であったとする)
                    nCount = nFolderEnd - nDestNo + 1;
                }
            }
            return nCount;
        }

        private int _MoveUnit(int m_SrcNo, int m_DstNo)
        {
            int d = 0;
            return _MoveUnit(m_SrcNo, m_DstNo, ref d);
        }
        /// <summary>
        /// Moves the unit at m_SrcNo with MoveUnit and returns its result, 0 when no move was
        /// needed. Moving down, the target is lowered by the units at m_SrcNo: the folder's span
        /// when GetUnitInfo gives a last unit, else 1. Example: unit 3 dropped at 8 becomes
        /// MoveUnit(3, 7); a folder from 3 to 5 dropped at 8 becomes MoveUnit(3, 5).
        /// </summary>
        private int _MoveUnit(int m_SrcNo, int m_DstNo, ref int destNo)
        {
            int nRet = 0;
            if (m_SrcNo < m_DstNo)
            {
                // 移動元から移動先が大きい場合、フォルダを考慮して移動先の位置を補正して移動
                int nFolderEnd = FZ_FormBase.FZ_FormBase.GetUnitInfo(m_SrcNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.uni_Last_UnitNo);
                int nFolderCount = 1;
                if (nFolderEnd >= 0)
                    nFolderCount = nFolderEnd - m_SrcNo + 1;
                m_DstNo -= nFolderCount;
            }
            // When the correction brings the target back to m_SrcNo, MoveUnit is not called and 0
            // counts as success; destNo still receives the corrected target.
            if (m_SrcNo != m_DstNo)
            {
                nRet = FZ_PanDAForm.FZ_PanDAForm.MoveUnit(m_SrcNo, m_DstNo);
            }
            destNo = m_DstNo;
            return nRet;
        }

        /// <summary>
        /// Refused when the folder depth inside the source plus the target's level exceeds
        /// MAX_FOLDER_LEVEL; for example Level_Under 2 and a target at Level 1 give 3.
        /// </summary>
        private bool ChkPasteUnitLevel(int m_SrcNo, int m_DstNo)
        {
            FZ_CustomControl.UnitFlowItem scDst = this.UnitFlow1.GetUnitFlowItem(m_DstNo);
            FZ_CustomControl.UnitFlowItem scSrc = this.UnitFlow1.GetUnitFlowItem(m_SrcNo);

            if (scSrc.Level_Under + scDst.Level > MAX_FOLDER_LEVEL)
                return false;

            return true;
        }

        /// <summary>
        /// The same depth check with the source taken from UnitFlow2, the other scene's list.
        /// </summary>
        private bool ChkPasteUnitLevel2(int m_SrcNo, int m_DstNo)
        {
            FZ_CustomControl.UnitFlowItem scDst = this.UnitFlow1.GetUnitFlowItem(m_DstNo);
            FZ_CustomControl.UnitFlowItem scSrc = this.UnitFlow2.GetUnitFlowItem(m_SrcNo);

            if (scDst.Level + scSrc.Level_Under > MAX_FOLDER_LEVEL)
                return false;

            return true;
        }

        /// <summary>
        /// Only a folder can fail: last_unitno minus UnitNo, one less than its unit count, must
        /// stay below MaxMoveUnit. A folder from 10 to 19 gives 9 and fails when MaxMoveUnit is 9
        /// or less; the drag handler then asks before moving.
        /// </summary>
        private bool CheckMoveUnitCount(int m_UnitNo)
        {
            FZ_CustomControl.UnitFlowItem scSrc = this.UnitFlow1.GetUnitFlowItem(m_UnitNo);

            // 対象ユニット数が上限を超えていないか？
            if (scSrc.isFolder && (scSrc.last_unitno - scSrc.UnitNo) >= MaxMoveUnit)
                return false;

            return true;
        }

        /// <summary>
        /// A folder may not go to a unit inside itself at another level: the loop refuses when
        /// m_DstNo lies from the folder's UnitNo to its last_unitno and has a level other than the
        /// folder's. The folder's own start passes, and a source that is no folder always passes.
        /// </summary>
        private bool ChkPasteToChild(int m_SrcNo, int m_DstNo)
        {
            FZ_CustomControl.UnitFlowItem scDst = this.UnitFlow1.GetUnitFlowItem(m_DstNo);
            int i;
            FZ_CustomControl.UnitFlowItem scSrc = this.UnitFlow1.GetUnitFlowItem(m_SrcNo);

            // 移動の場合は、移動先がフォルダー先頭配下の一致レベルは移動できない
            if (scSrc.isFolder)
            {
                int loopTo = scSrc.last_unitno;
                for (i = scSrc.UnitNo; i <= loopTo; i++)
                {
                    if (scDst.UnitNo == i & scSrc.Level != scDst.Level)
                        return false;
                }
            }
            return true;
        }

        /// <summary>
        /// フォルダが選択されているかどうか
        /// </summary>
        private bool ChkFolderSelected(object m_UnitNo)
        {
            // A null item gives false.
            var scItem = this.UnitFlow1.GetUnitFlowItem(Conversions.ToInteger(m_UnitNo));

            if (scItem is object)
            {
                // ユニットタイプがフォルダかどうか
                if (scItem.UnitType == 1)
                    return true;

                // フォルダの設定が付いているかどうか
                if (scItem.isFolder)
                    return true;
            }
            return false;
        }

        #endregion 

        /// <summary>
        /// Deletes the selected units after the confirmation dialog. A camera image at unit 0 only
        /// brings a warning; in single-selection mode the end item and a folder end are refused.
        /// PasteFlg is cleared after the dialog.
        /// </summary>
        private void btnDelete_Click(object sender, EventArgs e)
        {
            FZ_CustomControl.UnitFlowItem scFolder;
            int unitNo;

            // ユニットが選択されていない場合は？
            if (this.UnitFlow1.SelectedItemArray.Count == 0)
            {
                this.PasteFlg = false;
                // 警告メッセージ
                this.OpenTextData("FZ-Flow");
                FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowErrorTitle"), this.GetText("FlowWarnMsg6"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                return;
            }

            // 削除するユニットを退避
            unitNo = this.UnitFlow1.SelectItem.UnitNo;
            // From here m_CopyItemArray holds the units to delete, replacing what Copy saved.
            this.SetSelectedItemArray();

            // カメラ画像の先頭は警告を表示
            if (!chkSelCnt.Checked & unitNo == 0)
            {
                // The warning does not stop the delete; with several selected, the test below
                // looks at the first saved unit instead.
                if (this.isCameraImageUnit(0))
                {
                    // 警告メッセージ
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg1") + "\r\n" + this.GetText("FlowWarnMsg2"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                }
            }
            else if( chkSelCnt.Checked & m_CopyItemArray[0] == 0 )
            {
                if (this.isCameraImageUnit(0))
                {
                    // 警告メッセージ
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg1") + "\r\n" + this.GetText("FlowWarnMsg2"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                }

            }

            // 終了は「システム終了」扱い   
            if (!chkSelCnt.Checked  )
            {
                // The item numbered UnitCount, one past the last unit, is the flow's end and
                // cannot be deleted.
                if (unitNo == this.UnitFlow1.UnitCount)
                {
                     // 警告メッセージ
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg8"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                    return;
                }


                // A folder end alone is refused; it goes when its folder start is deleted.
                scFolder = this.UnitFlow1.GetUnitFlowItem(unitNo);
                if ((scFolder.ItemIdent ?? "") == (FOLDER_ED ?? ""))
                {
                    // 警告メッセージ
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg8"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                    return;
                }
            }

            // 削除確認ダイアログ
            using (var f = new DeleteConfirmForm())
            {
                var r = f.ShowDialog();

                if ( r == DialogResult.Yes )
                {
                    this.UnitFlow1.RefreshEnabled = false;
                    // 先頭のユニット番号を退避し、再選択できるようにする
                    unitNo = m_CopyItemArray[0];
                    // RemoveItemArray(false) asks before folders; the first saved number is
                    // reselected after the rebuild, whatever unit now stands there.
                    this.RemoveItemArray(false);
                    this.UnitFlow1.RefreshEnabled = false;
                    this.UnitFlow1.MakeUnitFlow();

                    // 退避したユニット番号を再選択する
                    this.UnitFlow1.UnitSelect(unitNo);
                    this.UnitFlow1.EnsureVisible(unitNo);
                    this.UnitFlow1.RefreshEnabled = true;

                    FZ_PanDASupport.FZ_SharedClass.CheckMemoryRemain();
                }
            }

            this.PasteFlg = false;
            this.SetButtonControl();
        }

        /// <summary>
        /// The setting is saved as "True" or "False", the text Form1_Load compares with
        /// true.ToString() at the next start.
        /// </summary>
        private void chkSizeUnitlist_CheckStateChanged(object sender, EventArgs e)
        {
            FlowSizeSetting();
            // ユーザー保存する
            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "FlowUnitListSize", this.chkSizeUnitlist.Checked.ToString());
        }

        /// <summary>
        /// Both lists get the same item height with their drawing off, so each redraws once.
        /// </summary>
        private void FlowSizeSetting()
        {
            this.UnitFlow1.RefreshEnabled = false;
            this.UnitFlow2.RefreshEnabled = false;
            if (this.chkSizeUnitlist.Checked)
            {
                this.UnitFlow1.ItemHeight = UNITFLOWSIZE_LARGE;
                this.UnitFlow2.ItemHeight = UNITFLOWSIZE_LARGE;
            }

            else
            {
                this.UnitFlow1.ItemHeight = UNITFLOWSIZE_NORMAL;
                this.UnitFlow2.ItemHeight = UNITFLOWSIZE_NORMAL;
            }
            this.UnitFlow1.RefreshEnabled = true;
            this.UnitFlow2.RefreshEnabled = true;
        }

        /// <summary>
        /// Saves the selection for Paste. PasteFlg is cleared first, so a refused copy leaves Paste
        /// disabled even after an earlier successful copy.
        /// </summary>
        private void btnCopy_Click(object sender, EventArgs e)
        {
            this.PasteFlg = false;
            // Refused when nothing is selected, or in single-selection mode when the end item is
            // selected; & binds tighter than |.
            if (this.UnitFlow1.SelectedItemArray.Count == 0 | !chkSelCnt.Checked & this.UnitFlow1.SelectUnitNo == this.UnitFlow1.UnitCount)
            {
                // 警告メッセージ
                this.PasteFlg = false;
                this.OpenTextData("FZ-Flow");
                FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowErrorTitle"), this.GetText("FlowWarnMsg6"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                this.SetButtonControl();
                return;
            }

            // レベル判定
            if (!this.ChkSelectedItemArray())
            {
                this.OpenTextData("FZ-Flow");
                FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg3"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                SetButtonControl();
                return;
            }

            // コピー退避
            this.SetSelectedItemArray();
            // 再描画
            this.UnitFlow1.Refresh();
            // Paste stays enabled until Delete, a drag or another Copy clears PasteFlg.
            this.PasteFlg = true;
            this.SetButtonControl();
        }

        /// <summary>
        /// Pastes the saved units at the selected unit's position. After the checks, AddItemArray
        /// copies them with drawing off; the flow is rebuilt even after a failure so a partial
        /// paste shows, and the first pasted position is selected and shown in the image window.
        /// PasteFlg stays set, so the same units can be pasted again.
        /// </summary>
        private void btnPaste_Click(object sender, EventArgs e)
        {
            int i;
            int destNo;

            // The limit is tested on the flow as it stands; the size of the paste is not added.
            if (this.UnitFlow1.UnitCount > MaxUnitCount)
            {
                // エラーメッセージ
                this.OpenTextData("FZ-Flow");
                string sErrMsg;
                sErrMsg = this.GetText("FlowError1") + "\r\n" + this.GetText("FlowError2");
                FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowErrorTitle"), sErrMsg.Replace(";", "\r\n"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                return;
            }

            try
            {
                if (this.UnitFlow1.SelectUnitNo == -1)
                {
                    // ペースト先を選ばない場合は？
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowErrorTitle"), this.GetText("FlowWarnMsg6"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                    return;
                }

                destNo = this.UnitFlow1.SelectItem.UnitNo;

                // A paste at unit 0 before a camera image only warns and goes on.
                if (destNo == 0 & isCameraImageUnit(0))
                {
                    // 警告メッセージ
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg1") + "\r\n" + this.GetText("FlowWarnMsg2"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                }

                if (m_CopyItemCount <= 0)
                {
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowErrorTitle"), this.GetText("FlowWarnMsg6"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                    return;
                }

                // 移動の場合は、移動先がフォルダー先頭配下の一致レベルは移動できない
                var loopTo = m_CopyItemCount - 1;
                // Every saved unit is checked against the target before any copy, so a refused
                // paste changes nothing.
                for (i = 0; i <= loopTo; i++)
                {
                    if (!this.ChkPasteToChild(m_CopyItemArray[i], destNo))
                    {
                        // 警告メッセージ
                        this.OpenTextData("FZ-Flow");
                        FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg4"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                        return;
                    }
                }

                // フォルダ判定
                int loopTo1 = m_CopyItemCount - 1;
                for (i = 0; i <= loopTo1; i++)
                {
                    if (!this.ChkPasteUnitLevel(m_CopyItemArray[i], destNo))
                    {
                        // 警告メッセージ
                        this.OpenTextData("FZ-Flow");
                        FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg5"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                        return;
                    }
                }

                // フォルダ一塊の選択がされているかどうか
                if (m_CopyItemArray.Length > 1 | ChkFolderSelected(m_CopyItemArray[0]))
                {
                    // 警告メッセージ
                    this.OpenTextData("FZ-Flow");
                    // Several units or a folder bring a warning only; the paste goes on.
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg9"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                }

                this.UnitFlow1.RefreshEnabled = false;
                // AddItemArray shifts the source numbers of saved units at or after destNo by what
                // it has already pasted.
                if (!this.AddItemArray(destNo))
                {
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowErrorTitle"), (this.GetText("FlowError1") + "\r\n" + this.GetText("FlowError2")).Replace(";", "\r\n"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                }

                this.UnitFlow1.RefreshEnabled = false;
                this.UnitFlow1.MakeUnitFlow();
                this.UnitFlow1.UnitSelect(destNo);
                this.UnitFlow1.EnsureVisible(destNo);
                this.UnitFlow1.RefreshEnabled = true;
                FZ_PanDASupport.FZ_SharedClass.CheckMemoryRemain();
                this.ImageWindowS.unitNo = destNo;
                this.ImageWindowS.subNo = 0;
                this.SetButtonControl();
            }
            catch (System.Exception ex)
            {
                ProjectData.SetProjectError(ex);
                var da = ex;
                this.ShowMsgExceptionErr();
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Moves the dragged unit or folder (FromNode) to the drop item (ToNode). A unit that is no
        /// folder needs a default title; an open folder, the end item and a folder end are refused,
        /// as are drops inside the moved folder and drops that nest too deep. PasteFlg is cleared
        /// after, so Paste waits for a new Copy.
        /// </summary>
        private void UnitFlow1_ItemDragDrop(FZ_CustomControl.UnitFlowItem FromNode, FZ_CustomControl.UnitFlowItem ToNode)
        {
            bool isCameraImage;
            int moveCnt;
            int moveNo = 0;

            moveCnt = 0;
            // With several units selected a drop does nothing.
            if (chkSelCnt.Checked)
                return;

            // 移動前後が同じユニット
            if (FromNode.UnitNo == ToNode.UnitNo - 1)
                return;

            // フォルダーまたはタイトルがある場合に動作
            if (!FromNode.isFolder & (FromNode.GetDefaultTitle() ?? "") == (string.Empty ?? ""))
            {
                return;
            }

            // 終わりのないフォルダの時は移動しない
            if (FromNode.isFolder && (FZ_FormBase.FZ_FormBase.GetUnitItemIdent(FromNode.last_unitno) ?? "") != (FOLDER_ED ?? ""))
                return;

            // A camera image at unit 0 brings a warning when it is moved or dropped on, but the
            // move goes on.
            isCameraImage = this.isCameraImageUnit(0);

            if (FromNode.UnitNo == 0 & isCameraImage | ToNode.UnitNo == 0 & isCameraImage)
            {
                // 警告メッセージ
                this.OpenTextData("FZ-Flow");
                FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg1") + "\r\n" + this.GetText("FlowWarnMsg2"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
            }

            // 移動元が終了またはフォルダ終了の場合は移動しない
            if (!chkSelCnt.Checked)
            {
                if (FromNode.UnitNo == this.UnitFlow1.UnitCount)
                {
                    // 警告メッセージ
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg8"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                    return;
                }

                FZ_CustomControl.UnitFlowItem scFolder;
                scFolder = this.UnitFlow1.GetUnitFlowItem(FromNode.UnitNo);
                if ((scFolder.ItemIdent ?? "") == (FOLDER_ED ?? ""))
                {
                    // 警告メッセージ
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg8"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                    return;
                }
            }


            // 移動の場合は、移動先がフォルダー先頭配下の一致レベルは移動できない 
            if (!this.ChkPasteToChild(FromNode.UnitNo, ToNode.UnitNo))
            {
                // 警告メッセージ
                this.OpenTextData("FZ-Flow");
                FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg4"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                return;
            }

            // フォルダ判定
            if (!this.ChkPasteUnitLevel(FromNode.UnitNo, ToNode.UnitNo))
            {
                // 警告メッセージ
                this.OpenTextData("FZ-Flow");
                FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("FlowWarnMsg5"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                return;
            }

            // Moving up, the moved unit ends at the drop item's number, which becomes the
            // selection.
            moveNo = ToNode.UnitNo;

            // 描画を停止 
            this.UnitFlow1.RefreshEnabled = false;
            if (FromNode.UnitNo > ToNode.UnitNo)
            {
                // A large folder moves only after a Yes; a No turns drawing back on and leaves the
                // flow as it was.
                if (!this.CheckMoveUnitCount(FromNode.UnitNo))
                {
                    this.OpenTextData("FZ-Flow");
                    if (FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("MoveUnitConfirm1") + "\r\n" + this.GetText("MoveUnitConfirm2"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.YES_NO, false) != DialogResult.Yes)
                    {
                        this.UnitFlow1.RefreshEnabled = true;
                        return;
                    }
                }

                // フォルダーの場合は、ユニット数の合計が戻る  
                if (this.MoveUnitFolder(FromNode.UnitNo, ToNode.UnitNo) < 0)
                {
                    this.OpenTextData("FZ-Flow");
                    FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowErrorTitle"), this.GetText("FlowError5"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                }
            }
            else
            {
                int moveTo;
                moveTo = ToNode.UnitNo;

                if (moveTo != FromNode.UnitNo + 1)
                {
                    if (!this.CheckMoveUnitCount(FromNode.UnitNo))
                    {
                        this.OpenTextData("FZ-Flow");
                        if (FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowWarnTitle"), this.GetText("MoveUnitConfirm1") + "\r\n" + this.GetText("MoveUnitConfirm2"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.YES_NO, false) != DialogResult.Yes)
                        {
                            this.UnitFlow1.RefreshEnabled = true;
                            return;
                        }
                    }

                    // 移動したユニット数を退避
                    moveCnt = this.MoveUnitFolder(FromNode.UnitNo, moveTo);
                    // Moving down, the moved units leave the space above the drop item, so the
                    // selection is ToNode.UnitNo minus the count: unit 3 dropped on 8 selects 7, a
                    // folder from 3 to 5 dropped on 8 selects 5.
                    if (moveCnt > 0)
                    {
                        // 移動後の選択位置を求める
                        moveNo = ToNode.UnitNo - moveCnt;
                    }
                    else
                    {
                        this.OpenTextData("FZ-Flow");
                        FZ_PanDASupport.FZ_SharedClass.ShowMsg(this.GetText("FlowErrorTitle"), this.GetText("FlowError5"), FZ_PanDASupport.ConfirmForm.BUTTON_TYPE.OK, false);
                    }
                }
                else
                {
                    moveNo = FromNode.UnitNo;
                }
            }

            // ユニットフローを再構築
            this.UnitFlow1.MakeUnitFlow();
            this.UnitFlow1.UnitSelect(moveNo);
            this.UnitFlow1.RefreshEnabled = true;
            this.PasteFlg = false;
            this.SetButtonControl();
        }
    }
}
