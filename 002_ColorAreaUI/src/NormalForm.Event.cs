/*
 * Event handlers for a form that sets up the mask of an image-processing unit. Control changes are
 * written into the unit with set_UnitDataN, and get_UnitDataN is called with a key to read a value
 * or to run a step whose double result is treated as an error flag, where zero means success. Two
 * helpers keep the reference image number within the layer count of the chosen reference unit.
 * RefreshMask rebuilds the control state from the stored isMask, maskType and staticMaskType
 * values. Freehand painting relies on DrawFlag, which the mouse-down, mouse-move and mouse-up
 * handlers share, and most handlers end by calling imgMain.Refresh so the picture shows the new
 * mask.
 */
using FZ_FormBase;
using FZ_CustomControl;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Windows.Forms;



namespace ColorArea_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {
        /// <summary>
        /// When checked, switches to the arbitrary-area mask: stores staticMaskType 0 and unsets
        /// the reference unit, then selects edit mode 2. When unchecked, stores staticMaskType 1
        /// and checks the stored unit again, which may clear it. It then discards the seed figures
        /// and selects edit mode 3.
        /// </summary>
        private void rdAnyMask_CheckedChanged(System.Object sender, System.EventArgs e)
        {
            // 任意領域マスクのラジオボタン

            if (rdAnyMask.Checked == true)
            {
                // 静止画領域指定
                this.set_UnitDataN("staticMaskType", 0.0);

                // 入力画像,登録画像を無効にする
                this.set_UnitDataN("StaticUnitNo", -1.0);
                // ユニットコンボボックスの選択値
                ucbStaticMaskUnit.ItemNo = (int)Math.Round(this.get_UnitDataN("StaticUnitNo"));

                // 「最大値参照用」で編集モード
                ChangeMaskEditMode(2);
            }
            else
            {
                // 入力画像,登録画像位置合わせ時に設定した領域及び図形を使用して算出

                // 静止画領域指定
                this.set_UnitDataN("staticMaskType", 1.0);

                // 選択ユニット番号に有効な画像が登録されているか確認
                var figureValueSet = this.vscStaticImageNum;
                // Properties cannot be passed by ref in C#, so the control is copied into a local
                // variable, passed by ref, and written back on the next line.
                this.MakeStaticFigureList((int)Math.Round(this.get_UnitDataN("StaticUnitNo")), ref figureValueSet);
                this.vscStaticImageNum = figureValueSet;

                // 図形リストの初期化
                ClearMaskSeedFigure();

                // 画像参照用で編集モード
                ChangeMaskEditMode(3);
            }

            // 画像を再表示する
            imgMain.Refresh();
        }

        /// <summary>
        /// Removes the last seed figure, then rebuilds the mask from the figures that remain. When
        /// none are left, it calls the "ClearMask" step instead of "MakeStaticMask".
        /// </summary>
        private void btnMaskUndo_Click(System.Object sender, System.EventArgs e)
        {
            // 1ステップ戻る

            this.ReduceMaskSeedFigure(false);

            // The count is read after ReduceMaskSeedFigure, so zero means the undo removed the
            // last figure.
            var FigCount = figSetMask.FigCount;
            if (FigCount == 0)
            {
                // 図形がなくなったので，ステップ処理へ
                var TmpDouble = this.get_UnitDataN("ClearMask");
            }
            else
            {
                // グレースケールを用いたマスク生成
                var TmpDouble = this.get_UnitDataN("MakeStaticMask");
            }

            // 画像を再表示する
            imgMain.Refresh();

        }

        /// <summary>
        /// Sets the shared flag field to 1 before switching to edit mode 5, the mask-correction
        /// mode.
        /// </summary>
        private void btnMaskEdit_Click(System.Object sender, System.EventArgs e)
        {
            // マスク修正で
            flag = 1;

            // マスク修正モード
            this.ChangeMaskEditMode(5);
        }

