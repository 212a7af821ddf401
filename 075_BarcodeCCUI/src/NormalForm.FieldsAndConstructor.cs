/*
 * Holds the barcode setting window's fields and constructor: the help page name, the count of
 * classification rows and which one is selected, and the controls that InitializeComponent
 * creates. The constructor attaches the load, tab, button, list, text and check handlers only
 * after those controls exist. Values set during initialization therefore raise no handler. Dispose
 * frees the components container only on explicit disposal and always passes on to the base class.
 */
using System;
using System.Windows.Forms;

namespace BarcodeCC_UI
{
	public partial class NormalForm
	{
		/// <summary>
		/// The name of the window's help page file, with no directory part.
		/// </summary>
		private const string HELPFILE = "msr_barcode.html";

		// The rows of the classification strings ("compString0".."compString<numIndex-1>"), and the selected one.
		private int numIndex = 8;
		/// <summary>
		/// Defaults to 0, the first row; with numIndex at 8 the rows are 0 through 7, so a value of
		/// 8 would name no row.
		/// </summary>
		private int indexNo;

		/// <summary>
		/// Stays null unless InitializeComponent assigns it, which is why Dispose checks it before
		/// disposing.
		/// </summary>
		private System.ComponentModel.IContainer components = null;
		/// <summary>
		/// Internal fields can be reached from other code in this assembly. The controls below are
		/// created in InitializeComponent, so every one is null until the constructor has run it.
		/// </summary>
		internal FZ_CustomControl.TabSwitchButtons tsbNormal;
		internal System.Windows.Forms.TabControl tcNormal;
		internal System.Windows.Forms.TabPage tabMenu1;
		internal FZ_CustomControl.FigureSetControl figsetSetting;
		internal FZ_CustomControl.SetupImageWindow imgMain;
		internal FZ_CustomControl.ImageButton btnHelp;
		internal FZ_CustomControl.ImageButton btnCancel;
		internal FZ_CustomControl.ImageButton btnOK;
		internal FZ_CustomControl.ZoomBrowser zoomMain;
		internal System.Windows.Forms.TabPage tabMenu2;
		/// <summary>
		/// These four are private and prefixed with an underscore, so unlike their internal
		/// neighbours only this class can reach them; the constructor hooks none of their events.
		/// </summary>
		private FZ_CustomControl.CheckBoxEx _chkReplaceGS;
		private FZ_CustomControl.GroupPanel _grpReplaceGS;
		private FZ_CustomControl.LabelEx _lblReplaceString;
		private FZ_CustomControl.SoftKeyboard _skbReplaceString;
		internal FZ_CustomControl.GroupPanel grpDispSetting;
		internal FZ_CustomControl.ValueSetControl cmbDispSize;
		internal FZ_CustomControl.ComboBoxEx cmbDispColor;
		internal FZ_CustomControl.LabelEx lblDispSize;
		internal FZ_CustomControl.LabelEx lblDispColor;
		internal FZ_CustomControl.CheckBoxEx chkResultCharDisp;
		internal FZ_CustomControl.GroupPanel grpMeasureExcute;
		internal FZ_CustomControl.ImageButton ibMeasureExcute;
		internal FZ_CustomControl.LabelEx lblMeassurement;
		internal FZ_CustomControl.GroupPanel grpMeasureDetailSet;
		internal FZ_CustomControl.LabelEx lblSroll;
		internal FZ_CustomControl.CheckBoxEx chkCheckDigit;
		internal FZ_CustomControl.CheckBoxEx chkAuto;
		internal FZ_CustomControl.CheckBoxEx chkReversePharma;
		internal FZ_CustomControl.ValueSetControl vscScrollSize;
		internal FZ_CustomControl.CheckBoxEx chkComposite;
		internal FZ_CustomControl.CheckBoxEx chkRevrse;
		internal FZ_CustomControl.ImageButton btnMeasureReturn;
		internal FZ_CustomControl.CheckBoxEx chkDirectPharma;
		internal FZ_CustomControl.GroupPanel GroupPanel2;
		internal FZ_CustomControl.LabelEx lblCandidateLv;
		internal FZ_CustomControl.ValueSetControl valCandidateLv;
		internal FZ_CustomControl.CheckBoxEx chkSubPic;
		internal FZ_CustomControl.GroupPanel grpJudgeCond;
		internal FZ_CustomControl.LabelEx lblIntegratedQualityScore;
		internal FZ_CustomControl.ValueSetControl vscJudgeGrade0NS;
		internal FZ_CustomControl.LabelEx lblIntegratedQuality;
		internal FZ_CustomControl.CheckBoxEx chkJudgeConpWildcard;
		internal FZ_CustomControl.LabelEx lbCompStrOut;
		internal FZ_CustomControl.LabelEx lblDecodeCharNum;
		internal FZ_CustomControl.LimitBox limCharNum;
		internal FZ_CustomControl.SoftKeyboard sftKeyJudgeCompString;
		internal FZ_CustomControl.LabelEx LabelEx4;
		internal FZ_CustomControl.LabelEx LabelEx7;
		internal FZ_CustomControl.GroupPanel grpMeasureParam;
		internal FZ_CustomControl.ValueSetControl valTimeOut;
		internal FZ_CustomControl.LabelEx LabelEx3;
		internal FZ_CustomControl.LabelEx lblErrorMessage;
		internal FZ_CustomControl.ImageButton btnMeasureDetailSet;
		internal FZ_CustomControl.ImageButton btnDetectType;
		internal FZ_CustomControl.LabelEx lblCodeType;
		internal FZ_CustomControl.ComboBoxEx cmbCodeType;
		internal System.Windows.Forms.TabPage tabMenu3;
		internal FZ_CustomControl.GroupPanel gpGradeDispSetting;
		internal FZ_CustomControl.CheckBoxEx cbIntegratedQuality;
		internal FZ_CustomControl.GroupPanel gpDispSetting;
		internal FZ_CustomControl.CheckBoxEx cbLowerOverallGrade;
		internal FZ_CustomControl.CheckBoxEx cbAdditionalGrade;
		internal FZ_CustomControl.CheckBoxEx cbDecodabilityGrade;
		internal FZ_CustomControl.CheckBoxEx cbDefectGrade;
		internal FZ_CustomControl.CheckBoxEx cbModulationGrade;
		internal FZ_CustomControl.CheckBoxEx cbEdgeContrastGrade;
		internal FZ_CustomControl.CheckBoxEx cbReflectMinGrade;
		internal FZ_CustomControl.CheckBoxEx cbSymbolContrastGrade;
		internal FZ_CustomControl.CheckBoxEx cbDecodeGrade;
		internal FZ_CustomControl.GroupPanel grpResultPanel;
		internal FZ_CustomControl.CheckBoxEx chkConpWildcard;
		/// <summary>
		/// From the constructor onward, its ValueChanged event sends the edits typed into it to
		/// sftKeyResultCompString_ValueChanged.
		/// </summary>
		internal FZ_CustomControl.SoftKeyboard sftKeyResultCompString;
		internal FZ_CustomControl.LabelEx LabelEx11;
		internal FZ_CustomControl.LabelEx lblIndex;
		internal FZ_CustomControl.LabelEx lblIndexF;
		internal System.Windows.Forms.ListView listIndex;
		internal System.Windows.Forms.ColumnHeader clmNo;
		internal System.Windows.Forms.ColumnHeader clmNum;
		internal System.Windows.Forms.TabPage tabMenu4;
		internal FZ_CustomControl.GroupPanel grpOutputSetting;
		internal FZ_CustomControl.SoftKeyboard sftkeyErrorMessage;
		internal FZ_CustomControl.CheckBoxEx chkErrorOut;
		internal FZ_CustomControl.LabelEx lbOutputDevice;
		internal FZ_CustomControl.RadioButtonEx rdoOutputDevice1;
		internal FZ_CustomControl.RadioButtonEx rdoOutputDevice0;
		internal FZ_CustomControl.CheckBoxEx chkOutputFlag;
		internal FZ_CustomControl.GroupPanel grpAllJudgeReflection;
		internal FZ_CustomControl.RadioButtonEx rbDoNotOverrallJudge;
		internal FZ_CustomControl.RadioButtonEx rbDoOverallJudge;

