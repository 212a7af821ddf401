' Holds the state of a settings form for a camera image processing item, which extends
' ProcItemForm.ProcItemForm. The fields cover tabbed filter pages, ten image windows, camera, lens
' and light model panels, and working data. The constants number the figure modes, light sources
' and image color types. The two ReadOnly dictionaries map window numbers and display kinds to
' windows and window settings. The controls are WithEvents fields, so handlers in the class can
' bind to them with Handles clauses.
Imports ProcItemForm
Imports FZ_CustomControl
Imports System.Globalization
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "旧コントロール"
    ''' <summary>
    ''' Container for the form's non-visual components, so that they can be disposed together with
    ''' the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'Tabパレット関連

    Friend WithEvents tcSetFilter As System.Windows.Forms.TabControl
    ''' <summary>
    ''' One TabPage for each filter setting group: three shape pages, texture and full light.
    ''' tcSetFilter hosts them, and tsbSetFilter is a separate custom button control next to it.
    ''' </summary>
    Friend WithEvents tabSetShape1 As System.Windows.Forms.TabPage
    Friend WithEvents tabSetShape2 As System.Windows.Forms.TabPage
    Friend WithEvents tabSetShape3 As System.Windows.Forms.TabPage
    Friend WithEvents tabSetTexture As System.Windows.Forms.TabPage
    Friend WithEvents tabSetFullLight As System.Windows.Forms.TabPage
    Friend WithEvents tsbSetFilter As FZ_CustomControl.TabSwitchButtons

    ''' <summary>
    ''' Groups the view selection: rdoIndividualView, rdoViewInputList and rdoViewOutputList as
    ''' alternatives, with cmbViewImage and lblViewImage for picking an image.
    ''' </summary>
    Friend WithEvents grpSelectView As FZ_CustomControl.GroupPanel '画像表示 (Frame10)
    Friend WithEvents rdoIndividualView As FZ_CustomControl.RadioButtonEx '個別(Option8)
    Friend WithEvents rdoViewInputList As FZ_CustomControl.RadioButtonEx '入力リスト (Option9)
    Friend WithEvents cmbViewImage As FZ_CustomControl.ComboBoxEx '画像(1) (Cmbpic)
    Friend WithEvents lblViewImage As FZ_CustomControl.LabelEx '画像(2) :  (Label2)
    Friend WithEvents rdoViewOutputList As FZ_CustomControl.RadioButtonEx '出力リスト (Option10)
    ''' <summary>
    ''' Shape 1 parameters: an enable checkbox, size, noise and contrast sliders, and a button for
    ''' more detail. sldShapeRateXY1 and sldShapeSizeMargin1, declared further down, also belong to
    ''' the shape 1 settings.
    ''' </summary>
    Friend WithEvents grpShape1Param As FZ_CustomControl.GroupPanel 'Frame3
    Friend WithEvents ckbEnableShape1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents sldShapeSize1 As FZ_CustomControl.SliderSet 'HScrollbar1
    Friend WithEvents lblShapeSize1 As FZ_CustomControl.LabelEx 'Label12(2)
    Friend WithEvents lblShapeNoise1 As FZ_CustomControl.LabelEx 'Label4
    Friend WithEvents lblShapeContrast1 As FZ_CustomControl.LabelEx 'Label6
    Friend WithEvents sldShapeNoise1 As FZ_CustomControl.SliderSet 'HScrollbar2
    Friend WithEvents sldShapeContrast1 As FZ_CustomControl.SliderSet 'HScrollbar3
    Friend WithEvents btnShape1Detail As FZ_CustomControl.ImageButton 'Forward1
    ''' <summary>
    ''' Texture parameters: a halation cut level slider and a contrast slider, both switched by
    ''' ckbEnableTexture.
    ''' </summary>
    Friend WithEvents grpTextureParam As FZ_CustomControl.GroupPanel 'Frame6
    Friend WithEvents lblTextureHalationCutLev As FZ_CustomControl.LabelEx 'Label5
    Friend WithEvents sldTextureHalationCutLev As FZ_CustomControl.SliderSet 'HScrollbar1
    Friend WithEvents lblTextureContrast As FZ_CustomControl.LabelEx 'Label7
    Friend WithEvents sldTextureContrast As FZ_CustomControl.SliderSet 'HScrollbar2
    Friend WithEvents ckbEnableTexture As FZ_CustomControl.CheckBoxEx '縁抽出有効 (Checktexture)
    Friend WithEvents grpViewMode As FZ_CustomControl.GroupPanel 'Frme7
    Friend WithEvents lblthrFreese As FZ_CustomControl.LabelEx
    Friend WithEvents btnViewChange As FZ_CustomControl.ImageButton

    Friend WithEvents grpFullLightParam As FZ_CustomControl.GroupPanel 'Frame72(GrpHidarizu)
    Friend WithEvents ckbEnableFullLight As FZ_CustomControl.CheckBoxEx 'チェック縞状態有効(CheckHidarizu)
    Friend WithEvents grpSetOutImage As FZ_CustomControl.GroupPanel 'Frame4
    Friend WithEvents grpEnableList As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbOutImage As FZ_CustomControl.ComboBoxEx 'Hidarizumanagebmp(Hidarizumanagebmp())
    Friend WithEvents lblOutImage As FZ_CustomControl.LabelEx '処理画像(Hidarizu(0))
    ''' <summary>
    ''' img1 to img9 and imgMain make ten SetupImageWindow targets. ImageWindowMap lets a window be
    ''' looked up by its ImageWindowSettingInfo.ImageWindowNo instead of by field name.
    ''' </summary>
    Friend WithEvents img1 As FZ_CustomControl.SetupImageWindow '画像1 (Viewimage1)
    Friend WithEvents img2 As FZ_CustomControl.SetupImageWindow '画像2(Viewimage2)
    Friend WithEvents img3 As FZ_CustomControl.SetupImageWindow '画像3(Viewimage3)
    Friend WithEvents img4 As FZ_CustomControl.SetupImageWindow '画像4(Viewimage4)
    Friend WithEvents img5 As FZ_CustomControl.SetupImageWindow '画像5(Viewimage5)
    Friend WithEvents img6 As FZ_CustomControl.SetupImageWindow '画像6(Viewimage6)
    Friend WithEvents img7 As FZ_CustomControl.SetupImageWindow '画像7(Viewimage7)
    Friend WithEvents img8 As FZ_CustomControl.SetupImageWindow '画像8(Viewimage8)
    Friend WithEvents img9 As FZ_CustomControl.SetupImageWindow '画像9(Viewimage9)
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow '拡大画像(Viewpiccalib)
    Friend WithEvents grppnlFigureSetI As FZ_CustomControl.GroupPanel
    Friend WithEvents figSetArea As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpCameraModelSet As FZ_CustomControl.GroupPanel 'Groupcameramodelset
    Friend WithEvents lblCameraModelSelectWarnMsg As FZ_CustomControl.LabelEx 'Labelwarnmsg(Labelwarnmsg())
    ''' <summary>
    ''' Camera settings: a choice between global reset and rolling shutter, a gain slider, and an
    ''' exposure time typed directly into numExposureTimeDirect.
    ''' </summary>
    Friend WithEvents grpCameraSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoResetModeGlobalReset As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoResetModeRollingShutter As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblResetModeTitle As FZ_CustomControl.LabelEx
    Friend WithEvents lblCameraGainTitle As FZ_CustomControl.LabelEx
    Friend WithEvents lblDirectUnit2 As FZ_CustomControl.LabelEx
    Friend WithEvents numExposureTimeDirect As FZ_CustomControl.NumericBox
    Friend WithEvents lblExposureTimeTitle As FZ_CustomControl.LabelEx
    Friend WithEvents sldCameraGain As FZ_CustomControl.SliderSet
    Friend WithEvents lblTypeWarnMsg As FZ_CustomControl.LabelEx 'Labelwarnmsg(Labelwarnmsg())
    Friend WithEvents grpLenSet3 As FZ_CustomControl.GroupPanel 'Frame8
    Friend WithEvents lblDensityComment2 As FZ_CustomControl.LabelEx 'Label22
    Friend WithEvents lblDensityComment1 As FZ_CustomControl.LabelEx 'Label22
    Friend WithEvents lblIrisDensity As FZ_CustomControl.LabelEx 'Label3
    Friend WithEvents sldDensity As FZ_CustomControl.SliderSet 'Txtfnumber(Txtfnumber())
    Friend WithEvents lblAdjustArea As FZ_CustomControl.LabelEx 'Label25
    Friend WithEvents lblAreaComment2 As FZ_CustomControl.LabelEx 'Label22
    Friend WithEvents lblAreaComment1 As FZ_CustomControl.LabelEx 'Label22
    Friend WithEvents btnAreaSet As FZ_CustomControl.ImageButton ' 領域設定(Btnsetrange)
    Friend WithEvents sldShapeRateXY1 As FZ_CustomControl.SliderSet 'Hscrollshaperateoption(Hscrollshaperateoption())
    Friend WithEvents lblShapeSizeMargin1 As FZ_CustomControl.LabelEx 'Label27(Label27())
    Friend WithEvents sldShapeSizeMargin1 As FZ_CustomControl.SliderSet 'Hscrollshapesizemarginoption(0)(Hscrollshapesizemarginoption())
    Friend WithEvents numStepDelay As FZ_CustomControl.NumericBox
    Friend WithEvents lblPulsePolarity As FZ_CustomControl.LabelEx
    Friend WithEvents grpLineBright As FZ_CustomControl.GroupPanel
    Friend WithEvents chkLineBright As FZ_CustomControl.CheckBoxEx
    Friend WithEvents stdPosition As FZ_CustomControl.StandardSet
    ''' <summary>
    ''' Three clipping LimitSliders, each paired with the label of the same number (lblClipping1 to
    ''' lblClipping3).
    ''' </summary>
    Friend WithEvents sldClipping1 As FZ_CustomControl.LimitSlider
    Friend WithEvents sldClipping2 As FZ_CustomControl.LimitSlider
    Friend WithEvents sldClipping3 As FZ_CustomControl.LimitSlider
    Friend WithEvents lblClipping2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblClipping1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblClipping3 As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    ''' <summary>
    ''' CameraModelSelectBox comes from the CameraImageSupport namespace here, and from
    ''' CameraImageFHV_Support on CameraModelSelectBox2. The two types share a name but are
    ''' distinct, so neither field can hold the other's control.
    ''' </summary>
    Friend WithEvents CameraModelSelectBox1 As CameraImageSupport.CameraModelSelectBox
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents grpFocusModelSet As FZ_CustomControl.GroupPanel 'groupcameralensmodelselect
    Friend WithEvents cmbLensModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents FocusNonCont As FZ_CustomControl.LabelEx
    Friend WithEvents FocusSerial As FZ_CustomControl.LabelEx
    Friend WithEvents FocusType As FZ_CustomControl.LabelEx
    Friend WithEvents FocusTitel As FZ_CustomControl.LabelEx
    Friend WithEvents grpLightModelSet As FZ_CustomControl.GroupPanel 'groupcameralightmodelselect
    Friend WithEvents cmbInternalLightModel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LightSerialIn As FZ_CustomControl.LabelEx
    Friend WithEvents LightTypeIn As FZ_CustomControl.LabelEx
    Friend WithEvents LightTypeOut As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCameraSerial As FZ_CustomControl.LabelEx
    Friend WithEvents cmbCameraModel As FZ_CustomControl.ComboBoxEx 'Comboboxcameramodelselect(Comboboxcameramodelselect(0))
    Friend WithEvents CameraType As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents CameraModelSelectBox2 As CameraImageFHV_Support.CameraModelSelectBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents grpLightSelect As FZ_CustomControl.GroupPanel
    Friend WithEvents GroupPanel3 As FZ_CustomControl.GroupPanel
    Friend WithEvents grppnlImageSetF As FZ_CustomControl.GroupPanel 'pnlImageSet
    Friend WithEvents cmbBoxLightMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents ComboBoxEx1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents grpCameraModelSetFHV As FZ_CustomControl.GroupPanel
    Friend WithEvents grppnlFigureSetF As FZ_CustomControl.GroupPanel
#End Region

#Region "ヘルプ関連"
    ''' <summary>
    ''' Name of the help page opened for this form.
    ''' </summary>
    Private Const HELPFILE As String = "img_hdr_image+.html"
#End Region

#Region "変数"

    ''' <summary>
    ''' Lower and upper bounds for the start and end Y positions, plus a minimum partial width. Like
    ''' any Integer field, each is 0 until assigned.
    ''' </summary>
    Private startYMin As Integer
    Private startYMax As Integer
    Private endYMin As Integer
    Private endYMax As Integer
    Private minPartialWidth As Integer

    ''' <summary>
    ''' Stays Nothing until assigned, because String fields default to Nothing. Code that reads it
    ''' before then must handle Nothing.
    ''' </summary>
    Private inputTimeUnitText As String             '加工条件設定画面から読み込まれた加工速度単位文字列

#End Region

#Region "定数"
    ''' <summary>
    ''' 点の最大数
    ''' </summary>
    ''' <remarks></remarks>
    Private Const MAX_POINT As Integer = 3

    ''' <summary>
    ''' カメラ数の最大数
    ''' </summary>
    ''' <remarks></remarks>
    Private Const MAX_CAMERA As Integer = 8
    ''' <summary>
    ''' カメラ数の最大数
    ''' </summary>
    ''' <remarks></remarks>
    Private Const MAX_CAMERA_FHV As Integer = 1
    ''' <summary>
    ''' 白黒画像
    ''' </summary>
    ''' <remarks></remarks>
    Private Const IMAGE_MONOCHRO As Integer = 0
    ''' <summary>
    ''' カラー画像
    ''' </summary>
    ''' <remarks></remarks>
    Private Const IMAGE_RGBCOLOR As Integer = 1
    ''' <summary>
    ''' 形状登録
    ''' </summary>
    ''' <remarks></remarks>
    Private Const FIGURE_MODEL As Integer = 0
    ''' <summary>
    ''' 領域設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Const FIGURE_REGION As Integer = 1
    ''' <summary>
    ''' Figure mode numbers 0 to 3 (model, region, adjust, focus white balance) must stay distinct,
    ''' because they identify which figure setting is active.
    ''' </summary>
    Private Const FIGURE_ADJUST As Integer = 2
    ''' <summary>
    ''' フォーカスホワイトバランス
    ''' </summary>
    ''' <remarks></remarks>
    Private Const FIGURE_FOCUSWHITE As Integer = 3

    ''' <summary>
    ''' Light source codes: 1 for the internal light and 0 for an outside light. An Integer field
    ''' left at its default of 0 therefore means the outside light.
    ''' </summary>
    Private Const INTERNAL_LIGHT As Integer = 1
    Private Const OUTSIDE_LIGHT As Integer = 0

    ''' <summary>
    ''' Fixed item name string for this processing item.
    ''' </summary>
    Private Const ITEM_NAME As String = "CameraImagePS"
#End Region


#Region "作業変数"

    ''' <summary>
    ''' Point setting dialog. It is Nothing until a PointSetting instance is assigned.
    ''' </summary>
    Private selectDlg As PointSetting

    ''' <summary>
    ''' Helper objects for type offsets and output images. Both are Nothing until created.
    ''' </summary>
    Private clsTypeOffsetManager As TypeOffsetManager
    Private clsTypeOutImageManager As TypeOutImageManager

    ''' <summary>
    ''' ReadOnly fixes the dictionary reference once construction ends. Entries can still be added
    ''' or removed afterward.
    ''' </summary>
    Private ReadOnly ImageWindowMap As Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, SetupImageWindow)

    ''' <summary>
    ''' Two-level lookup. The outer key is a display image kind, and the inner key is a window
    ''' number. One display kind can therefore carry a separate ImageWindowSettingInfo for each
    ''' window it uses.
    ''' </summary>
    Private ReadOnly DispImageLocationMap As Dictionary(Of TypeCommonMacro.DispImageKind, Dictionary(Of ImageWindowSettingInfo.ImageWindowNo, ImageWindowSettingInfo))
#End Region

    ''' <summary>
    ''' Lens setting control from the FHV_LensSettingControl library, declared WithEvents so that
    ''' its events can be handled by this form.
    ''' </summary>
    Friend WithEvents ctrLensSetting As FHV_LensSettingControl.FHV_LensSettingControl

#Region "照明属性関連"
#End Region

    ''' <summary>
    ''' Camera bookkeeping values. Each starts at 0 until code assigns it.
    ''' </summary>
    Private prevCameraNo As Integer

    Private maxCameraCount As Integer

    Private overCameraNo As Integer

End Class
