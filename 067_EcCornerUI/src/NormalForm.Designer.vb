<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents zoomMain As FZ_CustomControl.ZoomBrowser
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents figsetAria As FZ_CustomControl.FigureSetControl
    Friend WithEvents tabMenu3 As System.Windows.Forms.TabPage
    Friend WithEvents coorsetPoint As FZ_CustomControl.CoordinateSetControl
    Friend WithEvents tabEdgeSetting As System.Windows.Forms.TabPage
    Friend WithEvents tabLineSetting As System.Windows.Forms.TabPage
    Friend WithEvents tabCornerSetting As System.Windows.Forms.TabPage
    Friend WithEvents GrpLineExtractCond As FZ_CustomControl.GroupPanel
    Friend WithEvents valsetConnectTipDist As FZ_CustomControl.ValueSetControl
    Friend WithEvents valsetConnectAngle As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblLineConnerctTipDist As FZ_CustomControl.LabelEx
    Friend WithEvents lblLineConnerctAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lmtExtLength As FZ_CustomControl.LimitSlider
    Friend WithEvents valsetConnectSeamDist As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblLineConnectSeamDist As FZ_CustomControl.LabelEx
    Friend WithEvents grpLine0Cond As FZ_CustomControl.GroupPanel
    Friend WithEvents valAngleRange0 As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblAngleRange0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngle0 As FZ_CustomControl.LabelEx
    Friend WithEvents labeLinelLength0 As FZ_CustomControl.LabelEx
    Friend WithEvents numAngle0 As FZ_CustomControl.NumericBox
    Friend WithEvents lmtLineLength0 As FZ_CustomControl.LimitBox
    Friend WithEvents grpLine1Cond As FZ_CustomControl.GroupPanel
    Friend WithEvents lmtLineLength1 As FZ_CustomControl.LimitBox
    Friend WithEvents numAngle1 As FZ_CustomControl.NumericBox
    Friend WithEvents labeLinelLength1 As FZ_CustomControl.LabelEx
    Friend WithEvents valAngleRange1 As FZ_CustomControl.ValueSetControl
    Friend WithEvents LabelEx7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngle1 As FZ_CustomControl.LabelEx
    Friend WithEvents grpCrossPointCond As FZ_CustomControl.GroupPanel
    Friend WithEvents numCornerAngle As FZ_CustomControl.NumericBox
    Friend WithEvents valCornerAngleRange As FZ_CustomControl.ValueSetControl
    Friend WithEvents LabelEx10 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCornerAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lmtOverRun0 As FZ_CustomControl.LimitBox
    Friend WithEvents lblOverRun0 As FZ_CustomControl.LabelEx
    Friend WithEvents lmtOverRun1 As FZ_CustomControl.LimitBox
    Friend WithEvents lblOverRun1 As FZ_CustomControl.LabelEx
    Friend WithEvents tabMeasureParam As System.Windows.Forms.TabPage
    Friend WithEvents grpSortCond As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbSortMode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblSortType As FZ_CustomControl.LabelEx
    Friend WithEvents radSortOperationDown As FZ_CustomControl.RadioButtonEx
    Friend WithEvents radSortOperationUp As FZ_CustomControl.RadioButtonEx
    Friend WithEvents LabelEx8 As FZ_CustomControl.LabelEx
    Friend WithEvents grpSortReference As FZ_CustomControl.GroupPanel
    Friend WithEvents valSortReferenceAngle As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblReferenceAngle As FZ_CustomControl.LabelEx
    Friend WithEvents stdsetColorArea As FZ_CustomControl.StandardSet
    Friend WithEvents lblReferencePos As FZ_CustomControl.LabelEx
    Friend WithEvents valOutputNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents grpCornerMarge As FZ_CustomControl.GroupPanel
    Friend WithEvents lblMargeLength As FZ_CustomControl.LabelEx
    Friend WithEvents lblMargeDirection As FZ_CustomControl.LabelEx
    Friend WithEvents chkCrossMarge As FZ_CustomControl.CheckBoxEx
    Friend WithEvents valMargeAngle As FZ_CustomControl.ValueSetControl
    Friend WithEvents valMargeDirection As FZ_CustomControl.ValueSetControl
    Friend WithEvents valMargeLength As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblMargeAngle As FZ_CustomControl.LabelEx
    Friend WithEvents radMargeRemainLength As FZ_CustomControl.RadioButtonEx
    Friend WithEvents radMargeRemainOverRun As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents radMargeRemainAngle As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblLineLength As FZ_CustomControl.LabelEx
    Friend WithEvents btnMeassure As FZ_CustomControl.ImageButton
    Friend WithEvents lblMeassurement As FZ_CustomControl.LabelEx
    Friend WithEvents grpJudgeCondition As FZ_CustomControl.GroupPanel
    Friend WithEvents limJudgeAngle As FZ_CustomControl.LimitBox
    Friend WithEvents lblMeasAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCornerCount As FZ_CustomControl.LabelEx
    Friend WithEvents limJudgeX As FZ_CustomControl.LimitBox
    Friend WithEvents limJudgeCornerCount As FZ_CustomControl.LimitBox
    Friend WithEvents lblMeasCornerCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasY As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasX As FZ_CustomControl.LabelEx
    Friend WithEvents limJudgeY As FZ_CustomControl.LimitBox
    Friend WithEvents lblJudgeY As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeX As FZ_CustomControl.LabelEx
    Friend WithEvents grpEdgeExist As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents SliderSet1 As FZ_CustomControl.SliderSet
    Friend WithEvents ComboBoxEx1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LabelEx3 As FZ_CustomControl.LabelEx
    Friend WithEvents btnEdge As FZ_CustomControl.ImageButton
    Friend WithEvents lblLineConnerctLevel As FZ_CustomControl.LabelEx
    Friend WithEvents cmbLineConnerctLevel As FZ_CustomControl.ComboBoxEx
    Friend WithEvents btnSetStdPos As FZ_CustomControl.ImageButton
    Friend WithEvents grpStandard As FZ_CustomControl.GroupPanel
    Friend WithEvents stdReferencePos As FZ_CustomControl.StandardSet
    Friend WithEvents radCornerColorBoth As FZ_CustomControl.RadioButtonEx
    Friend WithEvents radCornerColorB As FZ_CustomControl.RadioButtonEx
    Friend WithEvents radCornerColorW As FZ_CustomControl.RadioButtonEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents grpRefType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoRefUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRefDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblPosition As FZ_CustomControl.LabelEx
    Friend WithEvents grpRefUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbRefUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx

    Private bInit As Boolean = False
    Private CUSTOMNO As Integer = 5
    Private now_edit As Boolean = False
    Dim LINECCONNECTANGLE() As Integer = {3, 4, 5, 6, 8} '角度接続範囲の設定値
    Dim LINECCONNECTTIPDIST() As Integer = {10, 20, 30, 50, 100} '端点間離れ量範囲の設定値
    Dim LINECCONNECTSEAMDIST() As Integer = {5, 5, 6, 8, 10} '線分接続の設定値
End Class
