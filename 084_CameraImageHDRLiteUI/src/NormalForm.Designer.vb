<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents ImageButton1 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton2 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton3 As FZ_CustomControl.ImageButton
    Friend WithEvents tmrWhiteBalance As System.Windows.Forms.Timer
    Friend WithEvents TimerCamParaCheck As System.Windows.Forms.Timer
    Friend WithEvents tsbNormal2 As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents grpDispImage As FZ_CustomControl.GroupPanel
    Friend WithEvents RadioButton1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoSru As FZ_CustomControl.RadioButtonEx
    Friend WithEvents FileDialog1 As FZ_CustomControl.FileDialog
    Friend WithEvents grpCalib As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSiya As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibFVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibEVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibDVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibCVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibBVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblCalibAVal As FZ_CustomControl.LabelEx
    Friend WithEvents cmbUnitSelect As System.Windows.Forms.ComboBox
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblF As FZ_CustomControl.LabelEx
    Friend WithEvents lblE As FZ_CustomControl.LabelEx
    Friend WithEvents lblD As FZ_CustomControl.LabelEx
    Friend WithEvents lblC As FZ_CustomControl.LabelEx
    Friend WithEvents lblB As FZ_CustomControl.LabelEx
    Friend WithEvents lblA As FZ_CustomControl.LabelEx
    Friend WithEvents grpPointSet As FZ_CustomControl.GroupPanel
    Friend WithEvents btnRegion As FZ_CustomControl.ImageButton
    Friend WithEvents btnSampling As FZ_CustomControl.ImageButton
    Friend WithEvents btnModel As FZ_CustomControl.ImageButton
    Friend WithEvents lstPointSet As System.Windows.Forms.ListView
    Friend WithEvents cmbOriginPoint As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbPoint As FZ_CustomControl.ComboBoxEx
    Friend WithEvents btnEdit As FZ_CustomControl.ImageButton
    Friend WithEvents btnMakeCalib As FZ_CustomControl.ImageButton
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    Friend WithEvents numBai As FZ_CustomControl.NumericBox
    Friend WithEvents lblBai As FZ_CustomControl.LabelEx
    Friend WithEvents lblOriginPoint As FZ_CustomControl.LabelEx
    Friend WithEvents lblPintMemo As FZ_CustomControl.LabelEx
    Friend WithEvents lblPoint As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel6 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoVal As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPoint As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoSampling As FZ_CustomControl.RadioButtonEx
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents grppnlImageSetI As FZ_CustomControl.GroupPanel
    Friend WithEvents GroupPanel9 As FZ_CustomControl.GroupPanel
    Friend WithEvents btnWhiteAutoSet As FZ_CustomControl.ImageButton
    Friend WithEvents sldBlue As FZ_CustomControl.SliderSet
    Friend WithEvents sldGreen As FZ_CustomControl.SliderSet
    Friend WithEvents sldRed As FZ_CustomControl.SliderSet
    Friend WithEvents lblAutoSetting As FZ_CustomControl.LabelEx
    Friend WithEvents grppnlFigureSetI As FZ_CustomControl.GroupPanel
    Friend WithEvents figSetArea As FZ_CustomControl.FigureSetControl
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents grpLenSet3 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDensityComment2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblDensityComment1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblIrisDensity As FZ_CustomControl.LabelEx
    Friend WithEvents sldDensity As FZ_CustomControl.SliderSet
    Friend WithEvents lblAdjustArea As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaComment2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAreaComment1 As FZ_CustomControl.LabelEx
    Friend WithEvents btnAreaSet As FZ_CustomControl.ImageButton
    Friend WithEvents grppnlImageSetC As FZ_CustomControl.GroupPanel
    Friend WithEvents lbcLineBright As CameraImageSupport.LineBrightControl
    Friend WithEvents ctrlLightSetting As CameraImageSupport.LightSettingControlFH
    Friend WithEvents grppnlFigureSetC As FZ_CustomControl.GroupPanel
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents zoomMain As FZ_CustomControl.ZoomBrowser
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tcNormal2 As System.Windows.Forms.TabControl
    Friend WithEvents grpSelectSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbCameraNo As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblCameraNo As FZ_CustomControl.LabelEx
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents grppnlFQHdrSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDynamicRange As FZ_CustomControl.LabelEx
    Friend WithEvents cmbDynamicRangeLevel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents btnAutoHdrSetting As FZ_CustomControl.ImageButton
    Friend WithEvents sldBrightValue As FZ_CustomControl.SliderSet
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents ComboBoxEx1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents ImageButton4 As FZ_CustomControl.ImageButton
    Friend WithEvents pbBrightRange As System.Windows.Forms.PictureBox
    Friend WithEvents TmrAutoBright As System.Windows.Forms.Timer
    Friend WithEvents lblDebug1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblTypeWarnMsg As FZ_CustomControl.LabelEx
    Friend WithEvents lblGainWarnMsg As FZ_CustomControl.LabelEx
#End Region

    Private Const HELPFILE As String = "img_hdr_image+.html"
    Private Const FNO_CAMERA As Integer = 0
    Private Const HDR_INDEX As Integer = 1
    Private Const FNO_SCREENX As Integer = 2
    Private Const FNO_WHITEBALANCEX As Integer = 3
    Private Const FNO_CALIBX As Integer = 4
    Private Const MAX_POINT As Integer = 3
    Private Const MAX_CAMERA As Integer = 8
    Private Const MAX_DYNAMICRANGELEVEL As Integer = 4
    Private Const FIGURE_MODEL As Integer = 0
    Private Const FIGURE_REGION As Integer = 1
    Private Const FIGURE_FOCUSWHITE As Integer = 2

    Private selectDlg As PointSetting
    Private ctrlCameraSettingDigital As CameraImageSupport.CameraSettingControlDigitalFH
    Private prevCameraNo As Integer
End Class