        /// <summary>
        /// Stores InvertMask as 1.0 when the box is checked and 0.0 when it is not.
        /// </summary>
        private void chkMaskReverse_CheckStateChanged(System.Object sender, System.EventArgs e)
        {
            // ========================
            // マスク領域反転のチェックボックスにチェックがあるかどうか
            // ========================
            var TmpDouble = this.get_UnitDataN("InvertMask");
            

            // The stored value follows only the Checked state; for a three-state box,
            // Indeterminate also counts as checked.
            if (chkMaskReverse.Checked)
            {
                this.set_UnitDataN("InvertMask", 1.0);
            }
            else
            {
                this.set_UnitDataN("InvertMask", 0.0);
            }
            // 画像を再表示する
            imgMain.Refresh();
        }

        /// <summary>
        /// Writes the slider's Measurement into dilateErodeLevel, but only once bInit is true;
        /// changes made before that are ignored.
        /// </summary>
        private void sliDilateErosion_ValueChanged(System.Object sender, System.EventArgs e)
        {
            // ========================
            // マスクの拡張，収縮をするスライダーバーの値が変わったとき
            // ========================
            if (!(bInit)) return;

            this.set_UnitDataN("dilateErodeLevel", sliDilateErosion.Measurement);
            // 画像を再表示する
            imgMain.Refresh();
        }
        /// <summary>
        /// Resets the mask completely: runs the "ClearMask" step, drops the seed figures, and
        /// unsets the reference unit to -1. The combo box is then set from the stored value, so it
        /// shows what the unit actually holds.
        /// </summary>
        private void btnMaskClear_Click(System.Object sender, System.EventArgs e)
        {
            // ========================
            // マスク領域をすべて未設定にするボタンを押した時の処理
            // ========================

            // クリアを実行
            var TmpDouble = this.get_UnitDataN("ClearMask");

            // 設定領域情報の破棄
            this.ClearMaskSeedFigure();

            // 未設定にする
            this.set_UnitDataN("StaticUnitNo", -1.0);
            // ユニットコンボボックスの選択値
            ucbStaticMaskUnit.ItemNo = (int)Math.Round(this.get_UnitDataN("StaticUnitNo"));

            // 画像を再表示する
            imgMain.Refresh();
        }

        /// <summary>
        /// Runs when the moving-image reference unit combo box changes. It clamps the image number
        /// for the unit stored in DynUnitNo, which comes from unit data, not from the combo box
        /// index. It then shows or hides the moving-image error label.
        /// </summary>
        private void ucbDynMaskUnit_SelectedIndexChanged(System.Object sender, System.EventArgs e)
        {
            // ========================
            // 動画像用画像参照先ユニットのコンボボックスの項目が変わったとき
            // ========================

            var figureValueSet = this.vscDynImageNum;
            this.MakeDynFigureList((int)Math.Round(this.get_UnitDataN("DynUnitNo")), ref figureValueSet);
            this.vscDynImageNum = figureValueSet;

            // チェックの結果を表示する
            double TmpCheck = -1;
            // Index 0 is the "no mask" entry, so only the "ClearMask" result is checked; any other
            // index checks the reference image with "GetImageFormate".
            if (ucbDynMaskUnit.SelectedIndex == 0)
            {
                // 「マスク指定なし」だったらマスクが正常に作られているかのチェックのみ
                TmpCheck = this.get_UnitDataN("ClearMask");
            }
            else
            {
                // 参照画像のチェック
                TmpCheck = this.get_UnitDataN("GetImageFormate");
            }
            var errorLabel = this.lblDynErrorMes;
            this.ShowErrorMessage(TmpCheck, ref errorLabel);
            this.lblDynErrorMes = errorLabel;
            // 画像を再表示する
            imgMain.Refresh();
        }