		public NormalForm()
		{
			// This must come first. The fields are null until it creates them, so any subscription
			// before it would throw a NullReferenceException. Running it first also means the
			// values it sets raise no handler here.
			InitializeComponent();
			// Load fires once, when the window is first shown, after this constructor has
			// finished.
			this.Load += new EventHandler(this.NormalForm_Load);
			// Raised each time the selected tab changes, including when code sets SelectedIndex.
			this.tcNormal.SelectedIndexChanged += new EventHandler(this.tcNormal_SelectedIndexChanged);
			// += adds to any handler already attached rather than replacing it, so subscribing
			// again elsewhere would make the handler run twice per click.
			this.btnOK.Click += new EventHandler(this.btnOK_Click);
			this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
			this.btnHelp.Click += new EventHandler(this.btnHelp_Click);
			this.btnDetectType.Click += new EventHandler(this.btnDetectType_Click);
			this.btnMeasureDetailSet.Click += new EventHandler(this.btnMeasureDetailSet_Click);
			this.ibMeasureExcute.Click += new EventHandler(this.ibMeasureExcute_Click);
			this.btnMeasureReturn.Click += new EventHandler(this.btnMeasureReturn_Click);
			this.listIndex.SelectedIndexChanged += new EventHandler(this.listIndex_SelectedIndexChanged);
			this.sftKeyResultCompString.ValueChanged += new EventHandler(this.sftKeyResultCompString_ValueChanged);
			this.chkErrorOut.CheckStateChanged += new EventHandler(this.chkErrorOut_CheckStateChanged);
			this.chkOutputFlag.CheckStateChanged += new EventHandler(this.chkOutputFlag_CheckStateChanged);
			this.cbIntegratedQuality.CheckStateChanged += new EventHandler(this.cbIntegratedQuality_CheckStateChanged);
			// The handler's name differs from the field's, so searching for figsetSetting will not
			// find it by name.
			this.figsetSetting.FigureChanged += new EventHandler(this.figureRegionSetting_FigureChanged);
			this.chkAuto.CheckStateChanged += new EventHandler(this.chkAuto_CheckStateChanged);
		}

		/// <summary>
		/// Called with disposing true from Dispose() and false from the finalizer; only the first
		/// case frees the managed components.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
				components.Dispose();
			// Runs in both cases, so the base form's own cleanup is never skipped.
			base.Dispose(disposing);
		}
	}
}
