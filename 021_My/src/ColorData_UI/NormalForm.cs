/*
 * Keeps the mask-setting panel in step with stored unit data: the mask group is enabled only when
 * "CheckModelData" reads 0, and ShowErrorMessage shows the matching error. FreeHandEnabled sets
 * the undo button from the drawn figure count, then calls RefreshMaskWindow. MemoryErrorDisp shows
 * a separate label when "modelMemoryError" reads -1.
 */
namespace ColorData_UI
{

    public partial class NormalForm : ProcItemForm.ProcItemForm
    {

        /// <summary>
        /// マスクウインドウ全体の表示クリア処理
        /// </summary>
        /// <remarks>
        /// 20141202 CheckModelDataを元に表示クリア
        /// </remarks>
        private void RefreshMaskWindow()
        {

            // モデルエラー番号
            double modelErrorNo = -1;

            // モデルエラー番号に保存されている値を取得
            modelErrorNo = get_UnitDataN("CheckModelData");

            // エラー番号が0の場合はボタン押しの可能な状態
            if (modelErrorNo == 0)
            {
                grpMaskSetting.Enabled = true;
            }

            // エラー番号が0以外の場合はボタン押し不可にして
            // エラー番号に対応するエラーの表示を行う
            else
            {
                grpMaskSetting.Enabled = false;
            }

            // ShowErrorMessage takes the label by ref, so a local is passed and the possibly
            // replaced label is stored back.
            FZ_CustomControl.LabelEx errorLabel = lblStaticErrorMes;
            ShowErrorMessage(modelErrorNo, ref errorLabel);
            lblStaticErrorMes = errorLabel;
        }

        /// <summary>
        /// FreeHand操作に対する検出エリアの有効設定と
        /// 取り消しボタンの有効設定
        /// </summary>
        /// <remarks>
        /// 20141202 DKSなしなので条件から削除
        ///          マスク設定制御部品からマスク設定の数を取得
        /// </remarks>
        private void FreeHandEnabled()
        {
            // 描画されているオブジェクトの数を確認する
            if (figSetMask.FigCount > 0)
            {
                // Undo works only while at least one mask figure exists.
                btnMaskUndo.Enabled = true;
            }
            else
            {
                btnMaskUndo.Enabled = false;
            }

            // maskウインドウ全体の表示クリア処理を呼び出す
            RefreshMaskWindow();
        }

        /// <summary>
        /// メモリオーバー時のエラー表示
        /// </summary>
        private void MemoryErrorDisp()
        {
            // 20141202 条件追加
            if (get_UnitDataN("modelMemoryError") == -1)
            {
                // Any other value, including 0, hides the label.
                lblMemoryError.Visible = true;
            }
            else
            {
                lblMemoryError.Visible = false;
            }

        }

    }
}