        /// <summary>
        /// Clamps the still-image number for the unit stored in StaticUnitNo, then runs the
        /// "CheckModelData" check through RefreshMaskWindow. That check also enables or disables
        /// the mask settings group.
        /// </summary>
        private void ucbStaticMaskUnit_SelectedIndexChanged(System.Object sender, System.EventArgs e)
        {
            // ========================
            // 静止画用画像参照先ユニットのコンボボックスの項目が変わったとき
            // ========================

            var figureValueSet = this.vscStaticImageNum;
            this.MakeStaticFigureList((int)Math.Round(this.get_UnitDataN("StaticUnitNo")), ref figureValueSet);
            this.vscStaticImageNum = figureValueSet;

            this.RefreshMaskWindow();

            // 画像を再表示する
            imgMain.Refresh();
        }

        /// <summary>
        /// Stores the chosen moving-image number in DynImageNo, then checks that image with
        /// "GetImageFormate" and shows the result on the moving-image label.
        /// </summary>
        private void vscDynImageNum_ValueChanged(System.Object sender, System.EventArgs e)
        {
            // ========================
            // 動画像用画像参照先画像数の値が変わったとき
            // ========================

            // 参照画像を変更する
            this.set_UnitDataN("DynImageNo", vscDynImageNum.Value);

            // 参照画像のチェック
            double TmpCheck = this.get_UnitDataN("GetImageFormate");
            var errorLabel = this.lblDynErrorMes;
            this.ShowErrorMessage(TmpCheck, ref errorLabel);
            this.lblDynErrorMes = errorLabel;

            // 画像を再表示する
            imgMain.Refresh();
        }

        /// <summary>
        /// Stores the chosen still-image number in StaticImageNo, then checks it with
        /// "CheckModelData". Unlike RefreshMaskWindow, this only updates the label and leaves the
        /// group panel unchanged.
        /// </summary>
        private void vscStaticImageNum_ValueChanged(System.Object sender, System.EventArgs e)
        {
            // ========================
            // 静止画用画像参照先画像数の値が変わったとき
            // ========================

            // 参照画像を変更する
            this.set_UnitDataN("StaticImageNo", vscStaticImageNum.Value);

            // 参照画像のチェック
            double TmpCheck = this.get_UnitDataN("CheckModelData");
            var errorLabel = this.lblStaticErrorMes;
            this.ShowErrorMessage(TmpCheck, ref errorLabel);
            this.lblStaticErrorMes = errorLabel;

            // 画像を再表示する
            imgMain.Refresh();
        }

        /// <summary>
        /// Matches the moving-image number control and DynImageNo to the layer count of unitNo.
        /// Example: if the unit has 3 layers and DynImageNo is 5, MaxValue becomes 2 and both the
        /// control and DynImageNo become 2; if DynImageNo is 1, it stays 1.
        /// </summary>
        private void MakeDynFigureList(int unitNo, ref ValueSetControl figureValueSet)
        {
            // ========================
            // 動画像画像用，内部から指定されたユニットに対して
            // 指定された画像数を更新する
            // ========================

            // 未設定の場合は画像番号に設定できる数値は0のみ
            if (unitNo == -1)
            {
                // Unit -1 means no reference unit, so the image number is forced to 0 and the
                // control is disabled.
                figureValueSet.Value = 0;
                this.set_UnitDataN("DynImageNo", 0.0);
                // コンポーネントの無効化
                figureValueSet.Enabled = false;
            }
            else
            {
                // 入力されたユニットから，画像の取得数を参照する
                var CurImageNum = FZ_FormBase.FZ_FormBase.GetUnitInfo(unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.PicLayerNum);
                // A count of zero or less is taken to mean the unit does not exist.
                if (CurImageNum > 0)
                {
                    // 指定したユニットが存在したら

                    // 画像を参照できる数を更新する
                    figureValueSet.MaxValue = CurImageNum - 1;

                    // 指定された手持ちの画像番号が，新たに指定されたユニットの画像数を超える場合は
                    // 画像番号の数も更新する
                    if (this.get_UnitDataN("DynImageNo") > CurImageNum - 1)
                    {
                        // 登録されていない番号だった場合，数を補正
                        figureValueSet.Value = CurImageNum - 1;
                        // Writes the clamped number back so the stored value and the control
                        // agree.
                        this.set_UnitDataN("DynImageNo", CurImageNum - 1);
                    }
                    else
                    {
                        // 指定されている番号が計測可能な範囲内なら書き変えない
                        figureValueSet.Value = this.get_UnitDataN("DynImageNo");
                    }
                    // 画像番号が更新されたので，コンポーネントを有効化
                    figureValueSet.Enabled = true;
                }
                else
                {
                    // 存在しないユニットが選択された時
                    this.set_UnitDataN("DynUnitNo", -1.0);
                    // Besides resetting the image number, this branch also sets DynUnitNo itself
                    // to -1, so later reads see the unit as unset.
                    figureValueSet.Value = 0;
                    this.set_UnitDataN("DynImageNo", 0.0);
                    // コンポーネントの無効化
                    figureValueSet.Enabled = false;
                }

            }
        }

