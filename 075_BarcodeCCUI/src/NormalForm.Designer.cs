using System.Diagnostics;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
using ProcItemForm;
using System.Drawing;
using FZ_CustomControl;

namespace BarcodeCC_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {

        //ﾒｲﾝｺﾝﾎﾟｰﾈﾝﾄで必要とされます。
        //***警告*** 注意：
        //ユーザーはデザイナのサポートが必要でない限りは以下のプロシージャを利用しないでください。
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            System.Windows.Forms.ListViewItem li01;
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(NormalForm));
            li01 = new System.Windows.Forms.ListViewItem();
            this.tsbNormal = new FZ_CustomControl.TabSwitchButtons();
            this.tcNormal = new System.Windows.Forms.TabControl();
            this.tabMenu1 = new System.Windows.Forms.TabPage();
            this.figsetSetting = new FZ_CustomControl.FigureSetControl();
            this.imgMain = new FZ_CustomControl.SetupImageWindow();
            this.btnHelp = new FZ_CustomControl.ImageButton();
            this.btnCancel = new FZ_CustomControl.ImageButton();
            this.btnOK = new FZ_CustomControl.ImageButton();
            this.zoomMain = new FZ_CustomControl.ZoomBrowser();
            this.tabMenu2 = new System.Windows.Forms.TabPage();
            this.chkReplaceGS = new FZ_CustomControl.CheckBoxEx();
            this.grpReplaceGS = new FZ_CustomControl.GroupPanel();
            this.lblReplaceString = new FZ_CustomControl.LabelEx();
            this.skbReplaceString = new FZ_CustomControl.SoftKeyboard();
            this.grpDispSetting = new FZ_CustomControl.GroupPanel();
            this.cmbDispSize = new FZ_CustomControl.ValueSetControl();
            this.cmbDispColor = new FZ_CustomControl.ComboBoxEx();
            this.lblDispSize = new FZ_CustomControl.LabelEx();
            this.lblDispColor = new FZ_CustomControl.LabelEx();
            this.chkResultCharDisp = new FZ_CustomControl.CheckBoxEx();
            this.grpMeasureExcute = new FZ_CustomControl.GroupPanel();
            this.ibMeasureExcute = new FZ_CustomControl.ImageButton();
            this.lblMeassurement = new FZ_CustomControl.LabelEx();
            this.grpMeasureDetailSet = new FZ_CustomControl.GroupPanel();
            this.lblSroll = new FZ_CustomControl.LabelEx();
            this.chkCheckDigit = new FZ_CustomControl.CheckBoxEx();
            this.chkAuto = new FZ_CustomControl.CheckBoxEx();
            this.chkReversePharma = new FZ_CustomControl.CheckBoxEx();
            this.vscScrollSize = new FZ_CustomControl.ValueSetControl();
            this.chkComposite = new FZ_CustomControl.CheckBoxEx();
            this.chkRevrse = new FZ_CustomControl.CheckBoxEx();
            this.btnMeasureReturn = new FZ_CustomControl.ImageButton();
            this.chkDirectPharma = new FZ_CustomControl.CheckBoxEx();
            this.GroupPanel2 = new FZ_CustomControl.GroupPanel();
            this.lblCandidateLv = new FZ_CustomControl.LabelEx();
            this.valCandidateLv = new FZ_CustomControl.ValueSetControl();
            this.chkSubPic = new FZ_CustomControl.CheckBoxEx();
            this.grpJudgeCond = new FZ_CustomControl.GroupPanel();
            this.lblIntegratedQualityScore = new FZ_CustomControl.LabelEx();
            this.vscJudgeGrade0NS = new FZ_CustomControl.ValueSetControl();
            this.lblIntegratedQuality = new FZ_CustomControl.LabelEx();
            this.chkJudgeConpWildcard = new FZ_CustomControl.CheckBoxEx();
            this.lbCompStrOut = new FZ_CustomControl.LabelEx();
            this.lblDecodeCharNum = new FZ_CustomControl.LabelEx();
            this.limCharNum = new FZ_CustomControl.LimitBox();
            this.sftKeyJudgeCompString = new FZ_CustomControl.SoftKeyboard();
            this.LabelEx4 = new FZ_CustomControl.LabelEx();
            this.LabelEx7 = new FZ_CustomControl.LabelEx();
            this.grpMeasureParam = new FZ_CustomControl.GroupPanel();
            this.valTimeOut = new FZ_CustomControl.ValueSetControl();
            this.LabelEx3 = new FZ_CustomControl.LabelEx();
            this.lblErrorMessage = new FZ_CustomControl.LabelEx();
            this.btnMeasureDetailSet = new FZ_CustomControl.ImageButton();
            this.btnDetectType = new FZ_CustomControl.ImageButton();
            this.lblCodeType = new FZ_CustomControl.LabelEx();
            this.cmbCodeType = new FZ_CustomControl.ComboBoxEx();
            this.tabMenu3 = new System.Windows.Forms.TabPage();
            this.gpGradeDispSetting = new FZ_CustomControl.GroupPanel();
            this.cbIntegratedQuality = new FZ_CustomControl.CheckBoxEx();
            this.gpDispSetting = new FZ_CustomControl.GroupPanel();
            this.cbLowerOverallGrade = new FZ_CustomControl.CheckBoxEx();
            this.cbAdditionalGrade = new FZ_CustomControl.CheckBoxEx();
            this.cbDecodabilityGrade = new FZ_CustomControl.CheckBoxEx();
            this.cbDefectGrade = new FZ_CustomControl.CheckBoxEx();
            this.cbModulationGrade = new FZ_CustomControl.CheckBoxEx();
            this.cbEdgeContrastGrade = new FZ_CustomControl.CheckBoxEx();
            this.cbReflectMinGrade = new FZ_CustomControl.CheckBoxEx();
            this.cbSymbolContrastGrade = new FZ_CustomControl.CheckBoxEx();
            this.cbDecodeGrade = new FZ_CustomControl.CheckBoxEx();
            this.grpResultPanel = new FZ_CustomControl.GroupPanel();
            this.chkConpWildcard = new FZ_CustomControl.CheckBoxEx();
            this.sftKeyResultCompString = new FZ_CustomControl.SoftKeyboard();
            this.LabelEx11 = new FZ_CustomControl.LabelEx();
            this.lblIndex = new FZ_CustomControl.LabelEx();
            this.lblIndexF = new FZ_CustomControl.LabelEx();
            this.listIndex = new System.Windows.Forms.ListView();
            this.clmNo = new System.Windows.Forms.ColumnHeader();
            this.clmNum = new System.Windows.Forms.ColumnHeader();
            this.tabMenu4 = new System.Windows.Forms.TabPage();
            this.grpOutputSetting = new FZ_CustomControl.GroupPanel();
            this.sftkeyErrorMessage = new FZ_CustomControl.SoftKeyboard();
            this.chkErrorOut = new FZ_CustomControl.CheckBoxEx();
            this.lbOutputDevice = new FZ_CustomControl.LabelEx();
            this.rdoOutputDevice1 = new FZ_CustomControl.RadioButtonEx();
            this.rdoOutputDevice0 = new FZ_CustomControl.RadioButtonEx();
            this.chkOutputFlag = new FZ_CustomControl.CheckBoxEx();
            this.grpAllJudgeReflection = new FZ_CustomControl.GroupPanel();
            this.rbDoNotOverrallJudge = new FZ_CustomControl.RadioButtonEx();
            this.rbDoOverallJudge = new FZ_CustomControl.RadioButtonEx();
            this.tcNormal.SuspendLayout();
            this.tabMenu1.SuspendLayout();
            this.tabMenu2.SuspendLayout();
            this.grpReplaceGS.SuspendLayout();
            this.grpDispSetting.SuspendLayout();
            this.grpMeasureExcute.SuspendLayout();
            this.grpMeasureDetailSet.SuspendLayout();
            this.GroupPanel2.SuspendLayout();
            this.grpJudgeCond.SuspendLayout();
            this.grpMeasureParam.SuspendLayout();
            this.tabMenu3.SuspendLayout();
            this.gpGradeDispSetting.SuspendLayout();
            this.gpDispSetting.SuspendLayout();
            this.grpResultPanel.SuspendLayout();
            this.tabMenu4.SuspendLayout();
            this.grpOutputSetting.SuspendLayout();
            this.grpAllJudgeReflection.SuspendLayout();
            this.SuspendLayout();
            //
            //tsbNormal
            //
            this.tsbNormal.ButtonImageDisabled = (System.Drawing.Image)resources.GetObject("tsbNormal.ButtonImageDisabled");
            this.tsbNormal.ButtonImageOFF = (System.Drawing.Image)resources.GetObject("tsbNormal.ButtonImageOFF");
            this.tsbNormal.ButtonImageON = (System.Drawing.Image)resources.GetObject("tsbNormal.ButtonImageON");
            this.tsbNormal.ButtonWidth = 120;
            this.tsbNormal.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.tsbNormal.Location = new System.Drawing.Point(0, 0);
            this.tsbNormal.Name = "tsbNormal";
            this.tsbNormal.Size = new System.Drawing.Size(1024, 40);
            this.tsbNormal.TabControl = (System.Windows.Forms.TabControl)null;
            this.tsbNormal.TabIndex = 0;
            //
            //tcNormal
            //
            this.tcNormal.Controls.Add(this.tabMenu1);
            this.tcNormal.Controls.Add(this.tabMenu2);
            this.tcNormal.Controls.Add(this.tabMenu3);
            this.tcNormal.Controls.Add(this.tabMenu4);
            this.tcNormal.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.tcNormal.Location = new System.Drawing.Point(0, 16);
            this.tcNormal.Name = "tcNormal";
            this.tcNormal.SelectedIndex = 0;
            this.tcNormal.Size = new System.Drawing.Size(1024, 728);
            this.tcNormal.TabIndex = 1;
            //
            //tabMenu1
            //
            this.tabMenu1.Controls.Add(this.figsetSetting);
            this.tabMenu1.Controls.Add(this.btnHelp);
            this.tabMenu1.Controls.Add(this.btnCancel);
            this.tabMenu1.Controls.Add(this.btnOK);
            this.tabMenu1.Controls.Add(this.zoomMain);
            this.tabMenu1.Controls.Add(this.imgMain);
            this.tabMenu1.Location = new System.Drawing.Point(4, 23);
            this.tabMenu1.Name = "tabMenu1";
            this.tabMenu1.Size = new System.Drawing.Size(1016, 701);
            this.tabMenu1.Text = "*領域設定";
            //
            //figsetSetting
            //
            this.figsetSetting.CautionMessage = "Please register the figure.";
            this.figsetSetting.CautionMessageFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Bold);
            this.figsetSetting.CircleMode = 0;
            this.figsetSetting.DataIdent = "";
            this.figsetSetting.DataIdentNum_Figure = 0;
            this.figsetSetting.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.figsetSetting.DeleteDisable = true;
            this.figsetSetting.FigureKind = 0;
            this.figsetSetting.FigureMax = 1;
            this.figsetSetting.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.figsetSetting.ImageWindow = this.imgMain;
            this.figsetSetting.LineArrowMode = true;
            this.figsetSetting.Location = new System.Drawing.Point(13, 15);
            this.figsetSetting.Name = "figsetSetting";
            this.figsetSetting.NotOnlyFigureEnabled = false;
            this.figsetSetting.OrNotEnabled = false;
            this.figsetSetting.RefreshWindow = (SetupImageWindow)null;
            this.figsetSetting.SelectedIndex = -1;
            this.figsetSetting.Size = new System.Drawing.Size(320, 420);
            this.figsetSetting.StopChangeEvent = true;
            this.figsetSetting.TabIndex = 10;
            this.figsetSetting.Text = "FigureSetControl1";
            this.figsetSetting.TextIdent = "";
            this.figsetSetting.TransparentBackground = true;
            this.figsetSetting.UnitNo = -1;
            //
            //imgMain
            //
            this.imgMain.BackColor = System.Drawing.Color.Black;
            this.imgMain.DrawColor = System.Drawing.Color.Green;
            this.imgMain.DrawWidth = 2;
            this.imgMain.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.imgMain.FrameColor = System.Drawing.Color.LightBlue;
            this.imgMain.FrameVisible = false;
            this.imgMain.FrameWidth = 2;
            this.imgMain.Image = (Image)null;
            this.imgMain.ImageGraphic = (Image)null;
            this.imgMain.Location = new System.Drawing.Point(373, 15);
            this.imgMain.magnification = 1.0;
            this.imgMain.Name = "imgMain";
            this.imgMain.origin = new System.Drawing.Point(0, 0);
            this.imgMain.Size = new System.Drawing.Size(640, 480);
            this.imgMain.subNo = (short)0;
            this.imgMain.TabIndex = 0;
            this.imgMain.throughDisp = false;
            this.imgMain.TransparentBackground = true;
            this.imgMain.unitNo = -1;
            this.imgMain.ZoomPosX = 0;
            this.imgMain.ZoomPosY = 0;
            this.imgMain.ZoomRate = 100.0;
            //
            //btnHelp
            //
            this.btnHelp.BorderColor = System.Drawing.Color.Empty;
            this.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL;
            this.btnHelp.DataIdent = "";
            this.btnHelp.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.btnHelp.DropDownMenu = (ContextMenu)null;
            this.btnHelp.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.btnHelp.Icon = (Image)null;
            this.btnHelp.IconDisabled = (Image)null;
            this.btnHelp.ImageDisabled = (Image)null;
            this.btnHelp.ImageEnabledOFF = (Image)null;
            this.btnHelp.ImageEnabledON = (Image)null;
            this.btnHelp.Location = new System.Drawing.Point(3, 659);
            this.btnHelp.Name = "btnHelp";
            this.btnHelp.RefreshWindow = (SetupImageWindow)null;
            this.btnHelp.Size = new System.Drawing.Size(80, 40);
            this.btnHelp.StopChangeEvent = true;
            this.btnHelp.TabIndex = 4;
            this.btnHelp.Text = "*Help";
            this.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnHelp.TextIdent = "Help";
            this.btnHelp.TransparentBackground = true;
            this.btnHelp.UnitNo = -1;
            //
            //btnCancel
            //
            this.btnCancel.BorderColor = System.Drawing.Color.Empty;
            this.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL;
            this.btnCancel.DataIdent = "";
            this.btnCancel.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.btnCancel.DropDownMenu = (ContextMenu)null;
            this.btnCancel.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.btnCancel.Icon = (Image)null;
            this.btnCancel.IconDisabled = (Image)null;
            this.btnCancel.ImageDisabled = (Image)null;
            this.btnCancel.ImageEnabledOFF = (Image)null;
            this.btnCancel.ImageEnabledON = (Image)null;
            this.btnCancel.Location = new System.Drawing.Point(287, 659);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.RefreshWindow = (SetupImageWindow)null;
            this.btnCancel.Size = new System.Drawing.Size(80, 40);
            this.btnCancel.StopChangeEvent = true;
            this.btnCancel.TabIndex = 3;
            this.btnCancel.Text = "*Cancel";
            this.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnCancel.TextIdent = "Cancel";
            this.btnCancel.TransparentBackground = true;
            this.btnCancel.UnitNo = -1;
            //
            //btnOK
            //
            this.btnOK.BorderColor = System.Drawing.Color.Empty;
            this.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL;
            this.btnOK.DataIdent = "";
            this.btnOK.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.btnOK.DropDownMenu = (ContextMenu)null;
            this.btnOK.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.btnOK.Icon = (Image)null;
            this.btnOK.IconDisabled = (Image)null;
            this.btnOK.ImageDisabled = (Image)null;
            this.btnOK.ImageEnabledOFF = (Image)null;
            this.btnOK.ImageEnabledON = (Image)null;
            this.btnOK.Location = new System.Drawing.Point(201, 659);
            this.btnOK.Name = "btnOK";
            this.btnOK.RefreshWindow = (SetupImageWindow)null;
            this.btnOK.Size = new System.Drawing.Size(80, 40);
            this.btnOK.StopChangeEvent = true;
            this.btnOK.TabIndex = 2;
            this.btnOK.Text = "*OK";
            this.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnOK.TextIdent = "OK";
            this.btnOK.TransparentBackground = true;
            this.btnOK.UnitNo = -1;
            //
            //zoomMain
            //
            this.zoomMain.BackColor = System.Drawing.Color.FromArgb(192, 192, 192);
            this.zoomMain.DataIdent = "";
            this.zoomMain.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.zoomMain.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.zoomMain.ImageWindow = this.imgMain;
            this.zoomMain.Location = new System.Drawing.Point(373, 505);
            this.zoomMain.Name = "zoomMain";
            this.zoomMain.RefreshWindow = (SetupImageWindow)null;
            this.zoomMain.Size = new System.Drawing.Size(290, 130);
            this.zoomMain.StopChangeEvent = true;
            this.zoomMain.TabIndex = 1;
            this.zoomMain.TextIdent = "";
            this.zoomMain.TransparentBackground = true;
            this.zoomMain.UnitNo = -1;
            //
            //tabMenu2
            //
            this.tabMenu2.Controls.Add(this.chkReplaceGS);
            this.tabMenu2.Controls.Add(this.grpDispSetting);
            this.tabMenu2.Controls.Add(this.grpMeasureExcute);
            this.tabMenu2.Controls.Add(this.grpMeasureDetailSet);
            this.tabMenu2.Controls.Add(this.GroupPanel2);
            this.tabMenu2.Controls.Add(this.grpJudgeCond);
            this.tabMenu2.Controls.Add(this.grpMeasureParam);
            this.tabMenu2.Controls.Add(this.grpReplaceGS);
            this.tabMenu2.Location = new System.Drawing.Point(4, 23);
            this.tabMenu2.Name = "tabMenu2";
            this.tabMenu2.Size = new System.Drawing.Size(1016, 701);
            this.tabMenu2.Text = "*計測パラメータ";
            //
            //chkReplaceGS
            //
            this.chkReplaceGS.Checked = true;
            this.chkReplaceGS.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkReplaceGS.DataIdent = "replaceGS";
            this.chkReplaceGS.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkReplaceGS.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkReplaceGS.Location = new System.Drawing.Point(26, 280);
            this.chkReplaceGS.Name = "chkReplaceGS";
            this.chkReplaceGS.RefreshWindow = (SetupImageWindow)null;
            this.chkReplaceGS.Size = new System.Drawing.Size(18, 20);
            this.chkReplaceGS.TabIndex = 7;
            this.chkReplaceGS.TextIdent = "";
            this.chkReplaceGS.UnitNo = -1;
            this.chkReplaceGS.ValueOff = 0;
            this.chkReplaceGS.ValueOn = 1;
            //
            //grpReplaceGS
            //
            this.grpReplaceGS.Controls.Add(this.lblReplaceString);
            this.grpReplaceGS.Controls.Add(this.skbReplaceString);
            this.grpReplaceGS.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpReplaceGS.FrameWidth = 2;
            this.grpReplaceGS.Location = new System.Drawing.Point(13, 279);
            this.grpReplaceGS.Name = "grpReplaceGS";
            this.grpReplaceGS.Size = new System.Drawing.Size(341, 75);
            this.grpReplaceGS.TextIdent = "grpReplaceGS";
            this.grpReplaceGS.TitleColor = System.Drawing.Color.Black;
            this.grpReplaceGS.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.grpReplaceGS.TitleText = "    GSを任意の文字列で置換する";
            this.grpReplaceGS.TransparentBackground = true;
            //
            //lblReplaceString
            //
            this.lblReplaceString.DataIdent = "";
            this.lblReplaceString.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblReplaceString.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblReplaceString.Location = new System.Drawing.Point(9, 25);
            this.lblReplaceString.Name = "lblReplaceString";
            this.lblReplaceString.PasswordChar = '\0';
            this.lblReplaceString.RefreshWindow = (SetupImageWindow)null;
            this.lblReplaceString.Size = new System.Drawing.Size(275, 16);
            this.lblReplaceString.StopChangeEvent = true;
            this.lblReplaceString.TabIndex = 3;
            this.lblReplaceString.Text = "置換文字列：";
            this.lblReplaceString.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblReplaceString.TextIdent = "lblReplaceString";
            this.lblReplaceString.TransparentBackground = true;
            this.lblReplaceString.UnitNo = -1;
            //
            //skbReplaceString
            //
            this.skbReplaceString.Caption = " ";
            this.skbReplaceString.DataIdent = "replaceString";
            this.skbReplaceString.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.skbReplaceString.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.skbReplaceString.ForFileName = false;
            this.skbReplaceString.JapaneseEnabled = false;
            this.skbReplaceString.Location = new System.Drawing.Point(11, 45);
            this.skbReplaceString.MaxLength = 16;
            this.skbReplaceString.MinLength = 0;
            this.skbReplaceString.MultiLine = false;
            this.skbReplaceString.Name = "skbReplaceString";
            this.skbReplaceString.PasswordChar = '\0';
            this.skbReplaceString.ReadOnly = false;
            this.skbReplaceString.RefreshWindow = (SetupImageWindow)null;
            this.skbReplaceString.Size = new System.Drawing.Size(320, 20);
            this.skbReplaceString.StopChangeEvent = true;
            this.skbReplaceString.TabIndex = 4;
            this.skbReplaceString.TextIdent = "";
            this.skbReplaceString.TextIdentCaption = "skbReplaceString";
            this.skbReplaceString.TextString = "";
            this.skbReplaceString.TransparentBackground = false;
            this.skbReplaceString.UnitNo = -1;
            //
            //grpDispSetting
            //
            this.grpDispSetting.Controls.Add(this.cmbDispSize);
            this.grpDispSetting.Controls.Add(this.cmbDispColor);
            this.grpDispSetting.Controls.Add(this.lblDispSize);
            this.grpDispSetting.Controls.Add(this.lblDispColor);
            this.grpDispSetting.Controls.Add(this.chkResultCharDisp);
            this.grpDispSetting.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpDispSetting.FrameWidth = 2;
            this.grpDispSetting.Location = new System.Drawing.Point(13, 163);
            this.grpDispSetting.Name = "grpDispSetting";
            this.grpDispSetting.Size = new System.Drawing.Size(341, 116);
            this.grpDispSetting.TextIdent = "grpDispSetting";
            this.grpDispSetting.TitleColor = System.Drawing.Color.Black;
            this.grpDispSetting.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.grpDispSetting.TitleText = "*表示設定";
            this.grpDispSetting.TransparentBackground = true;
            //
            //cmbDispSize
            //
            this.cmbDispSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NULL;
            this.cmbDispSize.DataIdent = "dispSize";
            this.cmbDispSize.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cmbDispSize.DecimalDigits = 0;
            this.cmbDispSize.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cmbDispSize.Interval = 100;
            this.cmbDispSize.Location = new System.Drawing.Point(211, 84);
            this.cmbDispSize.MaxValue = 200.0;
            this.cmbDispSize.MinValue = 10.0;
            this.cmbDispSize.Name = "cmbDispSize";
            this.cmbDispSize.PushChange = 1.0;
            this.cmbDispSize.PushMargin = 500;
            this.cmbDispSize.RefreshWindow = this.imgMain;
            this.cmbDispSize.Size = new System.Drawing.Size(120, 25);
            this.cmbDispSize.StopChangeEvent = true;
            this.cmbDispSize.TabIndex = 4;
            this.cmbDispSize.TextIdent = "";
            this.cmbDispSize.TransparentBackground = true;
            this.cmbDispSize.UnitNo = -1;
            this.cmbDispSize.Value = 10.0;
            //
            //cmbDispColor
            //
            this.cmbDispColor.DataIdent = "dispColor";
            this.cmbDispColor.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cmbDispColor.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cmbDispColor.Items.Add("*黒");
            this.cmbDispColor.Items.Add("*白");
            this.cmbDispColor.Items.Add("*赤");
            this.cmbDispColor.Items.Add("*緑");
            this.cmbDispColor.Items.Add("*青");
            this.cmbDispColor.Location = new System.Drawing.Point(181, 54);
            this.cmbDispColor.Name = "cmbDispColor";
            this.cmbDispColor.RefreshWindow = this.imgMain;
            this.cmbDispColor.Size = new System.Drawing.Size(150, 20);
            this.cmbDispColor.TabIndex = 3;
            this.cmbDispColor.UnitNo = -1;
            //
            //lblDispSize
            //
            this.lblDispSize.DataIdent = "";
            this.lblDispSize.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblDispSize.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblDispSize.Location = new System.Drawing.Point(46, 87);
            this.lblDispSize.Name = "lblDispSize";
            this.lblDispSize.PasswordChar = '\0';
            this.lblDispSize.RefreshWindow = (SetupImageWindow)null;
            this.lblDispSize.Size = new System.Drawing.Size(133, 16);
            this.lblDispSize.StopChangeEvent = true;
            this.lblDispSize.TabIndex = 2;
            this.lblDispSize.Text = "*表示文字サイズ :";
            this.lblDispSize.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblDispSize.TextIdent = "lblDispSize";
            this.lblDispSize.TransparentBackground = true;
            this.lblDispSize.UnitNo = -1;
            //
            //lblDispColor
            //
            this.lblDispColor.DataIdent = "";
            this.lblDispColor.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblDispColor.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblDispColor.Location = new System.Drawing.Point(46, 57);
            this.lblDispColor.Name = "lblDispColor";
            this.lblDispColor.PasswordChar = '\0';
            this.lblDispColor.RefreshWindow = (SetupImageWindow)null;
            this.lblDispColor.Size = new System.Drawing.Size(133, 16);
            this.lblDispColor.StopChangeEvent = true;
            this.lblDispColor.TabIndex = 1;
            this.lblDispColor.Text = "*表示色 :";
            this.lblDispColor.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblDispColor.TextIdent = "lblDispColor";
            this.lblDispColor.TransparentBackground = true;
            this.lblDispColor.UnitNo = -1;
            //
            //chkResultCharDisp
            //
            this.chkResultCharDisp.DataIdent = "resultDisp";
            this.chkResultCharDisp.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkResultCharDisp.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkResultCharDisp.Location = new System.Drawing.Point(15, 27);
            this.chkResultCharDisp.Name = "chkResultCharDisp";
            this.chkResultCharDisp.RefreshWindow = this.imgMain;
            this.chkResultCharDisp.Size = new System.Drawing.Size(305, 21);
            this.chkResultCharDisp.TabIndex = 0;
            this.chkResultCharDisp.Text = "*結果文字列表示";
            this.chkResultCharDisp.TextIdent = "chkResultCharDisp";
            this.chkResultCharDisp.UnitNo = -1;
            this.chkResultCharDisp.ValueOff = 0;
            this.chkResultCharDisp.ValueOn = 1;
            //
            //grpMeasureExcute
            //
            this.grpMeasureExcute.Controls.Add(this.ibMeasureExcute);
            this.grpMeasureExcute.Controls.Add(this.lblMeassurement);
            this.grpMeasureExcute.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpMeasureExcute.FrameWidth = 0;
            this.grpMeasureExcute.Location = new System.Drawing.Point(13, 354);
            this.grpMeasureExcute.Name = "grpMeasureExcute";
            this.grpMeasureExcute.Size = new System.Drawing.Size(341, 30);
            this.grpMeasureExcute.TextIdent = "";
            this.grpMeasureExcute.TitleColor = System.Drawing.Color.Black;
            this.grpMeasureExcute.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.grpMeasureExcute.TitleText = "";
            this.grpMeasureExcute.TransparentBackground = true;
            //
            //ibMeasureExcute
            //
            this.ibMeasureExcute.BorderColor = System.Drawing.Color.Empty;
            this.ibMeasureExcute.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL;
            this.ibMeasureExcute.DataIdent = "";
            this.ibMeasureExcute.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.ibMeasureExcute.DropDownMenu = (ContextMenu)null;
            this.ibMeasureExcute.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.ibMeasureExcute.Icon = (Image)null;
            this.ibMeasureExcute.IconDisabled = (Image)null;
            this.ibMeasureExcute.ImageDisabled = (Image)null;
            this.ibMeasureExcute.ImageEnabledOFF = (Image)null;
            this.ibMeasureExcute.ImageEnabledON = (Image)null;
            this.ibMeasureExcute.Location = new System.Drawing.Point(226, 3);
            this.ibMeasureExcute.Name = "ibMeasureExcute";
            this.ibMeasureExcute.RefreshWindow = (SetupImageWindow)null;
            this.ibMeasureExcute.Size = new System.Drawing.Size(94, 24);
            this.ibMeasureExcute.StopChangeEvent = true;
            this.ibMeasureExcute.TabIndex = 11;
            this.ibMeasureExcute.Text = "*計測実行";
            this.ibMeasureExcute.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.ibMeasureExcute.TextIdent = "ibMeasureExcute";
            this.ibMeasureExcute.TransparentBackground = true;
            this.ibMeasureExcute.UnitNo = -1;
            //
            //lblMeassurement
            //
            this.lblMeassurement.DataIdent = "";
            this.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblMeassurement.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblMeassurement.Location = new System.Drawing.Point(27, 6);
            this.lblMeassurement.Name = "lblMeassurement";
            this.lblMeassurement.PasswordChar = '\0';
            this.lblMeassurement.RefreshWindow = (SetupImageWindow)null;
            this.lblMeassurement.Size = new System.Drawing.Size(241, 18);
            this.lblMeassurement.StopChangeEvent = true;
            this.lblMeassurement.TabIndex = 54;
            this.lblMeassurement.Text = "*この処理項目をテスト計測する";
            this.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblMeassurement.TextIdent = "lblMeassurement";
            this.lblMeassurement.TransparentBackground = true;
            this.lblMeassurement.UnitNo = -1;
            //
            //grpMeasureDetailSet
            //
            this.grpMeasureDetailSet.Controls.Add(this.lblSroll);
            this.grpMeasureDetailSet.Controls.Add(this.chkCheckDigit);
            this.grpMeasureDetailSet.Controls.Add(this.chkAuto);
            this.grpMeasureDetailSet.Controls.Add(this.chkReversePharma);
            this.grpMeasureDetailSet.Controls.Add(this.vscScrollSize);
            this.grpMeasureDetailSet.Controls.Add(this.chkComposite);
            this.grpMeasureDetailSet.Controls.Add(this.chkRevrse);
            this.grpMeasureDetailSet.Controls.Add(this.btnMeasureReturn);
            this.grpMeasureDetailSet.Controls.Add(this.chkDirectPharma);
            this.grpMeasureDetailSet.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpMeasureDetailSet.FrameWidth = 2;
            this.grpMeasureDetailSet.Location = new System.Drawing.Point(360, 5);
            this.grpMeasureDetailSet.Name = "grpMeasureDetailSet";
            this.grpMeasureDetailSet.Size = new System.Drawing.Size(341, 257);
            this.grpMeasureDetailSet.TextIdent = "DetailSet";
            this.grpMeasureDetailSet.TitleColor = System.Drawing.Color.Black;
            this.grpMeasureDetailSet.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.grpMeasureDetailSet.TitleText = "*詳細設定";
            this.grpMeasureDetailSet.TransparentBackground = true;
            this.grpMeasureDetailSet.Visible = false;
            //
            //lblSroll
            //
            this.lblSroll.DataIdent = "";
            this.lblSroll.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblSroll.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblSroll.Location = new System.Drawing.Point(9, 169);
            this.lblSroll.Name = "lblSroll";
            this.lblSroll.PasswordChar = '\0';
            this.lblSroll.RefreshWindow = (SetupImageWindow)null;
            this.lblSroll.Size = new System.Drawing.Size(209, 16);
            this.lblSroll.StopChangeEvent = true;
            this.lblSroll.TabIndex = 26;
            this.lblSroll.Text = "縮小率レベル :";
            this.lblSroll.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblSroll.TextIdent = "Scroll";
            this.lblSroll.TransparentBackground = true;
            this.lblSroll.UnitNo = -1;
            //
            //chkCheckDigit
            //
            this.chkCheckDigit.Checked = true;
            this.chkCheckDigit.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkCheckDigit.DataIdent = "checkdigit";
            this.chkCheckDigit.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkCheckDigit.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkCheckDigit.Location = new System.Drawing.Point(9, 54);
            this.chkCheckDigit.Name = "chkCheckDigit";
            this.chkCheckDigit.RefreshWindow = (SetupImageWindow)null;
            this.chkCheckDigit.Size = new System.Drawing.Size(180, 23);
            this.chkCheckDigit.TabIndex = 17;
            this.chkCheckDigit.Text = "*チェックディジット";
            this.chkCheckDigit.TextIdent = "CheckDigit";
            this.chkCheckDigit.UnitNo = -1;
            this.chkCheckDigit.ValueOff = 0;
            this.chkCheckDigit.ValueOn = 1;
            //
            //chkAuto
            //
            this.chkAuto.Checked = true;
            this.chkAuto.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkAuto.DataIdent = "magnifyAuto";
            this.chkAuto.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkAuto.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkAuto.Location = new System.Drawing.Point(54, 191);
            this.chkAuto.Name = "chkAuto";
            this.chkAuto.RefreshWindow = this.imgMain;
            this.chkAuto.Size = new System.Drawing.Size(65, 21);
            this.chkAuto.TabIndex = 25;
            this.chkAuto.Text = "自動";
            this.chkAuto.TextIdent = "ChkAuto";
            this.chkAuto.UnitNo = -1;
            this.chkAuto.ValueOff = 0;
            this.chkAuto.ValueOn = 1;
            //
            //chkReversePharma
            //
            this.chkReversePharma.DataIdent = "reversePharma";
            this.chkReversePharma.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkReversePharma.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkReversePharma.Location = new System.Drawing.Point(9, 141);
            this.chkReversePharma.Name = "chkReversePharma";
            this.chkReversePharma.RefreshWindow = this.imgMain;
            this.chkReversePharma.Size = new System.Drawing.Size(173, 21);
            this.chkReversePharma.TabIndex = 15;
            this.chkReversePharma.Text = "*反転デコード設定 :";
            this.chkReversePharma.TextIdent = "ExchangeDecode";
            this.chkReversePharma.UnitNo = -1;
            this.chkReversePharma.ValueOff = 0;
            this.chkReversePharma.ValueOn = 1;
            //
            //vscScrollSize
            //
            this.vscScrollSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NULL;
            this.vscScrollSize.DataIdent = "magnifyLevel";
            this.vscScrollSize.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.vscScrollSize.DecimalDigits = 0;
            this.vscScrollSize.Interval = 100;
            this.vscScrollSize.Location = new System.Drawing.Point(190, 189);
            this.vscScrollSize.MaxValue = 4.0;
            this.vscScrollSize.MinValue = 0.0;
            this.vscScrollSize.Name = "vscScrollSize";
            this.vscScrollSize.PushChange = 1.0;
            this.vscScrollSize.PushMargin = 500;
            this.vscScrollSize.RefreshWindow = (SetupImageWindow)null;
            this.vscScrollSize.Size = new System.Drawing.Size(141, 25);
            this.vscScrollSize.StopChangeEvent = true;
            this.vscScrollSize.TabIndex = 24;
            this.vscScrollSize.Text = "ValueSetControl2";
            this.vscScrollSize.TextIdent = "";
            this.vscScrollSize.TransparentBackground = true;
            this.vscScrollSize.UnitNo = -1;
            this.vscScrollSize.Value = 0.0;
            //
            //chkComposite
            //
            this.chkComposite.DataIdent = "composite";
            this.chkComposite.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkComposite.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkComposite.Location = new System.Drawing.Point(9, 25);
            this.chkComposite.Name = "chkComposite";
            this.chkComposite.RefreshWindow = (SetupImageWindow)null;
            this.chkComposite.Size = new System.Drawing.Size(154, 23);
            this.chkComposite.TabIndex = 16;
            this.chkComposite.Text = "*コンボジット対応";
            this.chkComposite.TextIdent = "CompositeReflex";
            this.chkComposite.UnitNo = -1;
            this.chkComposite.ValueOff = 0;
            this.chkComposite.ValueOn = 1;
            //
            //chkRevrse
            //
            this.chkRevrse.DataIdent = "codeColor";
            this.chkRevrse.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkRevrse.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkRevrse.Location = new System.Drawing.Point(9, 83);
            this.chkRevrse.Name = "chkRevrse";
            this.chkRevrse.RefreshWindow = (SetupImageWindow)null;
            this.chkRevrse.Size = new System.Drawing.Size(154, 23);
            this.chkRevrse.TabIndex = 15;
            this.chkRevrse.Text = "*白黒コード反転";
            this.chkRevrse.TextIdent = "CodeReverse";
            this.chkRevrse.UnitNo = -1;
            this.chkRevrse.ValueOff = 0;
            this.chkRevrse.ValueOn = 1;
            //
            //btnMeasureReturn
            //
            this.btnMeasureReturn.BorderColor = System.Drawing.Color.Empty;
            this.btnMeasureReturn.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL;
            this.btnMeasureReturn.DataIdent = "";
            this.btnMeasureReturn.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.btnMeasureReturn.DropDownMenu = (ContextMenu)null;
            this.btnMeasureReturn.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.btnMeasureReturn.Icon = (Image)null;
            this.btnMeasureReturn.IconDisabled = (Image)null;
            this.btnMeasureReturn.ImageDisabled = (Image)null;
            this.btnMeasureReturn.ImageEnabledOFF = (Image)null;
            this.btnMeasureReturn.ImageEnabledON = (Image)null;
            this.btnMeasureReturn.Location = new System.Drawing.Point(237, 220);
            this.btnMeasureReturn.Name = "btnMeasureReturn";
            this.btnMeasureReturn.RefreshWindow = (SetupImageWindow)null;
            this.btnMeasureReturn.Size = new System.Drawing.Size(94, 24);
            this.btnMeasureReturn.StopChangeEvent = true;
            this.btnMeasureReturn.TabIndex = 4;
            this.btnMeasureReturn.Text = "*戻る";
            this.btnMeasureReturn.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnMeasureReturn.TextIdent = "Return";
            this.btnMeasureReturn.TransparentBackground = true;
            this.btnMeasureReturn.UnitNo = -1;
            //
            //chkDirectPharma
            //
            this.chkDirectPharma.DataIdent = "directPharma";
            this.chkDirectPharma.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkDirectPharma.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkDirectPharma.Location = new System.Drawing.Point(9, 112);
            this.chkDirectPharma.Name = "chkDirectPharma";
            this.chkDirectPharma.RefreshWindow = this.imgMain;
            this.chkDirectPharma.Size = new System.Drawing.Size(173, 21);
            this.chkDirectPharma.TabIndex = 14;
            this.chkDirectPharma.Text = "*読み取り方向選択 :";
            this.chkDirectPharma.TextIdent = "ReadDirection";
            this.chkDirectPharma.UnitNo = -1;
            this.chkDirectPharma.ValueOff = 0;
            this.chkDirectPharma.ValueOn = 1;
            //
            //GroupPanel2
            //
            this.GroupPanel2.Controls.Add(this.lblCandidateLv);
            this.GroupPanel2.Controls.Add(this.valCandidateLv);
            this.GroupPanel2.Controls.Add(this.chkSubPic);
            this.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue;
            this.GroupPanel2.FrameWidth = 2;
            this.GroupPanel2.Location = new System.Drawing.Point(197, 293);
            this.GroupPanel2.Name = "GroupPanel2";
            this.GroupPanel2.Size = new System.Drawing.Size(0, 0);
            this.GroupPanel2.TextIdent = "";
            this.GroupPanel2.TitleColor = System.Drawing.Color.Black;
            this.GroupPanel2.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.GroupPanel2.TitleText = "計測条件";
            this.GroupPanel2.TransparentBackground = true;
            //
            //lblCandidateLv
            //
            this.lblCandidateLv.DataIdent = "";
            this.lblCandidateLv.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblCandidateLv.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblCandidateLv.Location = new System.Drawing.Point(9, 55);
            this.lblCandidateLv.Name = "lblCandidateLv";
            this.lblCandidateLv.PasswordChar = '\0';
            this.lblCandidateLv.RefreshWindow = (SetupImageWindow)null;
            this.lblCandidateLv.Size = new System.Drawing.Size(117, 16);
            this.lblCandidateLv.StopChangeEvent = true;
            this.lblCandidateLv.TabIndex = 58;
            this.lblCandidateLv.Text = "候補点レベル : ";
            this.lblCandidateLv.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblCandidateLv.TextIdent = "";
            this.lblCandidateLv.TransparentBackground = true;
            this.lblCandidateLv.UnitNo = -1;
            //
            //valCandidateLv
            //
            this.valCandidateLv.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NULL;
            this.valCandidateLv.DataIdent = "candidateLevel";
            this.valCandidateLv.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.valCandidateLv.DecimalDigits = 0;
            this.valCandidateLv.Interval = 100;
            this.valCandidateLv.Location = new System.Drawing.Point(188, 50);
            this.valCandidateLv.MaxValue = 100.0;
            this.valCandidateLv.MinValue = 0.0;
            this.valCandidateLv.Name = "valCandidateLv";
            this.valCandidateLv.PushChange = 1.0;
            this.valCandidateLv.PushMargin = 500;
            this.valCandidateLv.RefreshWindow = (SetupImageWindow)null;
            this.valCandidateLv.Size = new System.Drawing.Size(141, 25);
            this.valCandidateLv.StopChangeEvent = true;
            this.valCandidateLv.TabIndex = 57;
            this.valCandidateLv.Text = "ValueSetControl1";
            this.valCandidateLv.TextIdent = "";
            this.valCandidateLv.TransparentBackground = true;
            this.valCandidateLv.UnitNo = -1;
            this.valCandidateLv.Value = 60.0;
            //
            //chkSubPic
            //
            this.chkSubPic.DataIdent = "subPixel";
            this.chkSubPic.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkSubPic.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkSubPic.Location = new System.Drawing.Point(9, 27);
            this.chkSubPic.Name = "chkSubPic";
            this.chkSubPic.RefreshWindow = (SetupImageWindow)null;
            this.chkSubPic.Size = new System.Drawing.Size(145, 18);
            this.chkSubPic.TabIndex = 56;
            this.chkSubPic.Text = "サブピクセル処理　　　　　";
            this.chkSubPic.TextIdent = "";
            this.chkSubPic.UnitNo = -1;
            this.chkSubPic.ValueOff = 0;
            this.chkSubPic.ValueOn = 1;
            //
            //grpJudgeCond
            //
            this.grpJudgeCond.Controls.Add(this.lblIntegratedQualityScore);
            this.grpJudgeCond.Controls.Add(this.vscJudgeGrade0NS);
            this.grpJudgeCond.Controls.Add(this.lblIntegratedQuality);
            this.grpJudgeCond.Controls.Add(this.chkJudgeConpWildcard);
            this.grpJudgeCond.Controls.Add(this.lbCompStrOut);
            this.grpJudgeCond.Controls.Add(this.lblDecodeCharNum);
            this.grpJudgeCond.Controls.Add(this.limCharNum);
            this.grpJudgeCond.Controls.Add(this.sftKeyJudgeCompString);
            this.grpJudgeCond.Controls.Add(this.LabelEx4);
            this.grpJudgeCond.Controls.Add(this.LabelEx7);
            this.grpJudgeCond.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpJudgeCond.FrameWidth = 2;
            this.grpJudgeCond.Location = new System.Drawing.Point(13, 384);
            this.grpJudgeCond.Name = "grpJudgeCond";
            this.grpJudgeCond.Size = new System.Drawing.Size(341, 268);
            this.grpJudgeCond.TextIdent = "JudgeCond";
            this.grpJudgeCond.TitleColor = System.Drawing.Color.Black;
            this.grpJudgeCond.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.grpJudgeCond.TitleText = "*判定条件";
            this.grpJudgeCond.TransparentBackground = true;
            //
            //lblIntegratedQualityScore
            //
            this.lblIntegratedQualityScore.DataIdent = "";
            this.lblIntegratedQualityScore.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblIntegratedQualityScore.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblIntegratedQualityScore.Location = new System.Drawing.Point(200, 212);
            this.lblIntegratedQualityScore.Name = "lblIntegratedQualityScore";
            this.lblIntegratedQualityScore.PasswordChar = '\0';
            this.lblIntegratedQualityScore.RefreshWindow = (SetupImageWindow)null;
            this.lblIntegratedQualityScore.Size = new System.Drawing.Size(50, 16);
            this.lblIntegratedQualityScore.StopChangeEvent = true;
            this.lblIntegratedQualityScore.TabIndex = 53;
            this.lblIntegratedQualityScore.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblIntegratedQualityScore.TextIdent = "";
            this.lblIntegratedQualityScore.TransparentBackground = true;
            this.lblIntegratedQualityScore.UnitNo = -1;
            //
            //vscJudgeGrade0NS
            //
            this.vscJudgeGrade0NS.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NULL;
            this.vscJudgeGrade0NS.DataIdent = "lowerOverallGrade";
            this.vscJudgeGrade0NS.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.vscJudgeGrade0NS.DecimalDigits = 1;
            this.vscJudgeGrade0NS.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.vscJudgeGrade0NS.Interval = 100;
            this.vscJudgeGrade0NS.Location = new System.Drawing.Point(180, 235);
            this.vscJudgeGrade0NS.MaxValue = 4.0;
            this.vscJudgeGrade0NS.MinValue = 0.0;
            this.vscJudgeGrade0NS.Name = "vscJudgeGrade0NS";
            this.vscJudgeGrade0NS.PushChange = 0.1;
            this.vscJudgeGrade0NS.PushMargin = 500;
            this.vscJudgeGrade0NS.RefreshWindow = (SetupImageWindow)null;
            this.vscJudgeGrade0NS.Size = new System.Drawing.Size(150, 25);
            this.vscJudgeGrade0NS.StopChangeEvent = true;
            this.vscJudgeGrade0NS.TabIndex = 52;
            this.vscJudgeGrade0NS.TextIdent = "";
            this.vscJudgeGrade0NS.TransparentBackground = true;
            this.vscJudgeGrade0NS.UnitNo = -1;
            this.vscJudgeGrade0NS.Value = 0.0;
            //
            //lblIntegratedQuality
            //
            this.lblIntegratedQuality.DataIdent = "";
            this.lblIntegratedQuality.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblIntegratedQuality.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblIntegratedQuality.Location = new System.Drawing.Point(8, 212);
            this.lblIntegratedQuality.Name = "lblIntegratedQuality";
            this.lblIntegratedQuality.PasswordChar = '\0';
            this.lblIntegratedQuality.RefreshWindow = (SetupImageWindow)null;
            this.lblIntegratedQuality.Size = new System.Drawing.Size(180, 16);
            this.lblIntegratedQuality.StopChangeEvent = true;
            this.lblIntegratedQuality.TabIndex = 51;
            this.lblIntegratedQuality.Text = "Integrated quality :";
            this.lblIntegratedQuality.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblIntegratedQuality.TextIdent = "lblIntegratedQuality";
            this.lblIntegratedQuality.TransparentBackground = true;
            this.lblIntegratedQuality.UnitNo = -1;
            //
            //chkJudgeConpWildcard
            //
            this.chkJudgeConpWildcard.DataIdent = "judgeCompWildcard";
            this.chkJudgeConpWildcard.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkJudgeConpWildcard.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkJudgeConpWildcard.Location = new System.Drawing.Point(25, 177);
            this.chkJudgeConpWildcard.Name = "chkJudgeConpWildcard";
            this.chkJudgeConpWildcard.RefreshWindow = (SetupImageWindow)null;
            this.chkJudgeConpWildcard.Size = new System.Drawing.Size(305, 21);
            this.chkJudgeConpWildcard.TabIndex = 49;
            this.chkJudgeConpWildcard.Text = "*\'*\',\'?\'を文字情報として使用する";
            this.chkJudgeConpWildcard.TextIdent = "chkJudgeConpWildcard";
            this.chkJudgeConpWildcard.UnitNo = -1;
            this.chkJudgeConpWildcard.ValueOff = 0;
            this.chkJudgeConpWildcard.ValueOn = 1;
            //
            //lbCompStrOut
            //
            this.lbCompStrOut.DataIdent = "decodeCharStr";
            this.lbCompStrOut.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.lbCompStrOut.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lbCompStrOut.Location = new System.Drawing.Point(15, 119);
            this.lbCompStrOut.Name = "lbCompStrOut";
            this.lbCompStrOut.PasswordChar = '\0';
            this.lbCompStrOut.RefreshWindow = (SetupImageWindow)null;
            this.lbCompStrOut.Size = new System.Drawing.Size(316, 17);
            this.lbCompStrOut.StopChangeEvent = true;
            this.lbCompStrOut.TabIndex = 8;
            this.lbCompStrOut.Text = "-";
            this.lbCompStrOut.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lbCompStrOut.TextIdent = "";
            this.lbCompStrOut.TransparentBackground = true;
            this.lbCompStrOut.UnitNo = -1;
            //
            //lblDecodeCharNum
            //
            this.lblDecodeCharNum.DataIdent = "";
            this.lblDecodeCharNum.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblDecodeCharNum.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblDecodeCharNum.Location = new System.Drawing.Point(130, 27);
            this.lblDecodeCharNum.Name = "lblDecodeCharNum";
            this.lblDecodeCharNum.PasswordChar = '\0';
            this.lblDecodeCharNum.RefreshWindow = (SetupImageWindow)null;
            this.lblDecodeCharNum.Size = new System.Drawing.Size(50, 14);
            this.lblDecodeCharNum.StopChangeEvent = true;
            this.lblDecodeCharNum.TabIndex = 6;
            this.lblDecodeCharNum.Text = "0";
            this.lblDecodeCharNum.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblDecodeCharNum.TextIdent = "";
            this.lblDecodeCharNum.TransparentBackground = true;
            this.lblDecodeCharNum.UnitNo = -1;
            //
            //limCharNum
            //
            this.limCharNum.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NULL;
            this.limCharNum.DataIdent = "";
            this.limCharNum.DataIdentLow = "lowerCharNum";
            this.limCharNum.DataIdentUpp = "UpperCharNum";
            this.limCharNum.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.limCharNum.DecimalDigits = 0;
            this.limCharNum.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.limCharNum.Location = new System.Drawing.Point(131, 57);
            this.limCharNum.LowValue = 0.0;
            this.limCharNum.MaxValue = 1024.0;
            this.limCharNum.MinValue = 0.0;
            this.limCharNum.Name = "limCharNum";
            this.limCharNum.RefreshWindow = (SetupImageWindow)null;
            this.limCharNum.Size = new System.Drawing.Size(200, 20);
            this.limCharNum.StopChangeEvent = true;
            this.limCharNum.TabIndex = 3;
            this.limCharNum.Text = "LimitBox1";
            this.limCharNum.TextIdent = "";
            this.limCharNum.TransparentBackground = true;
            this.limCharNum.UnitNo = -1;
            this.limCharNum.UppValue = 1024.0;
            //
            //sftKeyJudgeCompString
            //
            this.sftKeyJudgeCompString.Caption = " ";
            this.sftKeyJudgeCompString.DataIdent = "judgeCompString";
            this.sftKeyJudgeCompString.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.sftKeyJudgeCompString.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.sftKeyJudgeCompString.ForFileName = false;
            this.sftKeyJudgeCompString.JapaneseEnabled = false;
            this.sftKeyJudgeCompString.Location = new System.Drawing.Point(11, 147);
            this.sftKeyJudgeCompString.MaxLength = 1023;
            this.sftKeyJudgeCompString.MinLength = 0;
            this.sftKeyJudgeCompString.MultiLine = false;
            this.sftKeyJudgeCompString.Name = "sftKeyJudgeCompString";
            this.sftKeyJudgeCompString.PasswordChar = '\0';
            this.sftKeyJudgeCompString.ReadOnly = false;
            this.sftKeyJudgeCompString.RefreshWindow = (SetupImageWindow)null;
            this.sftKeyJudgeCompString.Size = new System.Drawing.Size(320, 20);
            this.sftKeyJudgeCompString.StopChangeEvent = true;
            this.sftKeyJudgeCompString.TabIndex = 2;
            this.sftKeyJudgeCompString.TextIdent = "";
            this.sftKeyJudgeCompString.TextIdentCaption = "";
            this.sftKeyJudgeCompString.TextString = "";
            this.sftKeyJudgeCompString.TransparentBackground = true;
            this.sftKeyJudgeCompString.UnitNo = -1;
            //
            //LabelEx4
            //
            this.LabelEx4.DataIdent = "";
            this.LabelEx4.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.LabelEx4.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.LabelEx4.Location = new System.Drawing.Point(8, 97);
            this.LabelEx4.Name = "LabelEx4";
            this.LabelEx4.PasswordChar = '\0';
            this.LabelEx4.RefreshWindow = (SetupImageWindow)null;
            this.LabelEx4.Size = new System.Drawing.Size(322, 16);
            this.LabelEx4.StopChangeEvent = true;
            this.LabelEx4.TabIndex = 1;
            this.LabelEx4.Text = "*比較文字列 :";
            this.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelEx4.TextIdent = "CompStr";
            this.LabelEx4.TransparentBackground = true;
            this.LabelEx4.UnitNo = -1;
            //
            //LabelEx7
            //
            this.LabelEx7.DataIdent = "";
            this.LabelEx7.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.LabelEx7.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.LabelEx7.Location = new System.Drawing.Point(8, 27);
            this.LabelEx7.Name = "LabelEx7";
            this.LabelEx7.PasswordChar = '\0';
            this.LabelEx7.RefreshWindow = (SetupImageWindow)null;
            this.LabelEx7.Size = new System.Drawing.Size(120, 16);
            this.LabelEx7.StopChangeEvent = true;
            this.LabelEx7.TabIndex = 1;
            this.LabelEx7.Text = "*読取文字数 :";
            this.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelEx7.TextIdent = "ReadCharNum";
            this.LabelEx7.TransparentBackground = true;
            this.LabelEx7.UnitNo = -1;
            //
            //grpMeasureParam
            //
            this.grpMeasureParam.Controls.Add(this.valTimeOut);
            this.grpMeasureParam.Controls.Add(this.LabelEx3);
            this.grpMeasureParam.Controls.Add(this.lblErrorMessage);
            this.grpMeasureParam.Controls.Add(this.btnMeasureDetailSet);
            this.grpMeasureParam.Controls.Add(this.btnDetectType);
            this.grpMeasureParam.Controls.Add(this.lblCodeType);
            this.grpMeasureParam.Controls.Add(this.cmbCodeType);
            this.grpMeasureParam.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpMeasureParam.FrameWidth = 2;
            this.grpMeasureParam.Location = new System.Drawing.Point(13, 5);
            this.grpMeasureParam.Name = "grpMeasureParam";
            this.grpMeasureParam.Size = new System.Drawing.Size(341, 158);
            this.grpMeasureParam.TextIdent = "MessureParam";
            this.grpMeasureParam.TitleColor = System.Drawing.Color.Black;
            this.grpMeasureParam.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.grpMeasureParam.TitleText = "*計測パラメータ";
            this.grpMeasureParam.TransparentBackground = true;
            //
            //valTimeOut
            //
            this.valTimeOut.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NULL;
            this.valTimeOut.DataIdent = "timeout";
            this.valTimeOut.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.valTimeOut.DecimalDigits = 0;
            this.valTimeOut.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.valTimeOut.Interval = 100;
            this.valTimeOut.Location = new System.Drawing.Point(158, 124);
            this.valTimeOut.MaxValue = 9999.0;
            this.valTimeOut.MinValue = 0.0;
            this.valTimeOut.Name = "valTimeOut";
            this.valTimeOut.PushChange = 1.0;
            this.valTimeOut.PushMargin = 500;
            this.valTimeOut.RefreshWindow = (SetupImageWindow)null;
            this.valTimeOut.Size = new System.Drawing.Size(173, 25);
            this.valTimeOut.StopChangeEvent = true;
            this.valTimeOut.TabIndex = 22;
            this.valTimeOut.Text = "ValueSetControl1";
            this.valTimeOut.TextIdent = "";
            this.valTimeOut.TransparentBackground = true;
            this.valTimeOut.UnitNo = -1;
            this.valTimeOut.Value = 9999.0;
            //
            //LabelEx3
            //
            this.LabelEx3.DataIdent = "";
            this.LabelEx3.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.LabelEx3.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.LabelEx3.Location = new System.Drawing.Point(8, 128);
            this.LabelEx3.Name = "LabelEx3";
            this.LabelEx3.PasswordChar = '\0';
            this.LabelEx3.RefreshWindow = (SetupImageWindow)null;
            this.LabelEx3.Size = new System.Drawing.Size(154, 16);
            this.LabelEx3.StopChangeEvent = true;
            this.LabelEx3.TabIndex = 21;
            this.LabelEx3.Text = "*タイムアウト :";
            this.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelEx3.TextIdent = "TimeOut";
            this.LabelEx3.TransparentBackground = true;
            this.LabelEx3.UnitNo = -1;
            //
            //lblErrorMessage
            //
            this.lblErrorMessage.DataIdent = "";
            this.lblErrorMessage.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblErrorMessage.Font = new System.Drawing.Font("ＭＳ ゴシック", 9.0f, System.Drawing.FontStyle.Bold);
            this.lblErrorMessage.ForeColor = System.Drawing.Color.Red;
            this.lblErrorMessage.Location = new System.Drawing.Point(8, 60);
            this.lblErrorMessage.Name = "lblErrorMessage";
            this.lblErrorMessage.PasswordChar = '\0';
            this.lblErrorMessage.RefreshWindow = (SetupImageWindow)null;
            this.lblErrorMessage.Size = new System.Drawing.Size(227, 16);
            this.lblErrorMessage.StopChangeEvent = true;
            this.lblErrorMessage.TabIndex = 10;
            this.lblErrorMessage.Text = "*エラーメッセージ";
            this.lblErrorMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblErrorMessage.TextIdent = "";
            this.lblErrorMessage.TransparentBackground = true;
            this.lblErrorMessage.UnitNo = -1;
            //
            //btnMeasureDetailSet
            //
            this.btnMeasureDetailSet.BorderColor = System.Drawing.Color.Empty;
            this.btnMeasureDetailSet.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL;
            this.btnMeasureDetailSet.DataIdent = "";
            this.btnMeasureDetailSet.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.btnMeasureDetailSet.DropDownMenu = (ContextMenu)null;
            this.btnMeasureDetailSet.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.btnMeasureDetailSet.Icon = (Image)null;
            this.btnMeasureDetailSet.IconDisabled = (Image)null;
            this.btnMeasureDetailSet.ImageDisabled = (Image)null;
            this.btnMeasureDetailSet.ImageEnabledOFF = (Image)null;
            this.btnMeasureDetailSet.ImageEnabledON = (Image)null;
            this.btnMeasureDetailSet.Location = new System.Drawing.Point(237, 90);
            this.btnMeasureDetailSet.Name = "btnMeasureDetailSet";
            this.btnMeasureDetailSet.RefreshWindow = (SetupImageWindow)null;
            this.btnMeasureDetailSet.Size = new System.Drawing.Size(94, 24);
            this.btnMeasureDetailSet.StopChangeEvent = true;
            this.btnMeasureDetailSet.TabIndex = 5;
            this.btnMeasureDetailSet.Text = "*詳細設定";
            this.btnMeasureDetailSet.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnMeasureDetailSet.TextIdent = "DetailSet";
            this.btnMeasureDetailSet.TransparentBackground = true;
            this.btnMeasureDetailSet.UnitNo = -1;
            //
            //btnDetectType
            //
            this.btnDetectType.BorderColor = System.Drawing.Color.Empty;
            this.btnDetectType.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL;
            this.btnDetectType.DataIdent = "";
            this.btnDetectType.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.btnDetectType.DropDownMenu = (ContextMenu)null;
            this.btnDetectType.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.btnDetectType.Icon = (Image)null;
            this.btnDetectType.IconDisabled = (Image)null;
            this.btnDetectType.ImageDisabled = (Image)null;
            this.btnDetectType.ImageEnabledOFF = (Image)null;
            this.btnDetectType.ImageEnabledON = (Image)null;
            this.btnDetectType.Location = new System.Drawing.Point(237, 55);
            this.btnDetectType.Name = "btnDetectType";
            this.btnDetectType.RefreshWindow = (SetupImageWindow)null;
            this.btnDetectType.Size = new System.Drawing.Size(94, 24);
            this.btnDetectType.StopChangeEvent = true;
            this.btnDetectType.TabIndex = 2;
            this.btnDetectType.Text = "*ティーチング";
            this.btnDetectType.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.btnDetectType.TextIdent = "DetectType";
            this.btnDetectType.TransparentBackground = true;
            this.btnDetectType.UnitNo = -1;
            //
            //lblCodeType
            //
            this.lblCodeType.DataIdent = "";
            this.lblCodeType.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblCodeType.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblCodeType.Location = new System.Drawing.Point(8, 27);
            this.lblCodeType.Name = "lblCodeType";
            this.lblCodeType.PasswordChar = '\0';
            this.lblCodeType.RefreshWindow = (SetupImageWindow)null;
            this.lblCodeType.Size = new System.Drawing.Size(95, 16);
            this.lblCodeType.StopChangeEvent = true;
            this.lblCodeType.TabIndex = 1;
            this.lblCodeType.Text = "*コードタイプ :";
            this.lblCodeType.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblCodeType.TextIdent = "CodeType";
            this.lblCodeType.TransparentBackground = true;
            this.lblCodeType.UnitNo = -1;
            //
            //cmbCodeType
            //
            this.cmbCodeType.DataIdent = "codeType";
            this.cmbCodeType.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cmbCodeType.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cmbCodeType.Items.Add("*【JAN/EAN/UPC】");
            this.cmbCodeType.Items.Add("*Code39");
            this.cmbCodeType.Items.Add("*Codebar");
            this.cmbCodeType.Items.Add("*ITF");
            this.cmbCodeType.Items.Add("*Code93");
            this.cmbCodeType.Items.Add("*Code128/GS1-128");
            this.cmbCodeType.Items.Add("*GS1 DataBar");
            this.cmbCodeType.Items.Add("*Pharmacode");
            this.cmbCodeType.Location = new System.Drawing.Point(157, 25);
            this.cmbCodeType.Name = "cmbCodeType";
            this.cmbCodeType.RefreshWindow = (SetupImageWindow)null;
            this.cmbCodeType.Size = new System.Drawing.Size(174, 20);
            this.cmbCodeType.TabIndex = 0;
            this.cmbCodeType.UnitNo = -1;
            //
            //tabMenu3
            //
            this.tabMenu3.Controls.Add(this.gpGradeDispSetting);
            this.tabMenu3.Controls.Add(this.gpDispSetting);
            this.tabMenu3.Controls.Add(this.grpResultPanel);
            this.tabMenu3.Location = new System.Drawing.Point(4, 23);
            this.tabMenu3.Name = "tabMenu3";
            this.tabMenu3.Size = new System.Drawing.Size(1016, 701);
            this.tabMenu3.Text = "*結果設定";
            //
            //gpGradeDispSetting
            //
            this.gpGradeDispSetting.Controls.Add(this.cbIntegratedQuality);
            this.gpGradeDispSetting.FrameColor = System.Drawing.Color.RoyalBlue;
            this.gpGradeDispSetting.FrameWidth = 2;
            this.gpGradeDispSetting.Location = new System.Drawing.Point(13, 278);
            this.gpGradeDispSetting.Name = "gpGradeDispSetting";
            this.gpGradeDispSetting.Size = new System.Drawing.Size(341, 63);
            this.gpGradeDispSetting.TextIdent = "GradeDispSetting";
            this.gpGradeDispSetting.TitleColor = System.Drawing.Color.Black;
            this.gpGradeDispSetting.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.gpGradeDispSetting.TitleText = "Grade Display Setting";
            this.gpGradeDispSetting.TransparentBackground = true;
            //
            //cbIntegratedQuality
            //
            this.cbIntegratedQuality.DataIdent = "integratedQualityDispSet";
            this.cbIntegratedQuality.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbIntegratedQuality.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbIntegratedQuality.Location = new System.Drawing.Point(9, 27);
            this.cbIntegratedQuality.Name = "cbIntegratedQuality";
            this.cbIntegratedQuality.RefreshWindow = (SetupImageWindow)null;
            this.cbIntegratedQuality.Size = new System.Drawing.Size(187, 21);
            this.cbIntegratedQuality.TabIndex = 5;
            this.cbIntegratedQuality.Text = "Integration Quality";
            this.cbIntegratedQuality.TextIdent = "chkCodeQualityDisp";
            this.cbIntegratedQuality.UnitNo = -1;
            this.cbIntegratedQuality.ValueOff = 0;
            this.cbIntegratedQuality.ValueOn = 1;
            //
            //gpDispSetting
            //
            this.gpDispSetting.Controls.Add(this.cbLowerOverallGrade);
            this.gpDispSetting.Controls.Add(this.cbAdditionalGrade);
            this.gpDispSetting.Controls.Add(this.cbDecodabilityGrade);
            this.gpDispSetting.Controls.Add(this.cbDefectGrade);
            this.gpDispSetting.Controls.Add(this.cbModulationGrade);
            this.gpDispSetting.Controls.Add(this.cbEdgeContrastGrade);
            this.gpDispSetting.Controls.Add(this.cbReflectMinGrade);
            this.gpDispSetting.Controls.Add(this.cbSymbolContrastGrade);
            this.gpDispSetting.Controls.Add(this.cbDecodeGrade);
            this.gpDispSetting.Enabled = false;
            this.gpDispSetting.FrameColor = System.Drawing.SystemColors.Control;
            this.gpDispSetting.FrameWidth = 0;
            this.gpDispSetting.Location = new System.Drawing.Point(13, 347);
            this.gpDispSetting.Name = "gpDispSetting";
            this.gpDispSetting.Size = new System.Drawing.Size(326, 137);
            this.gpDispSetting.TextIdent = "";
            this.gpDispSetting.TitleColor = System.Drawing.Color.Black;
            this.gpDispSetting.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.gpDispSetting.TitleText = "";
            this.gpDispSetting.TransparentBackground = true;
            this.gpDispSetting.Visible = false;
            //
            //cbLowerOverallGrade
            //
            this.cbLowerOverallGrade.DataIdent = "lowerOverallGradeDispSet";
            this.cbLowerOverallGrade.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbLowerOverallGrade.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbLowerOverallGrade.Location = new System.Drawing.Point(4, 335);
            this.cbLowerOverallGrade.Name = "cbLowerOverallGrade";
            this.cbLowerOverallGrade.RefreshWindow = (SetupImageWindow)null;
            this.cbLowerOverallGrade.Size = new System.Drawing.Size(241, 21);
            this.cbLowerOverallGrade.TabIndex = 8;
            this.cbLowerOverallGrade.Text = "LowerOverallGrade";
            this.cbLowerOverallGrade.TextIdent = "LowerOverallGrade";
            this.cbLowerOverallGrade.UnitNo = -1;
            this.cbLowerOverallGrade.ValueOff = 0;
            this.cbLowerOverallGrade.ValueOn = 1;
            //
            //cbAdditionalGrade
            //
            this.cbAdditionalGrade.DataIdent = "additionalGradeDispSet";
            this.cbAdditionalGrade.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbAdditionalGrade.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbAdditionalGrade.Location = new System.Drawing.Point(4, 308);
            this.cbAdditionalGrade.Name = "cbAdditionalGrade";
            this.cbAdditionalGrade.RefreshWindow = (SetupImageWindow)null;
            this.cbAdditionalGrade.Size = new System.Drawing.Size(241, 21);
            this.cbAdditionalGrade.TabIndex = 7;
            this.cbAdditionalGrade.Text = "AdditionalGrade";
            this.cbAdditionalGrade.TextIdent = "AdditionalGrade";
            this.cbAdditionalGrade.UnitNo = -1;
            this.cbAdditionalGrade.ValueOff = 0;
            this.cbAdditionalGrade.ValueOn = 1;
            //
            //cbDecodabilityGrade
            //
            this.cbDecodabilityGrade.DataIdent = "decodabilityGradeDispSet";
            this.cbDecodabilityGrade.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbDecodabilityGrade.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbDecodabilityGrade.Location = new System.Drawing.Point(4, 281);
            this.cbDecodabilityGrade.Name = "cbDecodabilityGrade";
            this.cbDecodabilityGrade.RefreshWindow = (SetupImageWindow)null;
            this.cbDecodabilityGrade.Size = new System.Drawing.Size(241, 21);
            this.cbDecodabilityGrade.TabIndex = 6;
            this.cbDecodabilityGrade.Text = "DecodabilityGrade";
            this.cbDecodabilityGrade.TextIdent = "DecodabilityGrade";
            this.cbDecodabilityGrade.UnitNo = -1;
            this.cbDecodabilityGrade.ValueOff = 0;
            this.cbDecodabilityGrade.ValueOn = 1;
            //
            //cbDefectGrade
            //
            this.cbDefectGrade.DataIdent = "defectGradeDispSet";
            this.cbDefectGrade.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbDefectGrade.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbDefectGrade.Location = new System.Drawing.Point(3, 254);
            this.cbDefectGrade.Name = "cbDefectGrade";
            this.cbDefectGrade.RefreshWindow = (SetupImageWindow)null;
            this.cbDefectGrade.Size = new System.Drawing.Size(241, 21);
            this.cbDefectGrade.TabIndex = 5;
            this.cbDefectGrade.Text = "DefectGrade";
            this.cbDefectGrade.TextIdent = "DefectGrade";
            this.cbDefectGrade.UnitNo = -1;
            this.cbDefectGrade.ValueOff = 0;
            this.cbDefectGrade.ValueOn = 1;
            //
            //cbModulationGrade
            //
            this.cbModulationGrade.DataIdent = "modulationGradeDispSet";
            this.cbModulationGrade.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbModulationGrade.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbModulationGrade.Location = new System.Drawing.Point(4, 227);
            this.cbModulationGrade.Name = "cbModulationGrade";
            this.cbModulationGrade.RefreshWindow = (SetupImageWindow)null;
            this.cbModulationGrade.Size = new System.Drawing.Size(241, 21);
            this.cbModulationGrade.TabIndex = 5;
            this.cbModulationGrade.Text = "ModulationGrade";
            this.cbModulationGrade.TextIdent = "ModulationGrade";
            this.cbModulationGrade.UnitNo = -1;
            this.cbModulationGrade.ValueOff = 0;
            this.cbModulationGrade.ValueOn = 1;
            //
            //cbEdgeContrastGrade
            //
            this.cbEdgeContrastGrade.DataIdent = "edgeContrastGradeDispSet";
            this.cbEdgeContrastGrade.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbEdgeContrastGrade.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbEdgeContrastGrade.Location = new System.Drawing.Point(4, 200);
            this.cbEdgeContrastGrade.Name = "cbEdgeContrastGrade";
            this.cbEdgeContrastGrade.RefreshWindow = (SetupImageWindow)null;
            this.cbEdgeContrastGrade.Size = new System.Drawing.Size(241, 21);
            this.cbEdgeContrastGrade.TabIndex = 5;
            this.cbEdgeContrastGrade.Text = "EdgeContrastGrade";
            this.cbEdgeContrastGrade.TextIdent = "EdgeContrastGrade";
            this.cbEdgeContrastGrade.UnitNo = -1;
            this.cbEdgeContrastGrade.ValueOff = 0;
            this.cbEdgeContrastGrade.ValueOn = 1;
            //
            //cbReflectMinGrade
            //
            this.cbReflectMinGrade.DataIdent = "reflectMinGradeDispSet";
            this.cbReflectMinGrade.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbReflectMinGrade.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbReflectMinGrade.Location = new System.Drawing.Point(3, 173);
            this.cbReflectMinGrade.Name = "cbReflectMinGrade";
            this.cbReflectMinGrade.RefreshWindow = (SetupImageWindow)null;
            this.cbReflectMinGrade.Size = new System.Drawing.Size(241, 21);
            this.cbReflectMinGrade.TabIndex = 5;
            this.cbReflectMinGrade.Text = "ReflectMinGrade";
            this.cbReflectMinGrade.TextIdent = "ReflectMinGrade";
            this.cbReflectMinGrade.UnitNo = -1;
            this.cbReflectMinGrade.ValueOff = 0;
            this.cbReflectMinGrade.ValueOn = 1;
            //
            //cbSymbolContrastGrade
            //
            this.cbSymbolContrastGrade.DataIdent = "symbolContrastGradeDispSet";
            this.cbSymbolContrastGrade.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbSymbolContrastGrade.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbSymbolContrastGrade.Location = new System.Drawing.Point(4, 146);
            this.cbSymbolContrastGrade.Name = "cbSymbolContrastGrade";
            this.cbSymbolContrastGrade.RefreshWindow = (SetupImageWindow)null;
            this.cbSymbolContrastGrade.Size = new System.Drawing.Size(241, 21);
            this.cbSymbolContrastGrade.TabIndex = 5;
            this.cbSymbolContrastGrade.Text = "SymbolContrastGrade";
            this.cbSymbolContrastGrade.TextIdent = "SymbolContrastGrade";
            this.cbSymbolContrastGrade.UnitNo = -1;
            this.cbSymbolContrastGrade.ValueOff = 0;
            this.cbSymbolContrastGrade.ValueOn = 1;
            //
            //cbDecodeGrade
            //
            this.cbDecodeGrade.DataIdent = "decodeGradeDispSet";
            this.cbDecodeGrade.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.cbDecodeGrade.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.cbDecodeGrade.Location = new System.Drawing.Point(4, 119);
            this.cbDecodeGrade.Name = "cbDecodeGrade";
            this.cbDecodeGrade.RefreshWindow = (SetupImageWindow)null;
            this.cbDecodeGrade.Size = new System.Drawing.Size(241, 21);
            this.cbDecodeGrade.TabIndex = 5;
            this.cbDecodeGrade.Text = "DecodeGrade";
            this.cbDecodeGrade.TextIdent = "Decode";
            this.cbDecodeGrade.UnitNo = -1;
            this.cbDecodeGrade.ValueOff = 0;
            this.cbDecodeGrade.ValueOn = 1;
            //
            //grpResultPanel
            //
            this.grpResultPanel.Controls.Add(this.chkConpWildcard);
            this.grpResultPanel.Controls.Add(this.sftKeyResultCompString);
            this.grpResultPanel.Controls.Add(this.LabelEx11);
            this.grpResultPanel.Controls.Add(this.lblIndex);
            this.grpResultPanel.Controls.Add(this.lblIndexF);
            this.grpResultPanel.Controls.Add(this.listIndex);
            this.grpResultPanel.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpResultPanel.FrameWidth = 2;
            this.grpResultPanel.Location = new System.Drawing.Point(13, 5);
            this.grpResultPanel.Name = "grpResultPanel";
            this.grpResultPanel.Size = new System.Drawing.Size(341, 267);
            this.grpResultPanel.TextIdent = "grpIndex";
            this.grpResultPanel.TitleColor = System.Drawing.Color.Black;
            this.grpResultPanel.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.grpResultPanel.TitleText = "*Index";
            this.grpResultPanel.TransparentBackground = true;
            //
            //chkConpWildcard
            //
            this.chkConpWildcard.DataIdent = "compWildcard";
            this.chkConpWildcard.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkConpWildcard.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkConpWildcard.Location = new System.Drawing.Point(25, 228);
            this.chkConpWildcard.Name = "chkConpWildcard";
            this.chkConpWildcard.RefreshWindow = (SetupImageWindow)null;
            this.chkConpWildcard.Size = new System.Drawing.Size(305, 21);
            this.chkConpWildcard.TabIndex = 50;
            this.chkConpWildcard.Text = "*\'*\',\'?\'を文字情報として使用する";
            this.chkConpWildcard.TextIdent = "chkConpWildcard";
            this.chkConpWildcard.UnitNo = -1;
            this.chkConpWildcard.ValueOff = 0;
            this.chkConpWildcard.ValueOn = 1;
            //
            //sftKeyResultCompString
            //
            this.sftKeyResultCompString.Caption = "";
            this.sftKeyResultCompString.DataIdent = "";
            this.sftKeyResultCompString.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.sftKeyResultCompString.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.sftKeyResultCompString.ForFileName = false;
            this.sftKeyResultCompString.JapaneseEnabled = false;
            this.sftKeyResultCompString.Location = new System.Drawing.Point(10, 198);
            this.sftKeyResultCompString.MaxLength = 1023;
            this.sftKeyResultCompString.MinLength = 0;
            this.sftKeyResultCompString.MultiLine = false;
            this.sftKeyResultCompString.Name = "sftKeyResultCompString";
            this.sftKeyResultCompString.PasswordChar = '\0';
            this.sftKeyResultCompString.ReadOnly = false;
            this.sftKeyResultCompString.RefreshWindow = (SetupImageWindow)null;
            this.sftKeyResultCompString.Size = new System.Drawing.Size(320, 20);
            this.sftKeyResultCompString.StopChangeEvent = true;
            this.sftKeyResultCompString.TabIndex = 6;
            this.sftKeyResultCompString.TextIdent = "";
            this.sftKeyResultCompString.TextIdentCaption = "";
            this.sftKeyResultCompString.TextString = "";
            this.sftKeyResultCompString.TransparentBackground = true;
            this.sftKeyResultCompString.UnitNo = -1;
            //
            //LabelEx11
            //
            this.LabelEx11.DataIdent = "";
            this.LabelEx11.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.LabelEx11.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.LabelEx11.Location = new System.Drawing.Point(8, 175);
            this.LabelEx11.Name = "LabelEx11";
            this.LabelEx11.PasswordChar = '\0';
            this.LabelEx11.RefreshWindow = (SetupImageWindow)null;
            this.LabelEx11.Size = new System.Drawing.Size(321, 16);
            this.LabelEx11.StopChangeEvent = true;
            this.LabelEx11.TabIndex = 5;
            this.LabelEx11.Text = "*比較文字列 :";
            this.LabelEx11.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelEx11.TextIdent = "ClassificationStr";
            this.LabelEx11.TransparentBackground = true;
            this.LabelEx11.UnitNo = -1;
            //
            //lblIndex
            //
            this.lblIndex.DataIdent = "";
            this.lblIndex.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblIndex.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblIndex.Location = new System.Drawing.Point(130, 145);
            this.lblIndex.Name = "lblIndex";
            this.lblIndex.PasswordChar = '\0';
            this.lblIndex.RefreshWindow = (SetupImageWindow)null;
            this.lblIndex.Size = new System.Drawing.Size(99, 16);
            this.lblIndex.StopChangeEvent = true;
            this.lblIndex.TabIndex = 4;
            this.lblIndex.Text = "0";
            this.lblIndex.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblIndex.TextIdent = "Index";
            this.lblIndex.TransparentBackground = true;
            this.lblIndex.UnitNo = -1;
            //
            //lblIndexF
            //
            this.lblIndexF.DataIdent = "";
            this.lblIndexF.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lblIndexF.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lblIndexF.Location = new System.Drawing.Point(9, 145);
            this.lblIndexF.Name = "lblIndexF";
            this.lblIndexF.PasswordChar = '\0';
            this.lblIndexF.RefreshWindow = (SetupImageWindow)null;
            this.lblIndexF.Size = new System.Drawing.Size(99, 16);
            this.lblIndexF.StopChangeEvent = true;
            this.lblIndexF.TabIndex = 4;
            this.lblIndexF.Text = "*インデックス :";
            this.lblIndexF.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lblIndexF.TextIdent = "Index";
            this.lblIndexF.TransparentBackground = true;
            this.lblIndexF.UnitNo = -1;
            //
            //listIndex
            //
            this.listIndex.Columns.Add(this.clmNo);
            this.listIndex.Columns.Add(this.clmNum);
            this.listIndex.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.listIndex.FullRowSelect = true;
            li01.Text = "インデックス0";
            li01.SubItems.Add("0");
            this.listIndex.Items.Add(li01);
            this.listIndex.Location = new System.Drawing.Point(10, 25);
            this.listIndex.Name = "listIndex";
            this.listIndex.Size = new System.Drawing.Size(320, 108);
            this.listIndex.TabIndex = 3;
            this.listIndex.View = System.Windows.Forms.View.Details;
            //
            //clmNo
            //
            this.clmNo.Text = "*No.";
            this.clmNo.Width = 100;
            //
            //clmNum
            //
            this.clmNum.Text = "*個数";
            this.clmNum.Width = 213;
            //
            //tabMenu4
            //
            this.tabMenu4.Controls.Add(this.grpOutputSetting);
            this.tabMenu4.Controls.Add(this.grpAllJudgeReflection);
            this.tabMenu4.Location = new System.Drawing.Point(4, 23);
            this.tabMenu4.Name = "tabMenu4";
            this.tabMenu4.Size = new System.Drawing.Size(1016, 701);
            this.tabMenu4.Text = "*出力パラメータ";
            //
            //grpOutputSetting
            //
            this.grpOutputSetting.Controls.Add(this.sftkeyErrorMessage);
            this.grpOutputSetting.Controls.Add(this.chkErrorOut);
            this.grpOutputSetting.Controls.Add(this.lbOutputDevice);
            this.grpOutputSetting.Controls.Add(this.rdoOutputDevice1);
            this.grpOutputSetting.Controls.Add(this.rdoOutputDevice0);
            this.grpOutputSetting.Controls.Add(this.chkOutputFlag);
            this.grpOutputSetting.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpOutputSetting.FrameWidth = 2;
            this.grpOutputSetting.Location = new System.Drawing.Point(13, 85);
            this.grpOutputSetting.Name = "grpOutputSetting";
            this.grpOutputSetting.Size = new System.Drawing.Size(341, 163);
            this.grpOutputSetting.TextIdent = "grpOutputSetting";
            this.grpOutputSetting.TitleColor = System.Drawing.Color.Black;
            this.grpOutputSetting.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.grpOutputSetting.TitleText = "*文字出力";
            this.grpOutputSetting.TransparentBackground = true;
            //
            //sftkeyErrorMessage
            //
            this.sftkeyErrorMessage.Caption = "";
            this.sftkeyErrorMessage.DataIdent = "errorMessage";
            this.sftkeyErrorMessage.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.sftkeyErrorMessage.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.sftkeyErrorMessage.ForFileName = false;
            this.sftkeyErrorMessage.JapaneseEnabled = false;
            this.sftkeyErrorMessage.Location = new System.Drawing.Point(39, 74);
            this.sftkeyErrorMessage.MaxLength = 20;
            this.sftkeyErrorMessage.MinLength = 0;
            this.sftkeyErrorMessage.MultiLine = false;
            this.sftkeyErrorMessage.Name = "sftkeyErrorMessage";
            this.sftkeyErrorMessage.PasswordChar = '\0';
            this.sftkeyErrorMessage.ReadOnly = false;
            this.sftkeyErrorMessage.RefreshWindow = (SetupImageWindow)null;
            this.sftkeyErrorMessage.Size = new System.Drawing.Size(291, 20);
            this.sftkeyErrorMessage.StopChangeEvent = true;
            this.sftkeyErrorMessage.TabIndex = 11;
            this.sftkeyErrorMessage.TextIdent = "";
            this.sftkeyErrorMessage.TextIdentCaption = "cbErrorOut";
            this.sftkeyErrorMessage.TextString = "";
            this.sftkeyErrorMessage.TransparentBackground = true;
            this.sftkeyErrorMessage.UnitNo = -1;
            //
            //chkErrorOut
            //
            this.chkErrorOut.DataIdent = "errorOut";
            this.chkErrorOut.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkErrorOut.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkErrorOut.Location = new System.Drawing.Point(15, 48);
            this.chkErrorOut.Name = "chkErrorOut";
            this.chkErrorOut.RefreshWindow = (SetupImageWindow)null;
            this.chkErrorOut.Size = new System.Drawing.Size(156, 21);
            this.chkErrorOut.TabIndex = 10;
            this.chkErrorOut.Text = "*エラー出力";
            this.chkErrorOut.TextIdent = "cbErrorOut";
            this.chkErrorOut.UnitNo = -1;
            this.chkErrorOut.ValueOff = 0;
            this.chkErrorOut.ValueOn = 1;
            //
            //lbOutputDevice
            //
            this.lbOutputDevice.DataIdent = "";
            this.lbOutputDevice.DataType = FZ_CustomControl.DATATYPE.NULL;
            this.lbOutputDevice.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.lbOutputDevice.Location = new System.Drawing.Point(15, 106);
            this.lbOutputDevice.Name = "lbOutputDevice";
            this.lbOutputDevice.PasswordChar = '\0';
            this.lbOutputDevice.RefreshWindow = (SetupImageWindow)null;
            this.lbOutputDevice.Size = new System.Drawing.Size(156, 16);
            this.lbOutputDevice.StopChangeEvent = true;
            this.lbOutputDevice.TabIndex = 9;
            this.lbOutputDevice.Text = "*出力先 :";
            this.lbOutputDevice.TextAlign = System.Drawing.ContentAlignment.TopLeft;
            this.lbOutputDevice.TextIdent = "lbOutputDevice";
            this.lbOutputDevice.TransparentBackground = true;
            this.lbOutputDevice.UnitNo = -1;
            //
            //rdoOutputDevice1
            //
            this.rdoOutputDevice1.DataIdent = "outputDevice";
            this.rdoOutputDevice1.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.rdoOutputDevice1.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.rdoOutputDevice1.Location = new System.Drawing.Point(202, 126);
            this.rdoOutputDevice1.Name = "rdoOutputDevice1";
            this.rdoOutputDevice1.RefreshWindow = (SetupImageWindow)null;
            this.rdoOutputDevice1.Size = new System.Drawing.Size(115, 21);
            this.rdoOutputDevice1.TabIndex = 4;
            this.rdoOutputDevice1.Text = "*イーサネット";
            this.rdoOutputDevice1.TextIdent = "rdoOutputDevice1";
            this.rdoOutputDevice1.TransparentBackground = true;
            this.rdoOutputDevice1.UnitNo = -1;
            this.rdoOutputDevice1.Value = 1;
            //
            //rdoOutputDevice0
            //
            this.rdoOutputDevice0.DataIdent = "outputDevice";
            this.rdoOutputDevice0.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.rdoOutputDevice0.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.rdoOutputDevice0.Location = new System.Drawing.Point(57, 126);
            this.rdoOutputDevice0.Name = "rdoOutputDevice0";
            this.rdoOutputDevice0.RefreshWindow = (SetupImageWindow)null;
            this.rdoOutputDevice0.Size = new System.Drawing.Size(236, 21);
            this.rdoOutputDevice0.TabIndex = 3;
            this.rdoOutputDevice0.Text = "*RS-232C/RS422";
            this.rdoOutputDevice0.TextIdent = "rdoOutputDevice0";
            this.rdoOutputDevice0.TransparentBackground = true;
            this.rdoOutputDevice0.UnitNo = -1;
            this.rdoOutputDevice0.Value = 0;
            //
            //chkOutputFlag
            //
            this.chkOutputFlag.DataIdent = "outputFlag";
            this.chkOutputFlag.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.chkOutputFlag.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.chkOutputFlag.Location = new System.Drawing.Point(15, 24);
            this.chkOutputFlag.Name = "chkOutputFlag";
            this.chkOutputFlag.RefreshWindow = (SetupImageWindow)null;
            this.chkOutputFlag.Size = new System.Drawing.Size(156, 21);
            this.chkOutputFlag.TabIndex = 1;
            this.chkOutputFlag.Text = "*文字出力";
            this.chkOutputFlag.TextIdent = "chkOutputFlag";
            this.chkOutputFlag.UnitNo = -1;
            this.chkOutputFlag.ValueOff = 0;
            this.chkOutputFlag.ValueOn = 1;
            //
            //grpAllJudgeReflection
            //
            this.grpAllJudgeReflection.Controls.Add(this.rbDoNotOverrallJudge);
            this.grpAllJudgeReflection.Controls.Add(this.rbDoOverallJudge);
            this.grpAllJudgeReflection.FrameColor = System.Drawing.Color.RoyalBlue;
            this.grpAllJudgeReflection.FrameWidth = 2;
            this.grpAllJudgeReflection.Location = new System.Drawing.Point(13, 5);
            this.grpAllJudgeReflection.Name = "grpAllJudgeReflection";
            this.grpAllJudgeReflection.Size = new System.Drawing.Size(341, 74);
            this.grpAllJudgeReflection.TextIdent = "AllJudgeReflection";
            this.grpAllJudgeReflection.TitleColor = System.Drawing.Color.Black;
            this.grpAllJudgeReflection.TitleFont = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.grpAllJudgeReflection.TitleText = "*総合判定反映";
            this.grpAllJudgeReflection.TransparentBackground = true;
            //
            //rbDoNotOverrallJudge
            //
            this.rbDoNotOverrallJudge.DataIdent = "overallJudge";
            this.rbDoNotOverrallJudge.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.rbDoNotOverrallJudge.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.rbDoNotOverrallJudge.Location = new System.Drawing.Point(199, 34);
            this.rbDoNotOverrallJudge.Name = "rbDoNotOverrallJudge";
            this.rbDoNotOverrallJudge.RefreshWindow = (SetupImageWindow)null;
            this.rbDoNotOverrallJudge.Size = new System.Drawing.Size(125, 21);
            this.rbDoNotOverrallJudge.TabIndex = 0;
            this.rbDoNotOverrallJudge.TabStop = false;
            this.rbDoNotOverrallJudge.Text = "*しない";
            this.rbDoNotOverrallJudge.TextIdent = "DoNot";
            this.rbDoNotOverrallJudge.TransparentBackground = true;
            this.rbDoNotOverrallJudge.UnitNo = -1;
            this.rbDoNotOverrallJudge.Value = 1;
            //
            //rbDoOverallJudge
            //
            this.rbDoOverallJudge.DataIdent = "overallJudge";
            this.rbDoOverallJudge.DataType = FZ_CustomControl.DATATYPE.SYSTEM;
            this.rbDoOverallJudge.Font = new System.Drawing.Font("ＭＳ ゴシック", 10.0f, System.Drawing.FontStyle.Regular);
            this.rbDoOverallJudge.Location = new System.Drawing.Point(15, 34);
            this.rbDoOverallJudge.Name = "rbDoOverallJudge";
            this.rbDoOverallJudge.RefreshWindow = (SetupImageWindow)null;
            this.rbDoOverallJudge.Size = new System.Drawing.Size(105, 21);
            this.rbDoOverallJudge.TabIndex = 0;
            this.rbDoOverallJudge.TabStop = false;
            this.rbDoOverallJudge.Text = "*する";
            this.rbDoOverallJudge.TextIdent = "Do";
            this.rbDoOverallJudge.TransparentBackground = true;
            this.rbDoOverallJudge.UnitNo = -1;
            this.rbDoOverallJudge.Value = 0;
            //
            //NormalForm
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(96.0f, 96.0f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.ClientSize = new System.Drawing.Size(1022, 743);
            this.ControlBox = false;
            this.Controls.Add(this.tcNormal);
            this.Controls.Add(this.tsbNormal);
            this.Name = "NormalForm";
            this.tcNormal.ResumeLayout(false);
            this.tabMenu1.ResumeLayout(false);
            this.tabMenu2.ResumeLayout(false);
            this.grpReplaceGS.ResumeLayout(false);
            this.grpDispSetting.ResumeLayout(false);
            this.grpMeasureExcute.ResumeLayout(false);
            this.grpMeasureDetailSet.ResumeLayout(false);
            this.GroupPanel2.ResumeLayout(false);
            this.grpJudgeCond.ResumeLayout(false);
            this.grpMeasureParam.ResumeLayout(false);
            this.tabMenu3.ResumeLayout(false);
            this.gpGradeDispSetting.ResumeLayout(false);
            this.gpDispSetting.ResumeLayout(false);
            this.grpResultPanel.ResumeLayout(false);
            this.tabMenu4.ResumeLayout(false);
            this.grpOutputSetting.ResumeLayout(false);
            this.grpAllJudgeReflection.ResumeLayout(false);
            this.ResumeLayout(false);

        }

    }
}
