' Partial designer-side declarations for a form derived from ProcItemForm.ProcItemForm. They cover
' its WithEvents controls, integer constants for tab indices, sub-screen numbers, figure numbers
' and error codes, and three Boolean flags that start False. The constructor calls
' InitializeComponent. Dispose releases the components container before handing off to the base
' class.
Imports FZ_CustomControl
Imports FZ_CustomControl.Constants
Imports FZ_CustomControl.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field is Nothing until it is assigned, and handlers declared with Handles
    ''' attach when it is. Reassigning a field detaches those handlers from the old control and
    ''' attaches them to the new one, so the fields should only be replaced through normal
    ''' assignment.
    ''' </summary>
    Friend WithEvents lblPosition As FZ_CustomControl.LabelEx
    Friend WithEvents grpDetType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDetUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDetDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDetUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbDetUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents UnitComboBox1 As FZ_CustomControl.UnitComboBox
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents vscAngle As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblOutPutValueTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents grpFigsetModel As FZ_CustomControl.GroupPanel
    Friend WithEvents chkSaveModelImage As FZ_CustomControl.CheckBoxEx
    Friend WithEvents figsetModel As FZ_CustomControl.FigureSetControl
    Friend WithEvents btnModelStandard As FZ_CustomControl.ImageButton
    Friend WithEvents btnModelDeteil As FZ_CustomControl.ImageButton

#Region "■定数/変数"

#Region "定数"
    ''' <summary>ヘルプファイル名</summary>
    Private Const HELPFILE As String = "msr_searchdot.html"

    ''' <summary>外形タブ</summary>
    Private Const TAB_MODEL As Integer = 0
    ''' <summary>図形タブ</summary>
    Private Const TAB_REGION As Integer = 1
    ''' <summary>検出点タブ</summary>
    Private Const TAB_DETECTPOINT As Integer = 2
    ''' <summary>基準点タブ</summary>
    Private Const TAB_REFPOINT As Integer = 3
    ''' <summary>測定パラメータタブ</summary>
    Private Const TAB_MEAS As Integer = 4
    ''' <summary>出力タブ</summary>
    Private Const TAB_OUTPUT As Integer = 5

    ''' <summary>副画面番号：通常</summary>
    Private Const SUBNO_NORMAL As Integer = 0
    ''' <summary>副画面番号：外形</summary>
    Private Const SUBNO_MODEL As Integer = 1
    ''' <summary>副画面番号：通常エッジ</summary>
    Private Const SUBNO_EDGENORMAL As Integer = 2
    ''' <summary>副画面番号：外形エッジ</summary>
    Private Const SUBNO_EDGEMODEL As Integer = 3
    ''' <summary>副画面番号：測定結果</summary>
    Private Const SUBNO_MEASRESULT As Integer = 4
    ''' <summary>副画面番号：検出点</summary>
    Private Const SUBNO_DETPOINT As Integer = 6
    ''' <summary>副画面番号：基準点</summary>
    Private Const SUBNO_REFPOINT As Integer = 7

    ''' <summary>図形番号：外形</summary>
    Private Const FIGNO_MODEL As Integer = 0
    ''' <summary>図形番号：図形</summary>
    Private Const FIGNO_REGION As Integer = 1

    ''' <summary>エラーコード:メモリエラー</summary>
    Private Const ERROR_MEMORY As Integer = -7
    ''' <summary>エラーコード:Default</summary>
    Private Const ERROR_DEFAULT As Integer = -1

#End Region

#Region "変数"

    ''' <summary>外形として登録した画像を表示中か</summary>
    Private viewModelImage As Boolean = False
    ''' <summary>以前の外形画像保存フラグ</summary>
    Private prevSaveModelFlag As Boolean = False
    ''' <summary>外形詳細表示フラグ</summary>
    Private modelDetailView As Boolean = False

#End Region

#End Region

    ''' <summary>
    ''' InitializeComponent has to run here, because otherwise every control field above stays
    ''' Nothing and the first access to it throws a NullReferenceException. Code that depends on the
    ''' controls must run after this call, not in field initializers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call, not for finalization, so managed
        ' components are released only on that path. components can still be Nothing when no
        ' designer component needed a container, and the check guards that case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose is called whether disposing is True or False, and after this form's own
        ' components are released, so the base form still cleans up its resources in both cases.
        MyBase.Dispose(disposing)
    End Sub

End Class