        /// <summary>
        /// Same clamping as MakeDynFigureList, applied to StaticImageNo and StaticUnitNo. Example:
        /// with 4 layers and a stored number of 6, MaxValue and the number both become 3.
        /// </summary>
        private void MakeStaticFigureList(int unitNo, ref ValueSetControl figureValueSet)
        {
            // ========================
            // 静止画像用，内部から指定されたユニットに対して
            // 指定された画像数を更新する
            // ========================

            // 未設定の場合は画像番号に設定できる数値は0のみ
            if (unitNo == -1)
            {
                figureValueSet.Value = 0;
                this.set_UnitDataN("StaticImageNo", 0.0);
                // コンポーネントの無効化
                figureValueSet.Enabled = false;
            }
            else
            {
                // 入力されたユニットから，画像の取得数を参照する
                var CurImageNum = FZ_FormBase.FZ_FormBase.GetUnitInfo(unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.PicLayerNum);
                // The unit is used only when it reports at least one layer; otherwise the else
                // branch unsets it.
                if (CurImageNum > 0)
                {
                    // 指定したユニットが存在したら

                    // 画像を参照できる数を更新する
                    figureValueSet.MaxValue = CurImageNum - 1;

                    // 指定された手持ちの画像番号が，新たに指定されたユニットの画像数を超える場合は
                    // 画像番号の数も更新する
                    if (this.get_UnitDataN("StaticImageNo") > CurImageNum - 1)
                    {
                        // 登録されていない番号だった場合，数を補正
                        figureValueSet.Value = CurImageNum - 1;
                        // Only numbers above the last valid index are corrected; a number within
                        // range is left as it is.
                        this.set_UnitDataN("StaticImageNo", CurImageNum - 1);
                    }
                    else
                    {
                        // 指定されている番号が計測可能な範囲内なら書き変えない
                        figureValueSet.Value = this.get_UnitDataN("StaticImageNo");
                    }
                    // 画像番号が更新されたので，コンポーネントを有効化
                    figureValueSet.Enabled = true;

                }
                else
                {
                    // 存在しないユニットが選択された時
                    this.set_UnitDataN("StaticUnitNo", -1.0);
                    // StaticUnitNo was set to -1 just before, so the whole still-image reference
                    // is left unset.
                    figureValueSet.Value = 0;
                    this.set_UnitDataN("StaticImageNo", 0.0);
                    // コンポーネントの無効化
                    figureValueSet.Enabled = false;
                }
            }
        }

