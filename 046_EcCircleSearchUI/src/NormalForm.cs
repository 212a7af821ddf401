/*
 * Drives the settings dialog for a circle-search processing item, built on ProcItemForm. On load,
 * InitControl sets localized texts, input ranges and camera data, the designer position of
 * figsetSetting is saved, DataLoad runs, and bInit is set last. Each tab change moves one shared
 * set of OK/Cancel/Help buttons, image window and zoom control onto the selected page, then sets
 * that tab's state. figsetSetting is shared by tabs 0, 1 and 4, which reset its parent, position,
 * identifier and delete state to suit their page. The control properties wrap backing fields and
 * rewire event handlers whenever a new control is assigned.
 */
using FZ_CustomControl;
using FZ_FormBase;
using ProcItemForm;
using System;
using System.Drawing;
using System.Windows.Forms;

namespace EcCircleSearch_UI
{
	public partial class NormalForm : ProcItemForm .ProcItemForm
	{
		/// <summary>
		/// Designer position of figsetSetting, saved in NormalForm_Load before any tab switch can
		/// move it. Tab 0 puts it back here after tab 1 has moved it to (13, 15) on another page.
		/// </summary>
		private Point figsetModelLocation;

		/// <summary>
		/// The getter returns the backing field. The setter is marked Synchronized, so each
		/// assignment runs under the runtime lock on this form instance. Every plain control
		/// property below uses this same pattern.
		/// </summary>
		internal virtual FZ_CustomControl.RadioButtonEx rdoCircleType2 {
			get { return _rdoCircleType2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _rdoCircleType2 = value; }
		}
		internal virtual FZ_CustomControl.RadioButtonEx rdoCircleType1 {
			get { return _rdoCircleType1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _rdoCircleType1 = value; }
		}
		internal virtual FZ_CustomControl.RadioButtonEx rdoCircleType0 {
			get { return _rdoCircleType0; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _rdoCircleType0 = value; }
		}
		internal virtual FZ_CustomControl.GroupPanel grpDisplaySetting {
			get { return _grpDisplaySetting; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _grpDisplaySetting = value; }
		}
		internal virtual FZ_CustomControl.LabelEx lblDisplayKind {
			get { return _lblDisplayKind; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblDisplayKind = value; }
		}
		internal virtual FZ_CustomControl.RadioButtonEx rdoRadius {
			get { return _rdoRadius; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _rdoRadius = value; }
		}
		internal virtual FZ_CustomControl.RadioButtonEx rdoDispNone {
			get { return _rdoDispNone; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _rdoDispNone = value; }
		}
		internal virtual FZ_CustomControl.RadioButtonEx rdoCorr {
			get { return _rdoCorr; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _rdoCorr = value; }
		}
		internal virtual FZ_CustomControl.LabelEx lblCircleWidth1 {
			get { return _lblCircleWidth1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblCircleWidth1 = value; }
		}
		/// <summary>
		/// The old control's ValueChanged handler is removed before the field is replaced, then
		/// added to the new control. This keeps the handler bound only to the current control, and
		/// assigning null leaves no subscription. Without the removal, a replaced control would
		/// still call into this form.
		/// </summary>
		internal virtual FZ_CustomControl.ValueSetControl ValCirclewidth1 {
			get { return _ValCirclewidth1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_ValCirclewidth1 != null)
				{
					_ValCirclewidth1.ValueChanged -= this.ValCirclewidth1_ValueChanged;
				}

				_ValCirclewidth1 = value;
				if (_ValCirclewidth1 != null)
				{
					_ValCirclewidth1.ValueChanged += this.ValCirclewidth1_ValueChanged;
				}
			}
		}
		internal virtual FZ_CustomControl.LabelEx lblCircleWidth2 {
			get { return _lblCircleWidth2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblCircleWidth2 = value; }
		}
		/// <summary>
		/// Same detach-then-attach wiring as ValCirclewidth1, for ValCirclewidth2_ValueChanged.
		/// </summary>
		internal virtual FZ_CustomControl.ValueSetControl ValCirclewidth2 {
			get { return _ValCirclewidth2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_ValCirclewidth2 != null)
				{
					_ValCirclewidth2.ValueChanged -= this.ValCirclewidth2_ValueChanged;
				}

				_ValCirclewidth2 = value;
				if (_ValCirclewidth2 != null)
				{
					_ValCirclewidth2.ValueChanged += this.ValCirclewidth2_ValueChanged;
				}
			}
		}
		/// <summary>
		/// Rewires CheckStateChanged to chkAdvancedSetting1_CheckStateChanged on each assignment.
		/// Tab 4 also reads this box to enable ValgroupingDistance1.
		/// </summary>
		internal virtual FZ_CustomControl.CheckBoxEx chkAdvancedSetting1 {
			get { return _chkAdvancedSetting1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_chkAdvancedSetting1 != null)
				{
					_chkAdvancedSetting1.CheckStateChanged -= this.chkAdvancedSetting1_CheckStateChanged;
				}

				_chkAdvancedSetting1 = value;
				if (_chkAdvancedSetting1 != null)
				{
					_chkAdvancedSetting1.CheckStateChanged += this.chkAdvancedSetting1_CheckStateChanged;
				}
			}
		}
		internal virtual FZ_CustomControl.LabelEx lblRadius1 {
			get { return _lblRadius1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblRadius1 = value; }
		}
		/// <summary>
		/// Rewires ValRadius1_ValueChanged. Tab 4 writes this control's Value from the "setRadius"
		/// unit data.
		/// </summary>
		internal virtual FZ_CustomControl.ValueSetControl ValRadius1 {
			get { return _ValRadius1; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_ValRadius1 != null)
				{
					_ValRadius1.ValueChanged -= this.ValRadius1_ValueChanged;
				}

				_ValRadius1 = value;
				if (_ValRadius1 != null)
				{
					_ValRadius1.ValueChanged += this.ValRadius1_ValueChanged;
				}
			}
		}
		internal virtual FZ_CustomControl.LabelEx lblRadius2 {
			get { return _lblRadius2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblRadius2 = value; }
		}
		/// <summary>
		/// Same detach-then-attach wiring, for ValRadius2_ValueChanged.
		/// </summary>
		internal virtual FZ_CustomControl.ValueSetControl ValRadius2 {
			get { return _ValRadius2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_ValRadius2 != null)
				{
					_ValRadius2.ValueChanged -= this.ValRadius2_ValueChanged;
				}

				_ValRadius2 = value;
				if (_ValRadius2 != null)
				{
					_ValRadius2.ValueChanged += this.ValRadius2_ValueChanged;
				}
			}
		}
		internal virtual FZ_CustomControl.LabelEx lblWarning {
			get { return _lblWarning; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblWarning = value; }
		}
		internal virtual FZ_CustomControl.LabelEx lblWarning2 {
			get { return _lblWarning2; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblWarning2 = value; }
		}
		/// <summary>
		/// Rewires CheckStateChanged to chkSingleOutAreaRemove_CheckStateChanged whenever the
		/// control is replaced.
		/// </summary>
		internal virtual FZ_CustomControl.CheckBoxEx chkSingleOutAreaRemove {
			get { return _chkSingleOutAreaRemove; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_chkSingleOutAreaRemove != null)
				{
					_chkSingleOutAreaRemove.CheckStateChanged -= this.chkSingleOutAreaRemove_CheckStateChanged;
				}

				_chkSingleOutAreaRemove = value;
				if (_chkSingleOutAreaRemove != null)
				{
					_chkSingleOutAreaRemove.CheckStateChanged += this.chkSingleOutAreaRemove_CheckStateChanged;
				}
			}
		}
		/// <summary>
		/// Rewires CheckStateChanged to chkMultiOutAreaRemove_CheckStateChanged whenever the
		/// control is replaced.
		/// </summary>
		internal virtual FZ_CustomControl.CheckBoxEx chkMultiOutAreaRemove {
			get { return _chkMultiOutAreaRemove; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_chkMultiOutAreaRemove != null)
				{
					_chkMultiOutAreaRemove.CheckStateChanged -= this.chkMultiOutAreaRemove_CheckStateChanged;
				}

				_chkMultiOutAreaRemove = value;
				if (_chkMultiOutAreaRemove != null)
				{
					_chkMultiOutAreaRemove.CheckStateChanged += this.chkMultiOutAreaRemove_CheckStateChanged;
				}
			}
		}
		internal virtual FZ_CustomControl.GroupPanel grpRefType {
			get { return _grpRefType; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _grpRefType = value; }
		}
		/// <summary>
		/// CheckedChanged on this radio button is wired to rdoRefDirectType_CheckedChanged, the
		/// same handler used by rdoRefDirectType. A change on either button of the reference-type
		/// pair therefore reaches that one method.
		/// </summary>
		internal virtual FZ_CustomControl.RadioButtonEx rdoRefUnitType {
			get { return _rdoRefUnitType; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_rdoRefUnitType != null)
				{
					_rdoRefUnitType.CheckedChanged -= this.rdoRefDirectType_CheckedChanged;
				}

				_rdoRefUnitType = value;
				if (_rdoRefUnitType != null)
				{
					_rdoRefUnitType.CheckedChanged += this.rdoRefDirectType_CheckedChanged;
				}
			}
		}
		/// <summary>
		/// Shares its CheckedChanged handler with rdoRefUnitType. When the selection moves between
		/// the two buttons, the handler can run once for each button.
		/// </summary>
		internal virtual FZ_CustomControl.RadioButtonEx rdoRefDirectType {
			get { return _rdoRefDirectType; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				if (_rdoRefDirectType != null)
				{
					_rdoRefDirectType.CheckedChanged -= this.rdoRefDirectType_CheckedChanged;
				}

				_rdoRefDirectType = value;
				if (_rdoRefDirectType != null)
				{
					_rdoRefDirectType.CheckedChanged += this.rdoRefDirectType_CheckedChanged;
				}
			}
		}
		internal virtual FZ_CustomControl.LabelEx lblPosition {
			get { return _lblPosition; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblPosition = value; }
		}
		internal virtual FZ_CustomControl.GroupPanel grpRefUnit {
			get { return _grpRefUnit; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _grpRefUnit = value; }
		}
		/// <summary>
		/// The setter wires no events. Its ItemNo is set in InitControl from the rounded
		/// "refUnitNo" unit data.
		/// </summary>
		internal virtual FZ_CustomControl.UnitComboBox ucbRefUnit {
			get { return _ucbRefUnit; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _ucbRefUnit = value; }
		}
		internal virtual FZ_CustomControl.GroupPanel grpOutPutValue {
			get { return _grpOutPutValue; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _grpOutPutValue = value; }
		}
		internal virtual FZ_CustomControl.CheckBoxEx chkOutPutCoordinate {
			get { return _chkOutPutCoordinate; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _chkOutPutCoordinate = value; }
		}
		internal virtual FZ_CustomControl.LabelEx lblOutPutValueY {
			get { return _lblOutPutValueY; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblOutPutValueY = value; }
		}
		internal virtual FZ_CustomControl.LabelEx lblOutPutValueX {
			get { return _lblOutPutValueX; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblOutPutValueX = value; }
		}
		internal virtual FZ_CustomControl.LabelEx lblY {
			get { return _lblY; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblY = value; }
		}
		internal virtual FZ_CustomControl.LabelEx lblX {
			get { return _lblX; }
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _lblX = value; }
		}

		/// <summary>
		/// ------------------------
		/// Event処理（フォームロード）
		/// ------------------------
		/// </summary>
		/// <remarks></remarks>
		private void NormalForm_Load(object sender, EventArgs e)
		{
			// InitControl sets texts, ranges, the camera format and size, and the reference-unit
			// list first. DataLoad runs only after all of that is in place.
			this.InitControl();
			// Saved after InitControl and before any tab switch, so the value is the designer
			// location inside grpModelRegist.
			this.figsetModelLocation = this.figsetSetting.Location;

			this.DataLoad();

			// Writes 0 under "remodel", the same value tab 0 writes each time it is selected.
			set_UnitDataN("remodel", 0);

			// Set last. Any SelectedIndexChanged raised while the controls are being filled
			// returns early in tcNormal_SelectedIndexChanged.
			this.bInit = true;
		}

		/// <summary>
		/// ------------------------
		/// Event処理（[OK]ボタンクリック）
		/// ------------------------
		/// </summary>
		/// <remarks></remarks>
		private void btnOK_Click(object sender, EventArgs e)
		{
			// DialogResult is set before Close, so a caller using ShowDialog receives OK.
			this.DialogResult = System.Windows.Forms.DialogResult.OK;
			this.Close();
		}

		/// <summary>
		/// ------------------------
		/// Event処理（[cancel]ボタンクリック）
		/// ------------------------
		/// </summary>
		private void btnCancel_Click(object sender, EventArgs e)
		{
			// DialogResult is set before Close, so a caller using ShowDialog receives Cancel.
			this.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.Close();
		}
		/// <summary>
		/// ------------------------
		/// Event処理（[Help]ボタンクリック）
		/// ------------------------
		/// </summary>
		/// <remarks></remarks>
		private void btnHelp_Click(object sender, EventArgs e)
		{
			// Opens the help for this item through the base form's static ShowHelp, passing the
			// HELPFILE value.
			FZ_FormBase .FZ_FormBase.ShowHelp(HELPFILE);
		}

		/// <summary>
		/// ------------------------
		/// Event処理（選択タブが変更された時）
		/// ------------------------
		/// </summary>
		/// <remarks></remarks>
		private void tcNormal_SelectedIndexChanged(object sender, EventArgs e)
		{
			//処理中
			if (this.bInit == false)
			{
				// Ignores tab changes until NormalForm_Load sets bInit. This keeps load-time index
				// changes from re-parenting controls or rewriting unit data.
				return;
			}

			// SelectedIndex is -1 when no page is selected. That value skips the re-parenting
			// below and falls to the default case.
			int idx = this.tcNormal.SelectedIndex;

			// A WinForms control belongs to one Controls collection at a time. Adding it to the
			// selected page removes it from the previous page, so a single instance of each
			// button, imgMain and zoomMain follows the active tab.
			if (idx >= 0)
			{
				//ボタン等をタブになんだへ移動 ※Taはデザイン内で固定すると非表示にできないので、
				this.tcNormal.TabPages[idx].Controls.Add(this.btnOK);
				this.tcNormal.TabPages[idx].Controls.Add(this.btnCancel);
				this.tcNormal.TabPages[idx].Controls.Add(this.btnHelp);
				this.tcNormal.TabPages[idx].Controls.Add(this.imgMain);
				this.tcNormal.TabPages[idx].Controls.Add(this.zoomMain);
			}

			// Each case sets imgMain.subNo and that tab's controls. subNo is 0 for tabs 0, 1 and 3
			// and the default case, 6 for tab 2, and 4 for tab 4.
			switch (idx)
			{
				case 0:		// モデル登録
					// Model tab: resets "remodel" to 0, then moves figsetSetting back into
					// grpModelRegist.
					set_UnitDataN("remodel", 0);
					// The figure-setting control is shared between tab 0 and tab 1. It is
					// re-parented and its location, identifier and DeleteDisable are reset here
					// because tab 1 changes its parent, location, identifier and delete-button state.
					this.grpModelRegist.Controls.Add(this.figsetSetting);
					// Needed because tab 1 sets the location to (13, 15) and the identifier to 1.
					this.figsetSetting.Location = this.figsetModelLocation;
					this.figsetSetting.DataIdentNum_Figure = 0;
					this.figsetSetting.DeleteDisable = false;
					// iRegistMode 1 redraws with EdgeDisp and 0 with ModelDisp. Any other value
					// leaves the display as it is.
					switch (this.iRegistMode)
					{
						case 1:
							this.EdgeDisp();
							break;
						case 0:
							this.ModelDisp();
							break;
					}
					break;
				case 1:		// エリア設定
					// The area tab moves the shared figsetSetting onto its own page at a fixed
					// (13, 15). It allows one figure of kind 3 under identifier 1, with the delete
					// button hidden and the extra options disabled. Tabs 0 and 4 set the
					// identifier back to 0.
					this.tcNormal.TabPages[idx].Controls.Add(this.figsetSetting);
					this.figsetSetting.Location = new System.Drawing.Point(13, 15);
					this.figsetSetting.DeleteDisable = true;												//削除ボタンを非表示させる
					this.figsetSetting.FigureKind = 3;												//図形種類
					this.figsetSetting.FigureMax = 1;												// 図形の最大数
					this.imgMain.subNo = 0;
					this.figsetSetting.DataIdentNum_Figure = 1;										// 図形タイプ
					this.figsetSetting.Enabled = true;												// 図形設定(True：イネーブル、False：ディセーブル)
					this.figsetSetting.NotOnlyFigureEnabled = false;								//「FZ登録」「オンライン編集」を使用不可にする
					this.figsetSetting.OrNotEnabled = false;										//正圧〇反転を使用不可にする
					break;
				case 2:		// ｾﾝｻｰ位置補正
					this.imgMain.subNo = 6;
					break;
				case 3:		// 基準部 設定
					// The colour controls are bound to the image window each time. Their Enabled
					// state mirrors chkColorUmu, so unchecking it disables all four controls
					// together.
					this.colsetReference.ImageWindow = this.imgMain;
					if (this.chkColorUmu.Checked == true)
					{
						this.chkForeColor.Enabled = true;
						this.chkBakColor.Enabled = true;
						this.ColorSetControl1.Enabled = true;
						this.colsetReference.Enabled = true;
					}
					else
					{
						this.chkForeColor.Enabled = false;
						this.chkBakColor.Enabled = false;
						this.ColorSetControl1.Enabled = false;
						this.colsetReference.Enabled = false;
					}
					this.imgMain.subNo = 0;
					break;
				case 4:		// 判定条件設定
					this.imgMain.subNo = 4;
					// The identifier is reset to 0 before FigCount is read. With FigCount 0, of
					// the controls handled here only lblWarning and lblWarning2 become visible;
					// one or more figures shows the search, circle-type and judge controls
					// instead.
					this.figsetSetting.DataIdentNum_Figure = 0;
					if (this.figsetSetting.FigCount > 0)
					{
						//モデル登録後のみ表示
						this.grpSearchType.Visible = true;
						this.lblWarning.Visible = false;
						this.lblWarning2.Visible = false;
						this.grpCircleType.Visible = true;
						this.grpJudgeCondition.Visible = true;
						this.btnMeassure.Visible = true;
						this.lblMeassurement.Visible = true;
						// Multi search shows grpMeasureCondition2 and hides group 1. Single search
						// does the opposite, so exactly one of the two is visible.
						if (this.rdoMultiSearch.Checked == true)
						{
							this.grpMeasureCondition2.Visible = true;
							this.grpMeasureCondition1.Visible = false;
						}
						else
						{
							this.grpMeasureCondition2.Visible = false;
							this.grpMeasureCondition1.Visible = true;
						}
					}
					else
					{
						this.grpSearchType.Visible = false;
						this.lblWarning.Visible = true;
						this.lblWarning2.Visible = true;
						this.grpMeasureCondition1.Visible = false;
						this.grpMeasureCondition2.Visible = false;
						this.grpCircleType.Visible = false;
						this.grpJudgeCondition.Visible = false;
						this.btnMeassure.Visible = false;
						this.lblMeassurement.Visible = false;
					}
					// Each grouping distance is editable only while its advanced-setting box is
					// checked.
					if (this.chkAdvancedSetting1.Checked == true)
					{
						this.ValgroupingDistance1.Enabled = true;
					}
					else
					{
						this.ValgroupingDistance1.Enabled = false;
					}
					if (this.chkAdvancedSetting2.Checked == true)
					{
						this.ValgroupingDistance2.Enabled = true;
					}
					else
					{
						this.ValgroupingDistance2.Enabled = false;
					}

					//画像フォーマット判定
					if (get_UnitDataN("cameraColor") == 1d)
					{
						this.grpCircleType.Visible = true;
					}
					else if (get_UnitDataN("cameraColor") == 2d)
					{
						//カラー画像の場合、白黒の切り替えは出来ない
						this.grpCircleType.Visible = false;
					}
					// Reloads the radius from the "setRadius" unit data on every visit to this
					// tab, replacing whatever ValRadius1 showed before.
					this.ValRadius1.Value = get_UnitDataN("setRadius");
					break;
				default:
					//未使用
					this.imgMain.subNo = 0;
					break;
			}

			//イメージ再表示 ※Refresh対応
			this.imgMain.Refresh();
		}

		/// <summary>
		/// ------------------------
		/// 画面コントロール初期化
		/// ------------------------
		/// </summary>
		/// <remarks></remarks>
		private void InitControl()
		{
			// The image window takes this form's unitNo, and both figsetSetting and stdsetRefPos
			// draw on the same imgMain.
			this.imgMain.magnification = -1;
			this.imgMain.unitNo = this.unitNo;
			this.figsetSetting.ImageWindow = this.imgMain;
			this.figsetSetting.CircleMode = 0;

			//位置補正設定
			this.stdsetRefPos.ImageWindow = this.imgMain;

			//画像フォーマット
			set_UnitDataN("cameraColor", GetImageFormat(0));

			//テキスト取得
			this.TabMenu3.Tag = "COLOR";
			// Each visible text is looked up by key through GetText. Some labels share a key:
			// lblAngle is assigned "SearchAngle" twice, and lblRadius1 and lblRadius2 both use
			// "Radius1".
			this.lblSerchX.Text = GetText("SearchX");
			this.lblSerchY.Text = GetText("SearchY");
			this.lblAngle.Text = GetText("SearchAngle");
			this.grpJudgeCondition.TitleText = GetText("JudgeCondition");

			this.tabMenu4.Text = GetText("MeassurePram");
			this.GroupPanel3.TitleText = GetText("RefCoordSet");
			this.btnMeasureRef.Text = GetText("MeasureRef");
			this.tabMenu2.Text = GetText("RefPos");
			this.LabelEx2.Text = GetText("MaskSize");
			this.LabelEx3.Text = GetText("EdgeLevel");
			this.grpEdgeSetting.TitleText = GetText("EdgeextractionSet");

			this.TabMenu3.Text = GetText("ColorSetting");
			this.btnOK.Text = GetText("OK");
			this.btnCancel.Text = GetText("Cancel");
			this.btnHelp.Text = GetText("Help");
			this.figsetSetting.CautionMessage = GetText("Message1");
			this.lblWarning.ForeColor = Color.Red;
			this.lblWarning2.ForeColor = Color.Red;
			this.lblWarning.Text = GetText("Message5");
			this.lblWarning2.Text = GetText("Message5_2");
			this.tabMenu1.Text = GetText("CircleSet");
			this.lblCorr.Text = GetText("Evaluation1");	//スコア記述
			this.lblAngle.Text = GetText("SearchAngle");
			this.tabMenu5.Text = GetText("OutPutPram");
			this.grpTotalJudge.TitleText = GetText("Reflect");
			this.rdoDo.Text = GetText("Do");
			this.rdoUndo.Text = GetText("DoNot");
			this.grpModelMask.TitleText = GetText("ModelMask");
			this.lblMaskArea.Text = GetText("ModelMaskMes");
			this.btnModelMaskEdit.Text = GetText("Edit");
			this.grpModelDel.TitleText = GetText("ModelErase");
			this.lblModelEraseMes.Text = GetText("ModelEraseMes");
			this.btnEdgeDelEdit.Text = GetText("Edit");
			this.rdoTurnOn.Text = GetText("ON");
			this.rdoChangeOn.Text = GetText("ON");
			this.rdoChangeOFF.Text = GetText("OFF");
			this.TabPage1.Text = GetText("AriaSet");
			this.lblMeassurement.Text = GetText("MeasureMsg");
			this.btnMeassure.Text = GetText("Measure");
			this.grpReference.TitleText = GetText("ColorSetting");
			this.chkColorUmu.Text = GetText("ColorSetting");
			this.chkForeColor.Text = GetText("CircleColor");
			this.chkBakColor.Text = GetText("BackgroundColor");
			this.grpSearchType.TitleText = GetText("SearchType");
			this.rdoSingleSearch.Text = GetText("SingleSearch");
			this.rdoMultiSearch.Text = GetText("MultiSearch");
			this.grpMeasureCondition1.TitleText = GetText("MeasureCond");
			this.grpMeasureCondition2.TitleText = GetText("MeasureCond");
			this.lblCandidateLv.Text = GetText("CandidateLv");
			this.lblSortType.Text = GetText("SortType");
			this.lblSearchNum.Text = GetText("SearchCount");
			this.lblGroupingDistance1.Text = GetText("GroupingDistance");
			this.lblGroupingDistance2.Text = GetText("GroupingDistance");
			this.grpAdvancedSetting1.TitleText = GetText("AdvancedSetting");
			this.grpAdvancedSetting2.TitleText = GetText("AdvancedSetting");
			this.grpCircleType.TitleText = GetText("CircleBrightness");
			this.rdoCircleType0.Text = GetText("Both");
			this.rdoCircleType1.Text = GetText("White");
			this.rdoCircleType2.Text = GetText("Black");
			this.grpDisplaySetting.TitleText = GetText("DisplaySetting");
			this.lblDisplayKind.Text = GetText("DispParam");
			this.rdoDispNone.Text = GetText("DispNone");
			this.rdoRadius.Text = GetText("Radius0");
			this.rdoCorr.Text = GetText("Evaluation");
			this.lblRadius1.Text = GetText("Radius1");
			this.lblRadius2.Text = GetText("Radius1");
			this.lblCircleWidth1.Text = GetText("CircleWidth");
			this.lblCircleWidth2.Text = GetText("CircleWidth");
			//ｻｰﾁﾓｰﾄﾞ
			////初期化
			this.cmbSortCondition.Items.Clear();
			// The list is cleared first, so a repeated InitControl does not duplicate entries.
			// Item order fixes the index mapping: 0 X ascending, 1 X descending, 2 Y ascending, 3
			// Y descending, 4 and 5 evaluation ascending and descending, 6 and 7 radius ascending
			// and descending.
			this.cmbSortCondition.Items.Add(GetText("XAsc"));
			this.cmbSortCondition.Items.Add(GetText("XDesc"));
			this.cmbSortCondition.Items.Add(GetText("YAsc"));
			this.cmbSortCondition.Items.Add(GetText("YDesc"));
			this.cmbSortCondition.Items.Add(GetText("EvoAsc"));
			this.cmbSortCondition.Items.Add(GetText("EvoDesc"));
			this.cmbSortCondition.Items.Add(GetText("RadAsc"));
			this.cmbSortCondition.Items.Add(GetText("RadDesc"));
			this.btnEdge.Text = GetText("Edgeextraction");
			// The measurement result labels start blank.
			this.lblMeasAngle.Text = "";
			this.lblMeasSearchX.Text = "";
			this.lblMeasSearchY.Text = "";
			//---------------------

			//サーチNo設定
			this.iSerchFigNo = 0;
			// iSerchFigNo is 0 and iSmallSerchFigNo is 4.
			this.iSmallSerchFigNo = 4;

			// Both start at 0 and are passed by reference to GetImageSize, which can overwrite
			// them.
			int width = 0;
			int height = 0;
			//入力制限---------
			//エッジレベル
			this.sldEdgeLevel.DecimalDigits = 0;
			// Edge level takes whole numbers from 0 to 255.
			this.sldEdgeLevel.MaxValue = 255;
			this.sldEdgeLevel.MinValue = 0;

			//サーチ位置X
			this.limSerchX.DecimalDigits = 4;
			// Search positions take four decimals between RESOLUTION_MIN and RESOLUTION_MAX; the Y
			// limits match the X limits.
			this.limSerchX.MaxValue = RESOLUTION_MAX;
			this.limSerchX.MinValue = RESOLUTION_MIN;

			//サーチ位置Y
			this.limSerchY.DecimalDigits = 4;
			this.limSerchY.MaxValue = RESOLUTION_MAX;
			this.limSerchY.MinValue = RESOLUTION_MIN;

			//判定条件相関値
			this.limCorr.DecimalDigits = 0;
			// The correlation threshold takes whole numbers from 0 to 100.
			this.limCorr.MaxValue = 100;
			this.limCorr.MinValue = 0;

			//ｻｰﾁの半径
			this.limRadius.DecimalDigits = 4;
			// The search radius allows 0 up to RESOLUTION_MAX, with four decimals.
			this.limRadius.MaxValue = RESOLUTION_MAX;
			this.limRadius.MinValue = 0;

			//候補数
			this.limNum.DecimalDigits = 0;
			// The candidate count takes whole numbers from 0 to 256.
			this.limNum.MaxValue = 256;
			this.limNum.MinValue = 0;

			//グループ化距離
			this.ValgroupingDistance1.DecimalDigits = 0;
			// Both grouping distances take whole numbers from 1 to 10.
			this.ValgroupingDistance1.MaxValue = 10;
			this.ValgroupingDistance1.MinValue = 1;
			this.ValgroupingDistance2.DecimalDigits = 0;
			this.ValgroupingDistance2.MaxValue = 10;
			this.ValgroupingDistance2.MinValue = 1;

			//半径
			this.ValRadius1.DecimalDigits = 0;
			// Both radius inputs take whole numbers from 1 to 9999, so 0 is outside their range.
			this.ValRadius1.MaxValue = 9999;
			this.ValRadius1.MinValue = 1;

			this.ValRadius2.DecimalDigits = 0;
			this.ValRadius2.MaxValue = 9999;
			this.ValRadius2.MinValue = 1;

			//半径(円幅)
			this.ValCirclewidth1.DecimalDigits = 0;
			// Both circle-width inputs share the radius range of 1 to 9999.
			this.ValCirclewidth1.MaxValue = 9999;
			this.ValCirclewidth1.MinValue = 1;

			this.ValCirclewidth2.DecimalDigits = 0;
			this.ValCirclewidth2.MaxValue = 9999;
			this.ValCirclewidth2.MinValue = 1;
			//-----------------
			this.grpEdge.Visible = false;
			// Turns on calibration mode and scroll mode support in the coordinate-position
			// control.
			this.coorsetpos.CalibrationModeSupport = true;
			this.coorsetpos.ScrollModeSupport = true;

			// Starting figure settings match what tab 0 expects: one figure of kind 3 under
			// identifier 0.
			this.figsetSetting.FigureKind = 3;
			this.figsetSetting.FigureMax = 1;
			this.figsetSetting.DataIdentNum_Figure = 0;
			this.figsetSetting.NotOnlyFigureEnabled = false;

			//カメラ画像の幅と高さを取得する
			if (GetImageSize(0, ref width, ref height) == 0)
			{
				// A return of 0 means the camera size was read, and the measured width and height
				// are stored.
				set_UnitDataN("cameraWidth", (double)width);
				set_UnitDataN("cameraHeight", (double)height);
			}
			else
			{
				//未接続の時は、デフォルト値をセットする
				width = 640;
				height = 480;
				// Any nonzero return stores 640 x 480 instead. Either way, "cameraWidth" and
				// "cameraHeight" hold a value after InitControl.
				set_UnitDataN("cameraWidth", (double)width);
				set_UnitDataN("cameraHeight", (double)height);
			}
			//---
			//位置補正設定
			this.stdsetRefPos.MinX = RESOLUTION_MIN;
			// The reference-position control is limited to the same RESOLUTION_MIN and
			// RESOLUTION_MAX range as the search position.
			this.stdsetRefPos.MinY = RESOLUTION_MIN;
			this.stdsetRefPos.MaxX = RESOLUTION_MAX;
			this.stdsetRefPos.MaxY = RESOLUTION_MAX;
			//---

			this.tsbNormal.TabControl = this.tcNormal;

			//初期非表示（マルチのみ）
			this.grpMeasureCondition2.Visible = false;

			//--リンク
			this.ucbRefUnit.NothingString = this.GetText("Nothing");
			// 「なし」をセットする
			this.RefreshRefControl();
			// ItemNo is set only after NothingString and RefreshRefControl have prepared the list.
			// The stored value is rounded with Math.Round, which by default rounds midpoints to
			// even (2.5 becomes 2), then cast to int.
			this.ucbRefUnit.ItemNo = (int)Math.Round(this.get_UnitDataN("refUnitNo"));
			//リンク (コントロール)--

			//--リンク
			this.RefreshReferenceResult();

			//Advanced Collection.DropDownList
			this.cmbSortCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			// DropDownList stops free typing, so the sort and mask-size combo boxes can only hold
			// one of their listed items.
			this.cmbMaskSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
		}

	}
}
