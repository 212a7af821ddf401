/*
 * Holds the setup state of a form that derives from ProcItemForm.ProcItemForm: the fields for its
 * tab pages, image window, buttons, sliders, limit boxes and mask controls, a set of integer
 * constants, and a few state flags. The constructor hooks the Load handler, puts the flags in
 * their start state and then calls InitializeComponent. Dispose releases the designer's components
 * container before the base form cleans up its own resources.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
using FZ_CustomControl;


namespace Defect_UI
{
	[DesignerGenerated()]
		public partial class NormalForm:ProcItemForm.ProcItemForm
	{

        //Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            // The components container can be null when no designer component was added to it. The
            // disposing check keeps the finalizer path (disposing false) from touching other
            // managed objects, which may already be finalized.
            if (disposing && components != null)
            {
                // Disposing the container also disposes every component registered in it, so those
                // components need no separate cleanup here.
                components.Dispose();
            }
            // Runs on both the disposing and finalizer paths so the inherited form always releases
            // its own window handle and resources.
            base.Dispose(disposing);
        }

        //コンポーネント デザイナで必要です。
        private System.ComponentModel.IContainer components;

        /// <summary>
        /// Each control field starts as null. Any use before the field is assigned throws
        /// NullReferenceException, so code that reads these fields must run after the constructor
        /// has finished.
        /// </summary>
        private FZ_CustomControl.TabSwitchButtons _tsbNormal;
        private System.Windows.Forms.TabControl _tcNormal;
        private System.Windows.Forms.TabPage _tabMenu1;
        private FZ_CustomControl.SetupImageWindow _imgMain;
        private System.Windows.Forms.TabPage _tabMenu2;
        private FZ_CustomControl.ImageButton _btnOK;
        private FZ_CustomControl.ZoomBrowser _zoomMain;
        private FZ_CustomControl.ImageButton _btnCancel;
        private System.Windows.Forms.RadioButton _rdoLabel15;
        private FZ_CustomControl.NumericBox _numLabelNumber;
        private System.Windows.Forms.RadioButton _rdoUnit;
        private FZ_CustomControl.LabelEx _lblOutputData;
        private FZ_CustomControl.GroupPanel _grpOutPutFormat;
        private FZ_CustomControl.LabelEx _LabelEx1;
        private FZ_CustomControl.LabelEx _LabelEx2;
        private FZ_CustomControl.GroupPanel _GroupPanel1;
        private FZ_CustomControl.LabelEx _lblDefect;
        private FZ_CustomControl.LabelEx _LabelEx4;
        private FZ_CustomControl.FigureSetControl _figsetSetting;
        private System.Windows.Forms.TabPage _TabPage1;
        private FZ_CustomControl.GroupPanel _grpTotalJudge;
        private FZ_CustomControl.ComboBoxEx _cmbLower;
        private FZ_CustomControl.ComboBoxEx _cmbUpper;
        private FZ_CustomControl.RadioButtonEx _rdoDo;
        private FZ_CustomControl.RadioButtonEx _rdoUndo;
        private System.Windows.Forms.TabPage _TabPage2;
        private FZ_CustomControl.GroupPanel _grpMeasParamM;
        private FZ_CustomControl.LabelEx _lblDefectColor;
        private FZ_CustomControl.ComboBoxEx _cmbColor;
        private FZ_CustomControl.GroupPanel _GroupPanel2;
        private FZ_CustomControl.LabelEx _lblDefectMono;
        private FZ_CustomControl.LabelEx _LabelEx5;
        private FZ_CustomControl.GroupPanel _GroupPanel3;
        private FZ_CustomControl.ComboBoxEx _cmbLower2;
        private FZ_CustomControl.ComboBoxEx _cmbUpper2;
        private FZ_CustomControl.LabelEx _LabelEx6;
        private FZ_CustomControl.LabelEx _LabelEx7;
        private FZ_CustomControl.ImageButton _btnMeassure;
        private FZ_CustomControl.LabelEx _lblMeassurement;
        private FZ_CustomControl.ImageButton _btnMeassureMono;
        private FZ_CustomControl.LabelEx _lblMeassurementMono;
        private FZ_CustomControl.LabelEx _lblUpperAreaValue;
        private FZ_CustomControl.LabelEx _lblUpperArea;
        private FZ_CustomControl.LabelEx _lblUpperAreaValueM;
        private FZ_CustomControl.LabelEx _lblUpperAreaM;
        private FZ_CustomControl.CheckBoxEx _chkMeasArea;
        private FZ_CustomControl.CheckBoxEx _chkMeasAreaM;
        private FZ_CustomControl.GroupPanel _grpMeasParam;
        private FZ_CustomControl.SliderSet _sldAreaJudge;
        private FZ_CustomControl.SliderSet _sldAreaJudgeM;
        private FZ_CustomControl.LabelEx _lblMeasAreaCaution;
        private FZ_CustomControl.LabelEx _lblMeasAreaCautionM;
        private FZ_CustomControl.LimitBox _limNumJudge;
        private FZ_CustomControl.LimitBox _limUpperArea;
        private FZ_CustomControl.LimitBox _limNumJudgeM;
        private FZ_CustomControl.LimitBox _limUpperAreaM;
        private System.Windows.Forms.TabPage _tabMenu3;
        private FZ_CustomControl.GroupPanel _grpMaskSetting;
        private FZ_CustomControl.ImageButton _btnFreeHandEdit;
        private FZ_CustomControl.SliderSet _sliDilateErosion;
        private FZ_CustomControl.CheckBoxEx _chkMaskReverse;
        private FZ_CustomControl.ImageButton _btnMaskClear;
        private FZ_CustomControl.FigureSetControl _figSetMask;
        private FZ_CustomControl.GroupPanel _grpShowSet;
        private FZ_CustomControl.ComboBoxEx _cbRegionColor;
        private FZ_CustomControl.LabelEx _lblRegionColor;
        private FZ_CustomControl.ComboBoxEx _chkchoose;
        private FZ_CustomControl.LabelEx _ImageDisplay;
        private FZ_CustomControl.GroupPanel _pnlFreeHandEdit;
        private FZ_CustomControl.LabelEx _lblFreeHandEdit2;
        private FZ_CustomControl.LabelEx _lblFreeHandEdit1;
        private FZ_CustomControl.GroupPanel _grpFreeHandEdit;
        private FZ_CustomControl.ValueSetControl _ValSetFreeHandEdit;
        private FZ_CustomControl.LabelEx _lblValFreeHandEdit;
        private FZ_CustomControl.RadioButtonEx _rdoFreeHandEditNOT;
        private FZ_CustomControl.RadioButtonEx _rdoFreeHandEditOR;
        private FZ_CustomControl.ImageButton _btnFreeHandEditFinish;
        private FZ_CustomControl.GroupPanel _grpStaticMask;
        private FZ_CustomControl.GroupPanel _grpManualSet;
        private FZ_CustomControl.LabelEx _lblSelectedRegionType;
        private FZ_CustomControl.LabelEx _lblRegion;
        private FZ_CustomControl.GroupPanel _GroupPanel4;
        private FZ_CustomControl.RadioButtonEx _rdDeleteOR;
        private FZ_CustomControl.RadioButtonEx _rdDeleteNOT;
        private FZ_CustomControl.ImageButton _btnMaskUndo;
        private FZ_CustomControl.ImageButton _btnMaskEdit;
        private FZ_CustomControl.GroupPanel _grpStaticImgMask;
        private FZ_CustomControl.LabelEx _lblStaticErrorMes;
        private FZ_CustomControl.ValueSetControl _vscStaticImageNum;
        private FZ_CustomControl.LabelEx _lblStaticUnitNo;
        private FZ_CustomControl.UnitComboBox _ucbStaticMaskUnit;
        private FZ_CustomControl.LabelEx _lalStaticImgNo;
        private FZ_CustomControl.RadioButtonEx _rdImgMask;
        private FZ_CustomControl.RadioButtonEx _rdAnyMask;
        private FZ_CustomControl.GroupPanel _grpMask;
        private FZ_CustomControl.CheckBoxEx _chkMaskSet;
        private FZ_CustomControl.RadioButtonEx _rdStaticMask;
        private FZ_CustomControl.RadioButtonEx _rdDynamicMask;
        private FZ_CustomControl.GroupPanel _grpDynMask;
        private FZ_CustomControl.LabelEx _lblDynErrorMes;
        private FZ_CustomControl.ValueSetControl _vscDynImageNum;
        private FZ_CustomControl.LabelEx _lblDynUnitNo;
        private FZ_CustomControl.LabelEx _lalDynImgNo;
        private FZ_CustomControl.UnitComboBox _ucbDynMaskUnit;
        private FZ_CustomControl.ColorSetControl _colorsetMaskMake;
        private FZ_CustomControl.LabelEx _lblMakeMaskCaution;
        private FZ_CustomControl.LabelEx _lblMemoryError;

        /// <summary>
        /// This help page file name is a compile-time constant, so renaming the page means changing
        /// only this value.
        /// </summary>
        private const string HELPFILE = "msr_defect.html";
        /// <summary>
        /// Both drawing flags start false here and are set false again in the constructor.
        /// </summary>
        private bool DrawFigureFlag = false;
        private bool DrawFlag = false;
        /// <summary>
        /// These codes are distinct int values: -10, 0 and -1. A result can be compared with each
        /// one, so a new code must not reuse any of them.
        /// </summary>
        private const int IMAGEERROR = -10;
        private const int NORMAL = 0;
        private const int SIZE_ERROR = -1;
        /// <summary>
        /// The start value -1 is the same as SIZE_ERROR. A comparison with SIZE_ERROR therefore
        /// matches the untouched state as well.
        /// </summary>
        private int flag = -1;
        /// <summary>
        /// Stays false through construction. Only code that runs later can set it to true.
        /// </summary>
        private bool bInit = false;
        /// <summary>
        /// Each _MASKFIG value sits 2 above its base value: 10000 gives 10002, 30000 gives 30002
        /// and 30256 gives 30258. Change a base value and its partner together to keep that gap of
        /// 2.
        /// </summary>
        private const int SUBNO_COMMON = 10000;
        private const int SUBNO_COMMON_MASKFIG = 10002;
        /// <summary>
        /// Because these are const, their values are copied into every place that uses them when
        /// the code is compiled. Changing one needs a rebuild of that code.
        /// </summary>
        private const int SUBNO_MASKIMG = 30000;
        private const int SUBNO_MASKIMG_MASKFIG = 30002;
        private const int SUBNO_MASKIMG_RESULT = 32;
        private const int SUBNO_MASKIMG_MEASUREIMAGE = 512;
        /// <summary>
        /// This base equals SUBNO_MASKIMG plus 256: 30000 + 256 = 30256.
        /// </summary>
        private const int SUBNO_MASKTWOVALUEIMG = 30256;
        private const int SUBNO_MASKTWOVALUEIMG_MASKFIG = 30258;

		/// <summary>
		/// The order of steps matters here: first the event hookup, then the flag values, and last
		/// the creation of the controls.
		/// </summary>
		public NormalForm()
		{
            // Load fires when the form is first shown, which is after the constructor returns. The
            // handler therefore runs after InitializeComponent and sees the controls it sets up.
            Load += NormalForm_Load;
            // Sets the same values as the field initializers (both drawing flags false, flag -1,
            // bInit false), so the start state is fixed before any control exists.
            DrawFigureFlag = false;
			DrawFlag = false;

			flag = -1;
			bInit = false;
			// This call comes last, so any control event raised while the controls are built
			// already sees the flags in their start state.
			InitializeComponent();
		}
	}
}
