/*
 * Backs a settings form for one barcode measurement item, built on ProcItemForm. Loading wires the
 * image window, list view, combo boxes and tab titles, then fills labels from get_UnitDataN and
 * get_UnitDataS. Buttons on the tabs write trigger keys through set_UnitDataN and read back the
 * decoded digit count, decoded string and quality score. Strings edited on the third tab are
 * stored per row under "compString" plus the row number. Many enable states follow stored unit
 * values rather than the checkbox that raised the event, so they show whatever is stored at that
 * moment.
 */
using ProcItemForm;
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using FZ_CustomControl;
using FZ_FormBase;

namespace BarcodeCC_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		/// <summary>
		/// The setter detaches CheckStateChanged from the old checkbox before attaching it to the
		/// new one, so swapping controls leaves one subscription and none on the old control; null
		/// is allowed on either side. Synchronized makes the setter lock on the form instance.
		/// </summary>
		internal virtual CheckBoxEx chkReplaceGS
		{
			get
			{
				return _chkReplaceGS;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_chkReplaceGS is object)
				{
					_chkReplaceGS.CheckStateChanged -= chkReplaceGS_CheckStateChanged;
				}

				_chkReplaceGS = value;
				if (_chkReplaceGS is object)
				{
					_chkReplaceGS.CheckStateChanged += chkReplaceGS_CheckStateChanged;
				}
			}
		}

		/// <summary>
		/// Unlike chkReplaceGS, this and the next wrapped controls wire no event in their setters,
		/// so assignment only stores the field.
		/// </summary>
		internal virtual FZ_CustomControl.GroupPanel grpReplaceGS
		{
			get
			{
				return _grpReplaceGS;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_grpReplaceGS = value;
			}
		}

		internal virtual FZ_CustomControl.LabelEx lblReplaceString
		{
			get
			{
				return _lblReplaceString;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblReplaceString = value;
			}
		}

		internal virtual FZ_CustomControl.SoftKeyboard skbReplaceString
		{
			get
			{
				return _skbReplaceString;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_skbReplaceString = value;
			}
		}

		/// <summary>
		/// InitControl sets the same three image window values again. DataLoad runs after
		/// InitControl, and the detail group starts hidden until btnMeasureDetailSet_Click shows
		/// it.
		/// </summary>
		private void NormalForm_Load(object sender, EventArgs e)
		{
			imgMain.magnification = -1;           // 画像ウィンドウの表示倍率
			imgMain.subNo = 0;                    // partno
			imgMain.unitNo = unitNo;		      // 計測ユニットNo.設定

			// コントロール初期化
			InitControl();

			// [TabSwitchButtons]でTabControlを自動切替え設定
			tsbNormal.TabControl = tcNormal;

			// 設定値表示
			DataLoad();

			// 各グループボックスのVisible設定
			grpMeasureDetailSet.Visible = false;
			grpMeasureParam.Visible = true;
			grpDispSetting.Visible = true;
		}
		private void InitControl()
		{
			// 画像ウィンドウコントロール設定
			imgMain.subNo = 0;
			imgMain.unitNo = unitNo;
			imgMain.magnification = -1;
			figsetSetting.ImageWindow = imgMain;

			// リストビューへ登録番号、登録文字列追加
			ListView lv = listIndex;
			// ListView.Clear removes columns as well as items, so both columns are re-added here;
			// RefreshList then resets their titles and widths.
			lv.Clear();
			lv.View = View.Details;
			lv.Columns.Add(GetText("listColumnsIndex") + ".", 105, HorizontalAlignment.Center);
			lv.Columns.Add(GetText("listColumnsStr"), 105, HorizontalAlignment.Center);
			lv.FullRowSelect = true;
			lv = null;

			// リストビュー登録値表示
			RefreshList();

			// 各グループボックスのVisible設定
			grpMeasureParam.Visible = true;
			grpJudgeCond.Visible = true;

			// エラー出力フラグ処理
			if (get_UnitDataN("outputFlag") == (double)1)
			{
				// Error output is enabled only when stored outputFlag is exactly 1, and the
				// message keyboard only when errorOut is also 1; chkOutputFlag_CheckStateChanged
				// repeats this two-level rule.
				chkErrorOut.Enabled = true;
				if (get_UnitDataN("errorOut") == (double)1)
				{
					sftkeyErrorMessage.Enabled = true;
				}
				else
				{
					sftkeyErrorMessage.Enabled = false;
				}
			}
			else
			{
				chkErrorOut.Enabled = false;
				sftkeyErrorMessage.Enabled = false;
			}

			// 各タブタイトル
			tabMenu1.Text = GetText("RegionSet");
			tabMenu2.Text = GetText("MessureParam");
			tabMenu3.Text = GetText("ResultSet");
			tabMenu4.Text = GetText("OutputParam");

			// ComboBox 情報設定
			ComboBoxEx cb = cmbDispColor;
			cb.Items.Clear();
			cb.BeginUpdate();
			cb.Items.Add(GetText("DispColor0"));
			cb.Items.Add(GetText("DispColor1"));
			cb.Items.Add(GetText("DispColor2"));
			cb.Items.Add(GetText("DispColor3"));
			cb.Items.Add(GetText("DispColor4"));
			cb.EndUpdate();
			cb = null;

			ComboBoxEx cbt = cmbCodeType;
			cbt.Items.Clear();
			cbt.BeginUpdate();
			cbt.Items.Add(GetText("CodeType0"));
			cbt.Items.Add(GetText("CodeType1"));
			cbt.Items.Add(GetText("CodeType2"));
			cbt.Items.Add(GetText("CodeType3"));
			cbt.Items.Add(GetText("CodeType4"));
			cbt.Items.Add(GetText("CodeType5"));
			cbt.Items.Add(GetText("CodeType6"));
			cbt.Items.Add(GetText("CodeType7"));
			cbt.EndUpdate();
			cbt = null;

			// ソフトキーボードへの設定
			sftKeyJudgeCompString.Caption = GetText("CompStrDialog");
			sftKeyResultCompString.Caption = GetText("ClassificationStrDialog");

			// ComboBoxの初期表示設定
			cmbDispColor.SelectedIndex = 3;
			// Indexes are set after the items are filled. Index 3 picks the fourth of five colour
			// entries, and the code type starts at the first of eight until btnDetectType_Click
			// reads codeType.
			cmbCodeType.SelectedIndex = 0;
			lblErrorMessage.Text = "";

			if (get_UnitDataN("magnifyAuto") == (double)0)
			{
				// Scroll size is usable only when stored magnifyAuto is exactly 0, the same test
				// chkAuto_CheckStateChanged applies.
				vscScrollSize.Enabled = true;
			}
			else
			{
				vscScrollSize.Enabled = false;
			}

			// DropDownStyle設定
			cmbDispColor.DropDownStyle = ComboBoxStyle.DropDownList;
			cmbCodeType.DropDownStyle = ComboBoxStyle.DropDownList;

			// JudgeGrade有効無効設定
			CheckJudgeGrade();

			// replaceString有効無効設定
			if (get_UnitDataN("replaceGS") == (double)1)
			{
				// Same exact test against 1 as chkReplaceGS_CheckStateChanged.
				grpReplaceGS.Enabled = true;
			}
			else
			{
				grpReplaceGS.Enabled = false;
			}
		}
		/// <summary>
		/// Column 0 gets a third of the client width and column 1 two thirds less 20; for a
		/// 330-pixel client that is 110 and 200. Rows are appended for indexes 0 to numIndex - 1,
		/// each showing compString0, compString1 and so on; numIndex of 0 or less adds none.
		/// </summary>
		private void RefreshList()
		{
			listIndex.Columns[0].Text = GetText("listColumnsIndex");
			listIndex.Columns[1].Text = GetText("listColumnsStr");

			listIndex.Columns[0].Width = (int)System.Math.Round(listIndex.ClientSize.Width / 3.0d);
			listIndex.Columns[1].Width = (int)System.Math.Round((listIndex.ClientSize.Width / 3.0d) * 2 - 20d);
			int i;
			var loopTo = numIndex - 1;
			for (i = 0; i <= loopTo; i++)
			{
				var lvROW = new ListViewItem(i.ToString());
				lvROW.SubItems.Add("");
				listIndex.Items.Add(lvROW);
				listIndex.Items[i].SubItems[1].Text = get_UnitDataS("compString" + i);
			}
		}
		/// <summary>
		/// Writes 0 under initErrorCode before reading the results. Quality is shown with one
		/// decimal, so 3.46 displays as 3.5.
		/// </summary>
		private void DataLoad()
		{
			// エラーコードリセット
			set_UnitDataN("initErrorCode", (double)0);

			// データ保持用CommonData <-> UI画面設定値
			lblDecodeCharNum.Text = get_UnitDataN("decodeCharNum").ToString();   // 桁数出力表示
			lbCompStrOut.Text = get_UnitDataS("decodeCharStr").ToString();       // デコード文字列出力表示
			lblIntegratedQualityScore.Text = get_UnitDataN("overallQuality").ToString("0.0");      // 綜合評価グレード表示
		}
		/// <summary>
		/// A control has one parent, so the OK, Cancel and Help buttons, the image window and the
		/// zoom control are moved onto whichever page is selected; SelectedIndex is -1 with no
		/// selection, which skips the move. Page 1 switches the image window to subNo 1, and page 2
		/// focuses the list, selects row 0 if nothing is selected and refreshes the grade
		/// checkboxes.
		/// </summary>
		private void tcNormal_SelectedIndexChanged(object sender, EventArgs e)
		{
			// 「領域設定」
			var tabControl = tcNormal.SelectedIndex;
			int i = tabControl;

			if (tabControl >= (double)0)
			{
				imgMain.subNo = 0;
				tcNormal.TabPages[tabControl].Controls.Add(btnOK);
				tcNormal.TabPages[tabControl].Controls.Add(btnCancel);
				tcNormal.TabPages[tabControl].Controls.Add(btnHelp);
				tcNormal.TabPages[tabControl].Controls.Add(imgMain);
				tcNormal.TabPages[tabControl].Controls.Add(zoomMain);
			}

			// 「計測条件設定」
			if (i == 1)
			{
				imgMain.subNo = 1;
				lblErrorMessage.Text = "";
			}

			if (i == 2)
			{
				listIndex.Focus();
				if (listIndex.SelectedIndices.Count == 0)
				{
					listIndex.Items[0].Selected = true;
				}
				resultSettingTabRefreshed();
			}
		}

		// OKボタン押下
		private void btnOK_Click(object sender, EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.OK;
			this.Close();
		}

		// Cancelボタン押下
		private void btnCancel_Click(object sender, EventArgs e)
		{
			DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.Close();
		}

		// Helpボタン押下
		private void btnHelp_Click(object sender, EventArgs e)
		{
			// ヘルプ呼び出し
			FZ_FormBase.FZ_FormBase.ShowHelp(HELPFILE);
		}

		// 「領域設定」
		private void btnDetectType_Click(object sender, EventArgs e)
		{
			// 領域検出・コード判定実行
			set_UnitDataN("excuteMeasureWithDetectCode", (double)0);

			// 計測条件判定(エラーメッセージ更新あり)
			int retcode = (int)System.Math.Round(get_UnitDataN("getErrorCode"));
			// The code is rounded before the test, so a stored 0.4 counts as success and clears
			// the message.
			if (retcode == 0)
			{
				lblErrorMessage.Text = "";
			}
			else
			{
				lblErrorMessage.Text = GetText("MeasErrorMsg3");
			}

			// データ保持用CommonData <-> UI画面設定値
			lblDecodeCharNum.Text = get_UnitDataN("decodeCharNum").ToString();   // 桁数出力表示
			lbCompStrOut.Text = get_UnitDataS("decodeCharStr").ToString();       // デコード文字列出力表示
			lblIntegratedQualityScore.Text = get_UnitDataN("overallQuality").ToString("0.0");      // 綜合評価グレード表示

			// 表示の必要な情報の取得
			if ((int)System.Math.Round(get_UnitDataN("composite")) == 1)
			{
				chkComposite.Checked = true;
			}
			else
			{
				chkComposite.Checked = false;
			}

			// The rounded codeType is used directly as the index, so it must lie in 0 to 7 for the
			// eight entries; ComboBox throws ArgumentOutOfRangeException for other values except
			// -1.
			cmbCodeType.SelectedIndex = (int)System.Math.Round(get_UnitDataN("codeType"));

			if ((int)System.Math.Round(get_UnitDataN("magnifyAuto")) == 1)
			{
				chkAuto.Checked = true;
			}
			else
			{
				chkAuto.Checked = false;
			}

			vscScrollSize.Value = (int)System.Math.Round(get_UnitDataN("magnifyLevel"));
			imgMain.Refresh();

			// エラーメッセージ
			if (get_UnitDataN("Judge") == (double)-12)
			{
				// A Judge value of exactly -12 raises a modal dialog; the error code is reset
				// afterwards either way.
				MessageDialog.Show(GetText("MeasErrorMsg1"), GetText("MsgboxTitle"), MessageBoxButtons.OK);
			}

			// エラーコードリセット
			set_UnitDataN("initErrorCode", (double)0);
		}

		// 「計測条件設定」
		private void btnMeasureDetailSet_Click(object sender, EventArgs e)
		{
			// Shows the detail group alone at a fixed position; btnMeasureReturn_Click restores
			// the same seven visibility flags.
			grpMeasureDetailSet.Location = new Point(13, 5);
			grpMeasureDetailSet.Visible = true;
			grpMeasureExcute.Visible = false;
			grpMeasureParam.Visible = false;
			grpJudgeCond.Visible = false;
			grpDispSetting.Visible = false;
			grpReplaceGS.Visible = false;
			chkReplaceGS.Visible = false;
		}

		private void ibMeasureExcute_Click(object sender, EventArgs e)
		{
			// After writing this key the three result labels are refreshed; unlike
			// btnDetectType_Click, no codeType, composite or magnify values are read and the error
			// code is neither checked nor reset.
			set_UnitDataN("excuteMeasureWithNoDetectCode", (double)0);

			// データ保持用CommonData <-> UI画面設定値
			lblDecodeCharNum.Text = get_UnitDataN("decodeCharNum").ToString();   // 桁数出力表示
			lbCompStrOut.Text = get_UnitDataS("decodeCharStr").ToString();       // デコード文字列出力表示
			lblIntegratedQualityScore.Text = get_UnitDataN("overallQuality").ToString("0.0");    // 綜合評価グレード表示
			imgMain.Refresh();

			// エラーメッセージ
			if (get_UnitDataN("Judge") == (double)-12)
			{
				MessageDialog.Show(GetText("MeasErrorMsg1"), GetText("MsgboxTitle"), MessageBoxButtons.OK);
			}

		}
		private void btnMeasureReturn_Click(object sender, EventArgs e)
		{
			grpMeasureDetailSet.Visible = false;
			grpMeasureParam.Visible = true;
			grpJudgeCond.Visible = true;
			grpMeasureExcute.Visible = true;
			grpDispSetting.Visible = true;
			grpReplaceGS.Visible = true;
			chkReplaceGS.Visible = true;
		}

		// 「結果設定」
		private void listIndex_SelectedIndexChanged(object sender, EventArgs e)
		{
			// The Focused test keeps selection changes made while the list lacks focus from
			// loading the row text into the keyboard control.
			if (listIndex.Focused && listIndex.SelectedIndices.Count != 0)
			{
				indexNo = listIndex.SelectedIndices[0];
				lblIndex.Text = indexNo.ToString();
				sftKeyResultCompString.TextString = listIndex.Items[indexNo].SubItems[1].Text;
			}
		}
		private void sftKeyResultCompString_ValueChanged(object sender, EventArgs e)
		{
			// The edit goes both to the list row and to storage, e.g. editing row 2 stores it
			// under compString2; with no selection it is dropped.
			if (listIndex.SelectedIndices.Count > 0)
			{
				indexNo = listIndex.SelectedIndices[0];
				lblIndex.Text = indexNo.ToString();
				listIndex.Items[indexNo].SubItems[1].Text = sftKeyResultCompString.TextString;
				set_UnitDataS("compString" + indexNo, sftKeyResultCompString.TextString);
			}
		}

		// エラー出力ON/OFF
		private void chkErrorOut_CheckStateChanged(object sender, EventArgs e)
		{
			if (chkErrorOut.Checked)
			{
				sftkeyErrorMessage.Enabled = true;
			}
			else
			{
				sftkeyErrorMessage.Enabled = false;
			}
		}
		private void chkOutputFlag_CheckStateChanged(object sender, EventArgs e)
		{
			if (chkOutputFlag.Checked)
			{
				chkErrorOut.Enabled = true;
				if (get_UnitDataN("errorOut") == (double)1)
				{
					sftkeyErrorMessage.Enabled = true;
				}
				else
				{
					sftkeyErrorMessage.Enabled = false;
				}
			}
			else
			{
				chkErrorOut.Enabled = false;
				sftkeyErrorMessage.Enabled = false;
			}
		}

		// 「綜合評価」
		private void cbIntegratedQuality_CheckStateChanged(object sender, EventArgs e)
		{
			resultSettingTabRefreshed();
			CheckJudgeGrade();
		}

		private void resultSettingTabRefreshed()
		{
			// When overall quality is unchecked, all nine grade checkboxes are cleared before
			// their group is disabled, so none stays checked while it cannot be changed.
			if (cbIntegratedQuality.Checked)
			{
				gpDispSetting.Enabled = true;
			}
			else if (!cbIntegratedQuality.Checked)
			{
				cbDecodeGrade.Checked = false;
				cbSymbolContrastGrade.Checked = false;
				cbReflectMinGrade.Checked = false;
				cbEdgeContrastGrade.Checked = false;
				cbModulationGrade.Checked = false;
				cbDefectGrade.Checked = false;
				cbDecodabilityGrade.Checked = false;
				cbAdditionalGrade.Checked = false;
				cbLowerOverallGrade.Checked = false;
				gpDispSetting.Enabled = false;
			}
		}

		// 「領域設定」
		private void CheckModelRegister()
		{
			// Compares figsetSetting's figure data with unit figure 0. If the low 16 bits of
			// element 0 differ, or any of the first ceil(value / 4) elements differ, the unit's
			// data is pushed back into figsetSetting and a message shown. A value of 9 compares
			// elements 0 to 2; a value of 0 compares none and keeps the data.
			bool isRegister;
			int i, j;
			int[] currentData;
			int[] unitData;
			int unitDataNum = 0;

			// 現在の設定値取得
			currentData = new int[1];
			figsetSetting.GetFigureData(ref currentData);

			// 計測ユニットの登録情報取得
			unitData = new int[1];
			GetUnitFigure(0, ref unitDataNum, ref unitData);

			isRegister = true;
			j = currentData[0] & 0xFFFF;
			i = unitData[0] & 0xFFFF;
			if (j == i)
			{
				int page = (int)System.Math.Round(System.Math.Ceiling(i / 4.0d));
				int k;
				var loopTo = page - 1;
				for (k = 0; k <= loopTo; k++)
				{
					if (currentData[k] != unitData[k])
					{
						isRegister = false;
						break;
					}
				}
			}
			else
			{
				isRegister = false;
			}
			if (!isRegister)
			{
				figsetSetting.SetFigureData(unitData);
				MessageDialog.Show(GetText("Message1"), GetText("MsgboxTitle"), MessageBoxButtons.OK);
			}
		}
		private void figureRegionSetting_FigureChanged(object sender, EventArgs e)
		{
			// Every figure change is checked this way and may be reverted to the unit's data.
			CheckModelRegister();
		}

		// 「表示設定」
		private void chkAuto_CheckStateChanged(object sender, EventArgs e)
		{
			// Follows stored magnifyAuto, not chkAuto.Checked, so the control is enabled only
			// while that stored value is 0.
			vscScrollSize.Enabled = get_UnitDataN("magnifyAuto") == (double)0;
		}
		private void CheckJudgeGrade()
		{
			// The value is rounded before the test, so 0.6 enables the control, while 1.5 rounds
			// to 2 and disables it.
			if ((int)System.Math.Round(get_UnitDataN("integratedQualityDispSet")) == 1)
			{
				vscJudgeGrade0NS.Enabled = true;
			}
			else
			{
				vscJudgeGrade0NS.Enabled = false;
			}
		}


		// 「出力設定」
		// replaceString
		private void chkReplaceGS_CheckStateChanged(object sender, EventArgs e)
		{
			// Follows stored replaceGS rather than chkReplaceGS.Checked, using an exact comparison
			// with 1 instead of the rounded tests used elsewhere.
			if (get_UnitDataN("replaceGS") == (double)1)
			{
				grpReplaceGS.Enabled = true;
			}
			else
			{
				grpReplaceGS.Enabled = false;
			}
		}
	}
}