        #region 領域抽出メソッド
        /// <summary>
        /// Stores the selected extraction method in chkChoose, then picks imgMain.subNo from that
        /// index. DrawFigureFlag chooses between two sets of values; indices outside 0 to 2 leave
        /// subNo unchanged.
        /// </summary>
        private void chkchoose_SelectedIndexChanged(object sender, EventArgs e)
        {
            // 領域抽出処理選択コンボボックス

            set_UnitDataN("chkChoose", chkchoose.SelectedIndex);

            // chkExtractImg is disabled only for index 1 and enabled for every other index.
            if (chkchoose.SelectedIndex == 1)
            {
                chkExtractImg.Enabled = false;
            }
            else
            {
                chkExtractImg.Enabled = true;
            }

            // The code comment says DrawFigureFlag is set when the form is opened from the unit
            // settings screen.
            if (DrawFigureFlag) // ユニット設定画面から開いた場合
            {
                if (chkchoose.SelectedIndex == 0)
                {
                    imgMain.subNo = 1002;
                }
                else if (chkchoose.SelectedIndex == 1)
                {
                    imgMain.subNo = 1004;
                }
                else if (chkchoose.SelectedIndex == 2)
                {
                    imgMain.subNo = 1006;
                }
            }
            else // 固定表示形式から開いた場合
            {
                if (chkchoose.SelectedIndex == 0)
                {
                    imgMain.subNo = 1003;
                }
                else if (chkchoose.SelectedIndex == 1)
                {
                    imgMain.subNo = 1005;
                }
                else if (chkchoose.SelectedIndex == 2)
                {
                    imgMain.subNo = 1007;
                }
            }

            imgMain.Refresh();
        }

