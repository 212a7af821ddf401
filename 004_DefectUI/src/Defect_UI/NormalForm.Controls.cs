/*
 * Builds the defect unit's setting screen in code. Each control is reached through a private
 * property over an underscored field. InitializeComponent creates every control and places each
 * one with Place, parent first in the call. It then ties each setting control to a unit-data key,
 * gives it its range, and wires the events to handlers kept in the class's other parts. Two sets
 * of controls on different tabs, plain and "M", are given the same keys, so both edit one unit
 * value.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using FZ_CustomControl;

namespace Defect_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		/// <summary>
		/// Each property only reads and writes the field of the same name with a leading
		/// underscore. InitializeComponent assigns those fields directly, so code using these names
		/// sees the same control objects.
		/// </summary>
		private FZ_CustomControl.TabSwitchButtons tsbNormal { get { return _tsbNormal; } set { _tsbNormal = value; } }
		private System.Windows.Forms.TabControl tcNormal { get { return _tcNormal; } set { _tcNormal = value; } }
		private System.Windows.Forms.TabPage tabMenu1 { get { return _tabMenu1; } set { _tabMenu1 = value; } }
		private FZ_CustomControl.SetupImageWindow imgMain { get { return _imgMain; } set { _imgMain = value; } }
		/// <summary>
		/// In the tab control this page comes third. Pages are added in the order tabMenu1,
		/// tabMenu3, tabMenu2, TabPage2, TabPage1, not in the order of their names.
		/// </summary>
		private System.Windows.Forms.TabPage tabMenu2 { get { return _tabMenu2; } set { _tabMenu2 = value; } }
		private FZ_CustomControl.ImageButton btnOK { get { return _btnOK; } set { _btnOK = value; } }
		private FZ_CustomControl.ZoomBrowser zoomMain { get { return _zoomMain; } set { _zoomMain = value; } }
		private FZ_CustomControl.ImageButton btnCancel { get { return _btnCancel; } set { _btnCancel = value; } }
		private System.Windows.Forms.RadioButton rdoLabel15 { get { return _rdoLabel15; } set { _rdoLabel15 = value; } }
		/// <summary>
		/// Set to a maximum of 255 under the key "labelNumber". Its ValueChanged goes to
		/// numJudge_ValueChanged.
		/// </summary>
		private FZ_CustomControl.NumericBox numLabelNumber { get { return _numLabelNumber; } set { _numLabelNumber = value; } }
		private System.Windows.Forms.RadioButton rdoUnit { get { return _rdoUnit; } set { _rdoUnit = value; } }
		private FZ_CustomControl.LabelEx lblOutputData { get { return _lblOutputData; } set { _lblOutputData = value; } }
		private FZ_CustomControl.GroupPanel grpOutPutFormat { get { return _grpOutPutFormat; } set { _grpOutPutFormat = value; } }
		private FZ_CustomControl.LabelEx LabelEx1 { get { return _LabelEx1; } set { _LabelEx1 = value; } }
		private FZ_CustomControl.LabelEx LabelEx2 { get { return _LabelEx2; } set { _LabelEx2 = value; } }
		private FZ_CustomControl.GroupPanel GroupPanel1 { get { return _GroupPanel1; } set { _GroupPanel1 = value; } }
		private FZ_CustomControl.LabelEx lblDefect { get { return _lblDefect; } set { _lblDefect = value; } }
		private FZ_CustomControl.LabelEx LabelEx4 { get { return _LabelEx4; } set { _LabelEx4 = value; } }
		private FZ_CustomControl.FigureSetControl figsetSetting { get { return _figsetSetting; } set { _figsetSetting = value; } }
		private System.Windows.Forms.TabPage TabPage1 { get { return _TabPage1; } set { _TabPage1 = value; } }
		private FZ_CustomControl.GroupPanel grpTotalJudge { get { return _grpTotalJudge; } set { _grpTotalJudge = value; } }
		private FZ_CustomControl.ComboBoxEx cmbLower { get { return _cmbLower; } set { _cmbLower = value; } }
		private FZ_CustomControl.ComboBoxEx cmbUpper { get { return _cmbUpper; } set { _cmbUpper = value; } }
		private FZ_CustomControl.RadioButtonEx rdoDo { get { return _rdoDo; } set { _rdoDo = value; } }
		private FZ_CustomControl.RadioButtonEx rdoUndo { get { return _rdoUndo; } set { _rdoUndo = value; } }
		private System.Windows.Forms.TabPage TabPage2 { get { return _TabPage2; } set { _TabPage2 = value; } }
		private FZ_CustomControl.GroupPanel grpMeasParamM { get { return _grpMeasParamM; } set { _grpMeasParamM = value; } }
		private FZ_CustomControl.LabelEx lblDefectColor { get { return _lblDefectColor; } set { _lblDefectColor = value; } }
		private FZ_CustomControl.ComboBoxEx cmbColor { get { return _cmbColor; } set { _cmbColor = value; } }
		private FZ_CustomControl.GroupPanel GroupPanel2 { get { return _GroupPanel2; } set { _GroupPanel2 = value; } }
		private FZ_CustomControl.LabelEx lblDefectMono { get { return _lblDefectMono; } set { _lblDefectMono = value; } }
		private FZ_CustomControl.LabelEx LabelEx5 { get { return _LabelEx5; } set { _LabelEx5 = value; } }
		private FZ_CustomControl.GroupPanel GroupPanel3 { get { return _GroupPanel3; } set { _GroupPanel3 = value; } }
		private FZ_CustomControl.ComboBoxEx cmbLower2 { get { return _cmbLower2; } set { _cmbLower2 = value; } }
		private FZ_CustomControl.ComboBoxEx cmbUpper2 { get { return _cmbUpper2; } set { _cmbUpper2 = value; } }
		private FZ_CustomControl.LabelEx LabelEx6 { get { return _LabelEx6; } set { _LabelEx6 = value; } }
		private FZ_CustomControl.LabelEx LabelEx7 { get { return _LabelEx7; } set { _LabelEx7 = value; } }
		/// <summary>
		/// Its Click goes to the same handler as btnMeassureMono, btnMeassure_Click.
		/// </summary>
		private FZ_CustomControl.ImageButton btnMeassure { get { return _btnMeassure; } set { _btnMeassure = value; } }
		private FZ_CustomControl.LabelEx lblMeassurement { get { return _lblMeassurement; } set { _lblMeassurement = value; } }
		private FZ_CustomControl.ImageButton btnMeassureMono { get { return _btnMeassureMono; } set { _btnMeassureMono = value; } }
		private FZ_CustomControl.LabelEx lblMeassurementMono { get { return _lblMeassurementMono; } set { _lblMeassurementMono = value; } }
		private FZ_CustomControl.LabelEx lblUpperAreaValue { get { return _lblUpperAreaValue; } set { _lblUpperAreaValue = value; } }
		private FZ_CustomControl.LabelEx lblUpperArea { get { return _lblUpperArea; } set { _lblUpperArea = value; } }
		private FZ_CustomControl.LabelEx lblUpperAreaValueM { get { return _lblUpperAreaValueM; } set { _lblUpperAreaValueM = value; } }
		private FZ_CustomControl.LabelEx lblUpperAreaM { get { return _lblUpperAreaM; } set { _lblUpperAreaM = value; } }
		private FZ_CustomControl.CheckBoxEx chkMeasArea { get { return _chkMeasArea; } set { _chkMeasArea = value; } }
		private FZ_CustomControl.CheckBoxEx chkMeasAreaM { get { return _chkMeasAreaM; } set { _chkMeasAreaM = value; } }
		private FZ_CustomControl.GroupPanel grpMeasParam { get { return _grpMeasParam; } set { _grpMeasParam = value; } }
		/// <summary>
		/// Set to a maximum of 999 under the key "areaJudge". sldAreaJudgeM gets the same key, so
		/// the two sliders edit one stored value.
		/// </summary>
		private FZ_CustomControl.SliderSet sldAreaJudge { get { return _sldAreaJudge; } set { _sldAreaJudge = value; } }
		private FZ_CustomControl.SliderSet sldAreaJudgeM { get { return _sldAreaJudgeM; } set { _sldAreaJudgeM = value; } }
		private FZ_CustomControl.LabelEx lblMeasAreaCaution { get { return _lblMeasAreaCaution; } set { _lblMeasAreaCaution = value; } }
		private FZ_CustomControl.LabelEx lblMeasAreaCautionM { get { return _lblMeasAreaCautionM; } set { _lblMeasAreaCautionM = value; } }
		/// <summary>
		/// Bound to "judgeLower" and "judgeUpper" with a maximum of 999999 and 4 decimal digits.
		/// limNumJudgeM gets the very same settings and keys.
		/// </summary>
		private FZ_CustomControl.LimitBox limNumJudge { get { return _limNumJudge; } set { _limNumJudge = value; } }
		/// <summary>
		/// Bound to "areaLower" and "areaUpper" with a maximum of 999999, shared with
		/// limUpperAreaM. No decimal digits are set on it.
		/// </summary>
		private FZ_CustomControl.LimitBox limUpperArea { get { return _limUpperArea; } set { _limUpperArea = value; } }
		private FZ_CustomControl.LimitBox limNumJudgeM { get { return _limNumJudgeM; } set { _limNumJudgeM = value; } }
		private FZ_CustomControl.LimitBox limUpperAreaM { get { return _limUpperAreaM; } set { _limUpperAreaM = value; } }
		private System.Windows.Forms.TabPage tabMenu3 { get { return _tabMenu3; } set { _tabMenu3 = value; } }
		private FZ_CustomControl.GroupPanel grpMaskSetting { get { return _grpMaskSetting; } set { _grpMaskSetting = value; } }
		private FZ_CustomControl.ImageButton btnFreeHandEdit { get { return _btnFreeHandEdit; } set { _btnFreeHandEdit = value; } }
		/// <summary>
		/// Ranges from -10 to 10 under the key "dilateErodeLevel".
		/// </summary>
		private FZ_CustomControl.SliderSet sliDilateErosion { get { return _sliDilateErosion; } set { _sliDilateErosion = value; } }
		private FZ_CustomControl.CheckBoxEx chkMaskReverse { get { return _chkMaskReverse; } set { _chkMaskReverse = value; } }
		private FZ_CustomControl.ImageButton btnMaskClear { get { return _btnMaskClear; } set { _btnMaskClear = value; } }
		private FZ_CustomControl.FigureSetControl figSetMask { get { return _figSetMask; } set { _figSetMask = value; } }
		private FZ_CustomControl.GroupPanel grpShowSet { get { return _grpShowSet; } set { _grpShowSet = value; } }
		private FZ_CustomControl.ComboBoxEx cbRegionColor { get { return _cbRegionColor; } set { _cbRegionColor = value; } }
		private FZ_CustomControl.LabelEx lblRegionColor { get { return _lblRegionColor; } set { _lblRegionColor = value; } }
		private FZ_CustomControl.ComboBoxEx chkchoose { get { return _chkchoose; } set { _chkchoose = value; } }
		private FZ_CustomControl.LabelEx ImageDisplay { get { return _ImageDisplay; } set { _ImageDisplay = value; } }
		/// <summary>
		/// Starts hidden. btnFreeHandEdit shows it and btnFreeHandEditFinish hides it again,
		/// through inline handlers.
		/// </summary>
		private FZ_CustomControl.GroupPanel pnlFreeHandEdit { get { return _pnlFreeHandEdit; } set { _pnlFreeHandEdit = value; } }
		private FZ_CustomControl.LabelEx lblFreeHandEdit2 { get { return _lblFreeHandEdit2; } set { _lblFreeHandEdit2 = value; } }
		private FZ_CustomControl.LabelEx lblFreeHandEdit1 { get { return _lblFreeHandEdit1; } set { _lblFreeHandEdit1 = value; } }
		private FZ_CustomControl.GroupPanel grpFreeHandEdit { get { return _grpFreeHandEdit; } set { _grpFreeHandEdit = value; } }
		/// <summary>
		/// The paint size, from 1 to 64, under the key "paintSize".
		/// </summary>
		private FZ_CustomControl.ValueSetControl ValSetFreeHandEdit { get { return _ValSetFreeHandEdit; } set { _ValSetFreeHandEdit = value; } }
		private FZ_CustomControl.LabelEx lblValFreeHandEdit { get { return _lblValFreeHandEdit; } set { _lblValFreeHandEdit = value; } }
		private FZ_CustomControl.RadioButtonEx rdoFreeHandEditNOT { get { return _rdoFreeHandEditNOT; } set { _rdoFreeHandEditNOT = value; } }
		private FZ_CustomControl.RadioButtonEx rdoFreeHandEditOR { get { return _rdoFreeHandEditOR; } set { _rdoFreeHandEditOR = value; } }
		private FZ_CustomControl.ImageButton btnFreeHandEditFinish { get { return _btnFreeHandEditFinish; } set { _btnFreeHandEditFinish = value; } }
		private FZ_CustomControl.GroupPanel grpStaticMask { get { return _grpStaticMask; } set { _grpStaticMask = value; } }
		private FZ_CustomControl.GroupPanel grpManualSet { get { return _grpManualSet; } set { _grpManualSet = value; } }
		private FZ_CustomControl.LabelEx lblSelectedRegionType { get { return _lblSelectedRegionType; } set { _lblSelectedRegionType = value; } }
		private FZ_CustomControl.LabelEx lblRegion { get { return _lblRegion; } set { _lblRegion = value; } }
		private FZ_CustomControl.GroupPanel GroupPanel4 { get { return _GroupPanel4; } set { _GroupPanel4 = value; } }
		private FZ_CustomControl.RadioButtonEx rdDeleteOR { get { return _rdDeleteOR; } set { _rdDeleteOR = value; } }
		private FZ_CustomControl.RadioButtonEx rdDeleteNOT { get { return _rdDeleteNOT; } set { _rdDeleteNOT = value; } }
		private FZ_CustomControl.ImageButton btnMaskUndo { get { return _btnMaskUndo; } set { _btnMaskUndo = value; } }
		private FZ_CustomControl.ImageButton btnMaskEdit { get { return _btnMaskEdit; } set { _btnMaskEdit = value; } }
		private FZ_CustomControl.GroupPanel grpStaticImgMask { get { return _grpStaticImgMask; } set { _grpStaticImgMask = value; } }
		private FZ_CustomControl.LabelEx lblStaticErrorMes { get { return _lblStaticErrorMes; } set { _lblStaticErrorMes = value; } }
		private FZ_CustomControl.ValueSetControl vscStaticImageNum { get { return _vscStaticImageNum; } set { _vscStaticImageNum = value; } }
		private FZ_CustomControl.LabelEx lblStaticUnitNo { get { return _lblStaticUnitNo; } set { _lblStaticUnitNo = value; } }
		private FZ_CustomControl.UnitComboBox ucbStaticMaskUnit { get { return _ucbStaticMaskUnit; } set { _ucbStaticMaskUnit = value; } }
		private FZ_CustomControl.LabelEx lalStaticImgNo { get { return _lalStaticImgNo; } set { _lalStaticImgNo = value; } }
		private FZ_CustomControl.RadioButtonEx rdImgMask { get { return _rdImgMask; } set { _rdImgMask = value; } }
		/// <summary>
		/// Shares the key "staticMaskType" with rdImgMask. This button stands for 0 and rdImgMask
		/// for 1.
		/// </summary>
		private FZ_CustomControl.RadioButtonEx rdAnyMask { get { return _rdAnyMask; } set { _rdAnyMask = value; } }
		private FZ_CustomControl.GroupPanel grpMask { get { return _grpMask; } set { _grpMask = value; } }
		/// <summary>
		/// Bound to "isMask". Its CheckStateChanged, like the four mask radio buttons'
		/// CheckedChanged, goes to mask_Changed.
		/// </summary>
		private FZ_CustomControl.CheckBoxEx chkMaskSet { get { return _chkMaskSet; } set { _chkMaskSet = value; } }
		/// <summary>
		/// Shares the key "maskType" with rdDynamicMask. Static stands for 0 and dynamic for 1.
		/// </summary>
		private FZ_CustomControl.RadioButtonEx rdStaticMask { get { return _rdStaticMask; } set { _rdStaticMask = value; } }
		private FZ_CustomControl.RadioButtonEx rdDynamicMask { get { return _rdDynamicMask; } set { _rdDynamicMask = value; } }
		private FZ_CustomControl.GroupPanel grpDynMask { get { return _grpDynMask; } set { _grpDynMask = value; } }
		private FZ_CustomControl.LabelEx lblDynErrorMes { get { return _lblDynErrorMes; } set { _lblDynErrorMes = value; } }
		private FZ_CustomControl.ValueSetControl vscDynImageNum { get { return _vscDynImageNum; } set { _vscDynImageNum = value; } }
		private FZ_CustomControl.LabelEx lblDynUnitNo { get { return _lblDynUnitNo; } set { _lblDynUnitNo = value; } }
		private FZ_CustomControl.LabelEx lalDynImgNo { get { return _lalDynImgNo; } set { _lalDynImgNo = value; } }
		private FZ_CustomControl.UnitComboBox ucbDynMaskUnit { get { return _ucbDynMaskUnit; } set { _ucbDynMaskUnit = value; } }
		private FZ_CustomControl.ColorSetControl colorsetMaskMake { get { return _colorsetMaskMake; } set { _colorsetMaskMake = value; } }
		private FZ_CustomControl.LabelEx lblMakeMaskCaution { get { return _lblMakeMaskCaution; } set { _lblMakeMaskCaution = value; } }
		private FZ_CustomControl.LabelEx lblMemoryError { get { return _lblMemoryError; } set { _lblMemoryError = value; } }

		/// <summary>
		/// Layout is suspended while controls are built and resumed with false at the end, so no
		/// layout pass is forced there. The tab pages stack their groups top-down, each 4 pixels
		/// below the last. For example, grpMask sits at 8 with height 104, so grpDynMask is at 116
		/// and grpStaticMask at 273. Widths step down by 16 per nesting level: 330, 314, 298, then
		/// 282. AutoScroll is turned on for every page after placing, because tabMenu3's content
		/// runs past y 1371 while the tab control is 600 high.
		/// </summary>
		private void InitializeComponent()
		{
			this._tsbNormal = new FZ_CustomControl.TabSwitchButtons();
			this._tcNormal = new System.Windows.Forms.TabControl();
			this._tabMenu1 = new System.Windows.Forms.TabPage();
			this._imgMain = new FZ_CustomControl.SetupImageWindow();
			this._tabMenu2 = new System.Windows.Forms.TabPage();
			this._btnOK = new FZ_CustomControl.ImageButton();
			this._zoomMain = new FZ_CustomControl.ZoomBrowser();
			this._btnCancel = new FZ_CustomControl.ImageButton();
			this._rdoLabel15 = new System.Windows.Forms.RadioButton();
			this._numLabelNumber = new FZ_CustomControl.NumericBox();
			this._rdoUnit = new System.Windows.Forms.RadioButton();
			this._lblOutputData = new FZ_CustomControl.LabelEx();
			this._grpOutPutFormat = new FZ_CustomControl.GroupPanel();
			this._LabelEx1 = new FZ_CustomControl.LabelEx();
			this._LabelEx2 = new FZ_CustomControl.LabelEx();
			this._GroupPanel1 = new FZ_CustomControl.GroupPanel();
			this._lblDefect = new FZ_CustomControl.LabelEx();
			this._LabelEx4 = new FZ_CustomControl.LabelEx();
			this._figsetSetting = new FZ_CustomControl.FigureSetControl();
			this._TabPage1 = new System.Windows.Forms.TabPage();
			this._grpTotalJudge = new FZ_CustomControl.GroupPanel();
			this._cmbLower = new FZ_CustomControl.ComboBoxEx();
			this._cmbUpper = new FZ_CustomControl.ComboBoxEx();
			this._rdoDo = new FZ_CustomControl.RadioButtonEx();
			this._rdoUndo = new FZ_CustomControl.RadioButtonEx();
			this._TabPage2 = new System.Windows.Forms.TabPage();
			this._grpMeasParamM = new FZ_CustomControl.GroupPanel();
			this._lblDefectColor = new FZ_CustomControl.LabelEx();
			this._cmbColor = new FZ_CustomControl.ComboBoxEx();
			this._GroupPanel2 = new FZ_CustomControl.GroupPanel();
			this._lblDefectMono = new FZ_CustomControl.LabelEx();
			this._LabelEx5 = new FZ_CustomControl.LabelEx();
			this._GroupPanel3 = new FZ_CustomControl.GroupPanel();
			this._cmbLower2 = new FZ_CustomControl.ComboBoxEx();
			this._cmbUpper2 = new FZ_CustomControl.ComboBoxEx();
			this._LabelEx6 = new FZ_CustomControl.LabelEx();
			this._LabelEx7 = new FZ_CustomControl.LabelEx();
			this._btnMeassure = new FZ_CustomControl.ImageButton();
			this._lblMeassurement = new FZ_CustomControl.LabelEx();
			this._btnMeassureMono = new FZ_CustomControl.ImageButton();
			this._lblMeassurementMono = new FZ_CustomControl.LabelEx();
			this._lblUpperAreaValue = new FZ_CustomControl.LabelEx();
			this._lblUpperArea = new FZ_CustomControl.LabelEx();
			this._lblUpperAreaValueM = new FZ_CustomControl.LabelEx();
			this._lblUpperAreaM = new FZ_CustomControl.LabelEx();
			this._chkMeasArea = new FZ_CustomControl.CheckBoxEx();
			this._chkMeasAreaM = new FZ_CustomControl.CheckBoxEx();
			this._grpMeasParam = new FZ_CustomControl.GroupPanel();
			this._sldAreaJudge = new FZ_CustomControl.SliderSet();
			this._sldAreaJudgeM = new FZ_CustomControl.SliderSet();
			this._lblMeasAreaCaution = new FZ_CustomControl.LabelEx();
			this._lblMeasAreaCautionM = new FZ_CustomControl.LabelEx();
			this._limNumJudge = new FZ_CustomControl.LimitBox();
			this._limUpperArea = new FZ_CustomControl.LimitBox();
			this._limNumJudgeM = new FZ_CustomControl.LimitBox();
			this._limUpperAreaM = new FZ_CustomControl.LimitBox();
			this._tabMenu3 = new System.Windows.Forms.TabPage();
			this._grpMaskSetting = new FZ_CustomControl.GroupPanel();
			this._btnFreeHandEdit = new FZ_CustomControl.ImageButton();
			this._sliDilateErosion = new FZ_CustomControl.SliderSet();
			this._chkMaskReverse = new FZ_CustomControl.CheckBoxEx();
			this._btnMaskClear = new FZ_CustomControl.ImageButton();
			this._figSetMask = new FZ_CustomControl.FigureSetControl();
			this._grpShowSet = new FZ_CustomControl.GroupPanel();
			this._cbRegionColor = new FZ_CustomControl.ComboBoxEx();
			this._lblRegionColor = new FZ_CustomControl.LabelEx();
			this._chkchoose = new FZ_CustomControl.ComboBoxEx();
			this._ImageDisplay = new FZ_CustomControl.LabelEx();
			this._pnlFreeHandEdit = new FZ_CustomControl.GroupPanel();
			this._lblFreeHandEdit2 = new FZ_CustomControl.LabelEx();
			this._lblFreeHandEdit1 = new FZ_CustomControl.LabelEx();
			this._grpFreeHandEdit = new FZ_CustomControl.GroupPanel();
			this._ValSetFreeHandEdit = new FZ_CustomControl.ValueSetControl();
			this._lblValFreeHandEdit = new FZ_CustomControl.LabelEx();
			this._rdoFreeHandEditNOT = new FZ_CustomControl.RadioButtonEx();
			this._rdoFreeHandEditOR = new FZ_CustomControl.RadioButtonEx();
			this._btnFreeHandEditFinish = new FZ_CustomControl.ImageButton();
			this._grpStaticMask = new FZ_CustomControl.GroupPanel();
			this._grpManualSet = new FZ_CustomControl.GroupPanel();
			this._lblSelectedRegionType = new FZ_CustomControl.LabelEx();
			this._lblRegion = new FZ_CustomControl.LabelEx();
			this._GroupPanel4 = new FZ_CustomControl.GroupPanel();
			this._rdDeleteOR = new FZ_CustomControl.RadioButtonEx();
			this._rdDeleteNOT = new FZ_CustomControl.RadioButtonEx();
			this._btnMaskUndo = new FZ_CustomControl.ImageButton();
			this._btnMaskEdit = new FZ_CustomControl.ImageButton();
			this._grpStaticImgMask = new FZ_CustomControl.GroupPanel();
			this._lblStaticErrorMes = new FZ_CustomControl.LabelEx();
			this._vscStaticImageNum = new FZ_CustomControl.ValueSetControl();
			this._lblStaticUnitNo = new FZ_CustomControl.LabelEx();
			this._ucbStaticMaskUnit = new FZ_CustomControl.UnitComboBox();
			this._lalStaticImgNo = new FZ_CustomControl.LabelEx();
			this._rdImgMask = new FZ_CustomControl.RadioButtonEx();
			this._rdAnyMask = new FZ_CustomControl.RadioButtonEx();
			this._grpMask = new FZ_CustomControl.GroupPanel();
			this._chkMaskSet = new FZ_CustomControl.CheckBoxEx();
			this._rdStaticMask = new FZ_CustomControl.RadioButtonEx();
			this._rdDynamicMask = new FZ_CustomControl.RadioButtonEx();
			this._grpDynMask = new FZ_CustomControl.GroupPanel();
			this._lblDynErrorMes = new FZ_CustomControl.LabelEx();
			this._vscDynImageNum = new FZ_CustomControl.ValueSetControl();
			this._lblDynUnitNo = new FZ_CustomControl.LabelEx();
			this._lalDynImgNo = new FZ_CustomControl.LabelEx();
			this._ucbDynMaskUnit = new FZ_CustomControl.UnitComboBox();
			this._colorsetMaskMake = new FZ_CustomControl.ColorSetControl();
			this._lblMakeMaskCaution = new FZ_CustomControl.LabelEx();
			this._lblMemoryError = new FZ_CustomControl.LabelEx();
			this.SuspendLayout();
			foreach (TabPage page in new TabPage[] { this._tabMenu1, this._tabMenu3, this._tabMenu2, this._TabPage2, this._TabPage1 })
				this._tcNormal.TabPages.Add(page);
			Place(this._tabMenu1, this._figsetSetting, "figsetSetting", 8, 8, 330, 28);
			Place(this._grpMask, this._chkMaskSet, "chkMaskSet", 8, 20, 314, 22);
			Place(this._grpMask, this._rdStaticMask, "rdStaticMask", 8, 46, 314, 22);
			Place(this._grpMask, this._rdDynamicMask, "rdDynamicMask", 8, 72, 314, 22);
			Place(this._tabMenu3, this._grpMask, "grpMask", 8, 8, 330, 104);
			Place(this._grpDynMask, this._lblDynUnitNo, "lblDynUnitNo", 8, 20, 314, 20);
			Place(this._grpDynMask, this._ucbDynMaskUnit, "ucbDynMaskUnit", 8, 44, 314, 22);
			Place(this._grpDynMask, this._lalDynImgNo, "lalDynImgNo", 8, 70, 314, 20);
			Place(this._grpDynMask, this._vscDynImageNum, "vscDynImageNum", 8, 94, 314, 25);
			Place(this._grpDynMask, this._lblDynErrorMes, "lblDynErrorMes", 8, 123, 314, 20);
			Place(this._tabMenu3, this._grpDynMask, "grpDynMask", 8, 116, 330, 153);
			Place(this._grpStaticMask, this._rdAnyMask, "rdAnyMask", 8, 20, 314, 22);
			Place(this._grpStaticMask, this._rdImgMask, "rdImgMask", 8, 46, 314, 22);
			Place(this._grpManualSet, this._lblSelectedRegionType, "lblSelectedRegionType", 8, 20, 298, 20);
			Place(this._grpManualSet, this._lblRegion, "lblRegion", 8, 44, 298, 20);
			Place(this._GroupPanel4, this._rdDeleteOR, "rdDeleteOR", 8, 20, 282, 22);
			Place(this._GroupPanel4, this._rdDeleteNOT, "rdDeleteNOT", 8, 46, 282, 22);
			Place(this._grpManualSet, this._GroupPanel4, "GroupPanel4", 8, 68, 298, 78);
			Place(this._grpManualSet, this._btnMaskEdit, "btnMaskEdit", 8, 150, 298, 28);
			Place(this._grpManualSet, this._btnMaskUndo, "btnMaskUndo", 8, 182, 298, 28);
			Place(this._grpStaticMask, this._grpManualSet, "grpManualSet", 8, 72, 314, 220);
			Place(this._grpStaticImgMask, this._lblStaticUnitNo, "lblStaticUnitNo", 8, 20, 298, 20);
			Place(this._grpStaticImgMask, this._ucbStaticMaskUnit, "ucbStaticMaskUnit", 8, 44, 298, 22);
			Place(this._grpStaticImgMask, this._lalStaticImgNo, "lalStaticImgNo", 8, 70, 298, 20);
			Place(this._grpStaticImgMask, this._vscStaticImageNum, "vscStaticImageNum", 8, 94, 298, 25);
			Place(this._grpStaticImgMask, this._lblStaticErrorMes, "lblStaticErrorMes", 8, 123, 298, 20);
			Place(this._grpStaticMask, this._grpStaticImgMask, "grpStaticImgMask", 8, 296, 314, 153);
			Place(this._tabMenu3, this._grpStaticMask, "grpStaticMask", 8, 273, 330, 459);
			Place(this._pnlFreeHandEdit, this._lblFreeHandEdit1, "lblFreeHandEdit1", 8, 20, 314, 20);
			Place(this._pnlFreeHandEdit, this._lblFreeHandEdit2, "lblFreeHandEdit2", 8, 44, 314, 20);
			Place(this._grpFreeHandEdit, this._lblValFreeHandEdit, "lblValFreeHandEdit", 8, 20, 298, 20);
			Place(this._grpFreeHandEdit, this._ValSetFreeHandEdit, "ValSetFreeHandEdit", 8, 44, 298, 25);
			Place(this._grpFreeHandEdit, this._rdoFreeHandEditOR, "rdoFreeHandEditOR", 8, 73, 298, 22);
			Place(this._grpFreeHandEdit, this._rdoFreeHandEditNOT, "rdoFreeHandEditNOT", 8, 99, 298, 22);
			Place(this._pnlFreeHandEdit, this._grpFreeHandEdit, "grpFreeHandEdit", 8, 68, 314, 131);
			Place(this._pnlFreeHandEdit, this._btnFreeHandEditFinish, "btnFreeHandEditFinish", 8, 203, 314, 28);
			Place(this._tabMenu3, this._pnlFreeHandEdit, "pnlFreeHandEdit", 8, 736, 330, 241);
			Place(this._grpMaskSetting, this._btnMaskClear, "btnMaskClear", 8, 20, 314, 28);
			Place(this._grpMaskSetting, this._btnFreeHandEdit, "btnFreeHandEdit", 8, 52, 314, 28);
			Place(this._grpMaskSetting, this._chkMaskReverse, "chkMaskReverse", 8, 84, 314, 22);
			Place(this._grpMaskSetting, this._sliDilateErosion, "sliDilateErosion", 8, 110, 314, 48);
			Place(this._tabMenu3, this._grpMaskSetting, "grpMaskSetting", 8, 981, 330, 168);
			Place(this._tabMenu3, this._figSetMask, "figSetMask", 8, 1153, 330, 28);
			Place(this._grpShowSet, this._ImageDisplay, "ImageDisplay", 8, 20, 314, 20);
			Place(this._grpShowSet, this._chkchoose, "chkchoose", 8, 44, 314, 22);
			Place(this._grpShowSet, this._lblRegionColor, "lblRegionColor", 8, 70, 314, 20);
			Place(this._grpShowSet, this._cbRegionColor, "cbRegionColor", 8, 94, 314, 22);
			Place(this._tabMenu3, this._grpShowSet, "grpShowSet", 8, 1185, 330, 126);
			Place(this._tabMenu3, this._colorsetMaskMake, "colorsetMaskMake", 8, 1315, 330, 28);
			Place(this._tabMenu3, this._lblMakeMaskCaution, "lblMakeMaskCaution", 8, 1347, 330, 20);
			Place(this._tabMenu3, this._lblMemoryError, "lblMemoryError", 8, 1371, 330, 20);
			Place(this._grpMeasParam, this._lblDefectColor, "lblDefectColor", 8, 20, 314, 20);
			Place(this._grpMeasParam, this._cmbColor, "cmbColor", 8, 44, 314, 22);
			Place(this._tabMenu2, this._grpMeasParam, "grpMeasParam", 8, 8, 330, 76);
			Place(this._grpOutPutFormat, this._LabelEx1, "LabelEx1", 8, 20, 314, 20);
			Place(this._grpOutPutFormat, this._cmbUpper, "cmbUpper", 8, 44, 314, 22);
			Place(this._grpOutPutFormat, this._LabelEx2, "LabelEx2", 8, 70, 314, 20);
			Place(this._grpOutPutFormat, this._cmbLower, "cmbLower", 8, 94, 314, 22);
			Place(this._tabMenu2, this._grpOutPutFormat, "grpOutPutFormat", 8, 88, 330, 126);
			Place(this._GroupPanel1, this._LabelEx4, "LabelEx4", 8, 20, 314, 20);
			Place(this._GroupPanel1, this._limNumJudge, "limNumJudge", 8, 44, 314, 22);
			Place(this._GroupPanel1, this._chkMeasArea, "chkMeasArea", 8, 70, 314, 22);
			Place(this._GroupPanel1, this._sldAreaJudge, "sldAreaJudge", 8, 96, 314, 48);
			Place(this._GroupPanel1, this._lblUpperArea, "lblUpperArea", 8, 148, 314, 20);
			Place(this._GroupPanel1, this._limUpperArea, "limUpperArea", 8, 172, 314, 22);
			Place(this._GroupPanel1, this._lblMeasAreaCaution, "lblMeasAreaCaution", 8, 198, 314, 20);
			Place(this._tabMenu2, this._GroupPanel1, "GroupPanel1", 8, 218, 330, 228);
			Place(this._tabMenu2, this._btnMeassure, "btnMeassure", 8, 450, 330, 28);
			Place(this._tabMenu2, this._lblMeassurement, "lblMeassurement", 8, 482, 330, 20);
			Place(this._tabMenu2, this._lblDefect, "lblDefect", 8, 506, 330, 20);
			Place(this._tabMenu2, this._lblUpperAreaValue, "lblUpperAreaValue", 8, 530, 330, 20);
			Place(this._TabPage2, this._grpMeasParamM, "grpMeasParamM", 8, 8, 330, 26);
			Place(this._GroupPanel3, this._LabelEx7, "LabelEx7", 8, 20, 314, 20);
			Place(this._GroupPanel3, this._cmbUpper2, "cmbUpper2", 8, 44, 314, 22);
			Place(this._GroupPanel3, this._LabelEx6, "LabelEx6", 8, 70, 314, 20);
			Place(this._GroupPanel3, this._cmbLower2, "cmbLower2", 8, 94, 314, 22);
			Place(this._TabPage2, this._GroupPanel3, "GroupPanel3", 8, 38, 330, 126);
			Place(this._GroupPanel2, this._LabelEx5, "LabelEx5", 8, 20, 314, 20);
			Place(this._GroupPanel2, this._limNumJudgeM, "limNumJudgeM", 8, 44, 314, 22);
			Place(this._GroupPanel2, this._chkMeasAreaM, "chkMeasAreaM", 8, 70, 314, 22);
			Place(this._GroupPanel2, this._sldAreaJudgeM, "sldAreaJudgeM", 8, 96, 314, 48);
			Place(this._GroupPanel2, this._lblUpperAreaM, "lblUpperAreaM", 8, 148, 314, 20);
			Place(this._GroupPanel2, this._limUpperAreaM, "limUpperAreaM", 8, 172, 314, 22);
			Place(this._GroupPanel2, this._lblMeasAreaCautionM, "lblMeasAreaCautionM", 8, 198, 314, 20);
			Place(this._TabPage2, this._GroupPanel2, "GroupPanel2", 8, 168, 330, 228);
			Place(this._TabPage2, this._btnMeassureMono, "btnMeassureMono", 8, 400, 330, 28);
			Place(this._TabPage2, this._lblMeassurementMono, "lblMeassurementMono", 8, 432, 330, 20);
			Place(this._TabPage2, this._lblDefectMono, "lblDefectMono", 8, 456, 330, 20);
			Place(this._TabPage2, this._lblUpperAreaValueM, "lblUpperAreaValueM", 8, 480, 330, 20);
			Place(this._grpTotalJudge, this._rdoDo, "rdoDo", 8, 20, 314, 22);
			Place(this._grpTotalJudge, this._rdoUndo, "rdoUndo", 8, 46, 314, 22);
			Place(this._TabPage1, this._grpTotalJudge, "grpTotalJudge", 8, 8, 330, 78);
			Place(this._TabPage1, this._lblOutputData, "lblOutputData", 8, 90, 330, 20);
			Place(this._TabPage1, this._rdoUnit, "rdoUnit", 8, 114, 330, 22);
			Place(this._TabPage1, this._rdoLabel15, "rdoLabel15", 8, 140, 330, 22);
			Place(this._TabPage1, this._numLabelNumber, "numLabelNumber", 8, 166, 330, 22);
			foreach (TabPage page in this._tcNormal.TabPages)
				page.AutoScroll = true;
			Place(this, this._tsbNormal, "tsbNormal", 0, 0, 800, 30);
			Place(this, this._tcNormal, "tcNormal", 0, 32, 370, 600);
			Place(this, this._imgMain, "imgMain", 376, 40, 416, 312);
			Place(this, this._zoomMain, "zoomMain", 376, 356, 100, 28);
			Place(this, this._btnOK, "btnOK", 608, 600, 88, 28);
			Place(this, this._btnCancel, "btnCancel", 704, 600, 88, 28);
			// データ連携
			this._limNumJudge.MaxValue = this._limNumJudgeM.MaxValue = 999999;
			this._limNumJudge.DecimalDigits = this._limNumJudgeM.DecimalDigits = 4;
			this._limNumJudge.DataIdentLow = this._limNumJudgeM.DataIdentLow = "judgeLower";
			this._limNumJudge.DataIdentUpp = this._limNumJudgeM.DataIdentUpp = "judgeUpper";
			this._limUpperArea.MaxValue = this._limUpperAreaM.MaxValue = 999999;
			this._limUpperArea.DataIdentLow = this._limUpperAreaM.DataIdentLow = "areaLower";
			this._limUpperArea.DataIdentUpp = this._limUpperAreaM.DataIdentUpp = "areaUpper";
			this._chkMeasArea.DataIdent = this._chkMeasAreaM.DataIdent = "measArea";
			this._sldAreaJudge.MaxValue = this._sldAreaJudgeM.MaxValue = 999;
			this._sldAreaJudge.DataIdent = this._sldAreaJudgeM.DataIdent = "areaJudge";
			this._numLabelNumber.MaxValue = 255;
			this._numLabelNumber.DataIdent = "labelNumber";
			this._rdoDo.DataIdent = this._rdoUndo.DataIdent = "reflect";
			this._rdoDo.Value = 1;
			this._rdoUndo.Value = 0;
			this._chkMaskSet.DataIdent = "isMask";
			this._rdStaticMask.DataIdent = this._rdDynamicMask.DataIdent = "maskType";
			this._rdStaticMask.Value = 0;
			this._rdDynamicMask.Value = 1;
			this._rdAnyMask.DataIdent = this._rdImgMask.DataIdent = "staticMaskType";
			this._rdAnyMask.Value = 0;
			this._rdImgMask.Value = 1;
			this._ucbStaticMaskUnit.DataIdent = "staticUnitNo";
			this._ucbDynMaskUnit.DataIdent = "dynUnitNo";
			this._vscStaticImageNum.DataIdent = "staticImageNo";
			this._vscDynImageNum.DataIdent = "dynImageNo";
			this._chkMaskReverse.DataIdent = "invertMask";
			this._sliDilateErosion.MinValue = -10;
			this._sliDilateErosion.MaxValue = 10;
			this._sliDilateErosion.DataIdent = "dilateErodeLevel";
			this._ValSetFreeHandEdit.MinValue = 1;
			this._ValSetFreeHandEdit.MaxValue = 64;
			this._ValSetFreeHandEdit.DataIdent = "paintSize";
			this._pnlFreeHandEdit.Visible = false;
			// イベント
			this._tcNormal.SelectedIndexChanged += new EventHandler(this.tcNormal_SelectedIndexChanged);
			this._btnOK.Click += new EventHandler(this.btnOK_Click);
			this._btnCancel.Click += new EventHandler(this.btnCancel_Click);
			this._figsetSetting.FigureChanged += new EventHandler(this.figsetSetting_FigureChanged);
			this._cmbUpper.SelectedIndexChanged += new EventHandler(this.cmbUpper_SelectedIndexChanged);
			this._cmbLower.SelectedIndexChanged += new EventHandler(this.cmbLower_SelectedIndexChanged);
			this._cmbUpper2.SelectedIndexChanged += new EventHandler(this.cmbUpper2_SelectedIndexChanged);
			this._cmbLower2.SelectedIndexChanged += new EventHandler(this.cmbLower2_SelectedIndexChanged);
			this._btnMeassure.Click += new EventHandler(this.btnMeassure_Click);
			this._btnMeassureMono.Click += new EventHandler(this.btnMeassure_Click);
			this._chkMeasArea.CheckStateChanged += new EventHandler(this.chkMeasArea_CheckStateChanged);
			this._chkMeasAreaM.CheckStateChanged += new EventHandler(this.chkMeasAreaM_CheckStateChanged);
			this._sldAreaJudge.TextChanged += new EventHandler(this.sldAreaJudge_TextChanged);
			this._sldAreaJudgeM.TextChanged += new EventHandler(this.sldAreaJudgeM_TextChanged);
			this._numLabelNumber.ValueChanged += new EventHandler(this.numJudge_ValueChanged);
			this._chkMaskSet.CheckStateChanged += new EventHandler(this.mask_Changed);
			this._rdStaticMask.CheckedChanged += new EventHandler(this.mask_Changed);
			this._rdDynamicMask.CheckedChanged += new EventHandler(this.mask_Changed);
			this._rdAnyMask.CheckedChanged += new EventHandler(this.mask_Changed);
			this._rdImgMask.CheckedChanged += new EventHandler(this.mask_Changed);
			this._ucbStaticMaskUnit.SelectedIndexChanged += new EventHandler(this.ucbStaticMaskUnit_SelectedIndexChanged);
			this._ucbDynMaskUnit.SelectedIndexChanged += new EventHandler(this.ucbDynMaskUnit_SelectedIndexChanged);
			this._btnMaskClear.Click += new EventHandler(this.btnMaskClear_Click);
			this._btnMaskUndo.Click += new EventHandler(this.btnMaskUndo_Click);
			this._btnFreeHandEdit.Click += delegate(object s, EventArgs e) { pnlFreeHandEdit.Visible = true; };
			this._btnFreeHandEditFinish.Click += delegate(object s, EventArgs e) { pnlFreeHandEdit.Visible = false; };
			this.ClientSize = new Size(800, 636);
			this.Name = "NormalForm";
			this.Text = "Defect";
			this.ResumeLayout(false);
		}

		/// <summary>
		/// Names, positions and sizes a control, then adds it to the parent's Controls. A group can
		/// be filled before it is placed itself. The coordinates are relative to the parent, so a
		/// child of grpMask at (8, 20) sits 8 and 20 pixels inside that group.
		/// </summary>
		private static void Place(Control parent, Control control, string name, int x, int y, int width, int height)
		{
			control.Name = name;
			control.Location = new Point(x, y);
			control.Size = new Size(width, height);
			// Adding last means the control already carries its name, location and size when the
			// parent first holds it.
			parent.Controls.Add(control);
		}
	}
}