        /// <summary>
        /// Starts a freehand stroke: DrawFlag is set before the first point is painted, so a press
        /// alone already paints one point.
        /// </summary>
        private void imgMain_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            DrawFlag = true;
            setMaskDragedPoint(e.X, e.Y);
        }

        /// <summary>
        /// Paints on every move, but setMaskDragedPoint does nothing unless DrawFlag was set by
        /// MouseDown.
        /// </summary>
        private void imgMain_MouseMove(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            setMaskDragedPoint(e.X, e.Y);
            
        }

        /// <summary>
        /// Ends the stroke, so moving without a button pressed paints nothing.
        /// </summary>
        private void imgMain_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
        {
            this.DrawFlag = false;
        }

        /// <summary>
        /// 座標取得
        /// </summary>
        /// <param name="X">X座標情報</param>
        /// <param name="Y">Y座標情報</param>
        private void setMaskDragedPoint(double X, double Y)
        {
            // Paints only while DrawFlag is set and the point lies inside the control, with X
            // below its width, Y below its height, X not 0 and Y above 0. Any other point clears
            // DrawFlag, which ends the stroke until the next MouseDown. Example: on a
            // 640-pixel-wide control, X = 700 stops drawing.
            if (this.DrawFlag && X < this.imgMain.Size.Width && Y < this.imgMain.Size.Height && X != 0 && Y > 0)
            {
                // Painting happens only while the freehand edit panel is visible; otherwise the
                // point is ignored but DrawFlag stays set.
                if (pnlFreeHandEdit.Visible == true)
                {
                    double andelmask;

                    
                    // The mouse position is rounded and converted by GetLawPoint, so paintX and
                    // paintY hold image coordinates, not control coordinates.
                    var imagePoint = imgMain.GetLawPoint((int)Math.Round(X), (int)Math.Round(Y));
                    // 描写領域制限用の図形描写
                    this.set_UnitDataN("paintSize", this.ValSetFreeHandEdit.Value);
                    // The OR option paints with 255 and any other option paints with 0; the brush
                    // size comes from ValSetFreeHandEdit.
                    if (this.rdoFreeHandEditOR.Checked)
                    {
                        this.set_UnitDataN("paintVal", 255);
                    }
                    else
                    {
                        this.set_UnitDataN("paintVal", 0);
                    }
                    this.set_UnitDataN("paintX", imagePoint.X);
                    this.set_UnitDataN("paintY", imagePoint.Y);
                    // Size, value and position must all be written before "EditStaticMask" is
                    // called, because that call uses the painted values stored just above. Its
                    // result is not used.
                    andelmask = this.get_UnitDataN("EditStaticMask");
                    imgMain.Refresh();
                }
            }
            else
            {
                this.DrawFlag = false;
            }
        }

        /// <summary>
        /// Switches to edit mode 6, the freehand mode, and shows the picture with subNo 1009.
        /// </summary>
        private void btnFreeHandEdit_Click(object sender, EventArgs e)
        {
            // 編集モード
            this.ChangeMaskEditMode(6);

            imgMain.subNo = 1009;
            imgMain.Refresh();
        }

        /// <summary>
        /// Leaves freehand editing and returns to edit mode 2 or 3, depending on the stored
        /// staticMaskType.
        /// </summary>
        private void btnFreeHandEditFinish_Click(object sender, EventArgs e)
        {
            // 任意領域マスクのラジオボタン
            if (this.get_UnitDataN("staticMaskType") == 0)
            {
                // 編集モード
                this.ChangeMaskEditMode(2);

            }
            else
            {
                // 編集モード
                this.ChangeMaskEditMode(3);
            }

            // Always uses the second set of subNo values, the one chkchoose uses when
            // DrawFigureFlag is false, whatever that flag is.
            if (chkchoose.SelectedIndex == 0)
            {
                imgMain.subNo = 1003;
            }
            else if (chkchoose.SelectedIndex == 1)
            {
                imgMain.subNo = 1005;
            }
            else if (chkchoose.SelectedIndex == 2)
            {
                imgMain.subNo = 1007;
            }

            imgMain.Refresh();
        }

        /// <summary>
        /// Unchecking clears the seed figures and selects edit mode 0. Checking picks subNo from
        /// the stored chkChoose value, calls RefreshMask, and loads the unit combo boxes from
        /// stored data.
        /// </summary>
        private void chkMaskSet_CheckStateChanged(object sender, EventArgs e)
        {
            // チェックを外されたら図形，画像などすべてクリア

            if (chkMaskSet.Checked == false)
            {
                imgMain.subNo = 1008;
                this.ClearMaskSeedFigure();
                this.ChangeMaskEditMode(0);
            }
            else
            {
                // Reads the stored chkChoose rather than chkchoose.SelectedIndex, and rounds it
                // before comparing; values outside 0 to 2 leave subNo unchanged.
                if((int)Math.Round(get_UnitDataN("chkChoose")) == 0)
                {
                    imgMain.subNo = 1003;
                }
                else if ((int)Math.Round(get_UnitDataN("chkChoose")) == 1)
                {
                    imgMain.subNo = 1005;
                }
                else if ((int)Math.Round(get_UnitDataN("chkChoose")) == 2)
                {
                    imgMain.subNo = 1007;
                }

                // 再描画
                RefreshMask();

                // 固定表示形式のユニット情報をロード
                this.ucbDynMaskUnit.ItemNo = (int)Math.Round(this.get_UnitDataN("DynUnitNo"));
                // The combo boxes are loaded after RefreshMask, so they show the unit numbers
                // stored at that point.
                this.ucbStaticMaskUnit.ItemNo = (int)Math.Round(this.get_UnitDataN("StaticUnitNo"));
            }
        }

        /// <summary>
        ///  マスク情報を読み直す
        /// </summary>
        private void RefreshMask()
        {
            // マスクを使用するかどうか
            double isMask = this.get_UnitDataN("isMask");
            // マスク作成方法
            double maskType = this.get_UnitDataN("maskType");
            // 静止画マスク作成方法
            double staticMaskType = this.get_UnitDataN("staticMaskType");

            // -1 is only a starting value; every branch below assigns a mode from 0 to 3 before
            // ChangeMaskEditMode is called.
            int editMode = -1;

            // Only an exact 0 for isMask counts as mask off; any other value turns the mask on.
            if (isMask == 0)
            {
                // マスク使わないとき

                this.chkMaskSet.Checked = false;

                // 何もしない
                editMode = 0;
            }
            else
            {
                // マスク使う
                this.chkMaskSet.Checked = true;

                // maskType 0 selects a still-image mask; any other value selects a moving-image
                // mask.
                if (maskType == 0)
                {
                    // 静止画

                    this.rdStaticMask.Checked = true;

                    // staticMaskType 0 selects the arbitrary-area mask; any other value selects
                    // the image-reference mask.
                    if (staticMaskType == 0)
                    {
                        // 任意領域マスク
                        this.rdAnyMask.Checked = true;

                        // 最大値参照用で編集モード
                        editMode = 2;
                    }
                    else
                    {
                        // 画像参照マスク
                        this.rdImgMask.Checked = true;

                        // 画像参照用で編集モード
                        editMode = 3;
                    }
                }
                else
                {
                    // 動画像
                    this.rdDynamicMask.Checked = true;

                    // チェックの結果を表示する
                    double TmpCheck = -1;
                    // Same check as ucbDynMaskUnit_SelectedIndexChanged, so the moving-image error
                    // label is correct after the state is reloaded.
                    if (ucbDynMaskUnit.SelectedIndex == 0)
                    {
                        // 「マスク指定なし」だったらマスクが正常に作られているかのチェックのみ
                        TmpCheck = this.get_UnitDataN("ClearMask");
                    }
                    else
                    {
                        // 参照画像のチェック
                        TmpCheck = this.get_UnitDataN("GetImageFormate");
                    }
                    var errorLabel = this.lblDynErrorMes;
                    this.ShowErrorMessage(TmpCheck, ref errorLabel);
                    this.lblDynErrorMes = errorLabel;

                    // 動画像用で編集モード
                    editMode = 1;
                }
            }
            // Sets the edit mode for the state just restored, then updates the undo button and the
            // still-image error state.
            this.ChangeMaskEditMode(editMode);


            FreeHandEnabled();
        }

        /// <summary>
        /// Any nonzero flag, including -1, counts as an error and shows the
        /// "CannotDoMaskErrorMessage" text in red; zero only hides the label and leaves its text
        /// unchanged.
        /// </summary>
        private void ShowErrorMessage(double flag, ref FZ_CustomControl.LabelEx errorMessageLable1)
        {
            // ========================
            // フラグを受け取ってエラーがあればメッセージを表示し，エラーがなければ非表示にする
            // ========================
            if (flag != 0)
            {
                // エラーメッセージの表示
                errorMessageLable1.Visible = true;
                errorMessageLable1.ForeColor = Color.Red;
                errorMessageLable1.Text = GetText("CannotDoMaskErrorMessage");
            }
            else
            {
                // エラーメッセージの非表示
                errorMessageLable1.Visible = false;
            }
        }

        /// <summary>
        ///  マスク作成領域関連の表示の更新
        /// </summary>
        private void RefreshMaskWindow()
        {
            // The "CheckModelData" result decides both the settings group's enabled state and the
            // still-image error label. Zero enables the group and hides the label; any other value
            // disables the group and shows the message.
            double MaskDeviceFlag = -1;

            // MaskWindowでのエラーチェック結果
            MaskDeviceFlag = this.get_UnitDataN("CheckModelData");
            if (MaskDeviceFlag == 0)
            {
                // グループパネルを有効化
                this.grpMaskSetting.Enabled = true;
            }
            else
            {
                // グループパネルを無効化
                this.grpMaskSetting.Enabled = false;
            }
            var errorLabel = this.lblStaticErrorMes;
            this.ShowErrorMessage(MaskDeviceFlag, ref errorLabel);
            this.lblStaticErrorMes = errorLabel;
        }

        private void FreeHandEnabled()
        {

            // Undo is enabled only while at least one seed figure exists, so an empty figure list
            // cannot be undone further.
            int CurFigCount = figSetMask.FigCount;

            // 元に戻すボタンが押せるかの設定
            if (CurFigCount > 0)
            {
                btnMaskUndo.Enabled = true;
            }
            else
            {
                btnMaskUndo.Enabled = false;
            }
            // Also refreshes the still-image check, so both controls reflect the current mask
            // state.
            RefreshMaskWindow();

        }
        #endregion

        #region サブフォーム隠ししのチェックボックスの動作設定
        /// <summary>
        /// Copies the Checked state of chkExtractImg to chkExtractImage so the two boxes stay in
        /// step.
        /// </summary>
        private void chkExtractImg_CheckStateChanged(object sender, EventArgs e)
        {
            chkExtractImage.Checked = chkExtractImg.Checked;
        }
        #endregion
    }
}
