' Declares the designer-managed part of a settings form derived from ProcItemForm.ProcItemForm. It
' holds controls for the reference position, the reference and detection unit and type choices,
' angle and position labels, and output X, Y and TH values. It also holds constants for a help
' file name, figure and sub numbers, tab indices, registration modes and a resolution range.
' Instance flags track initialization, size search and model registration next to the shown figure
' numbers. Construction runs InitializeComponent, and Dispose releases the components container
' before the base form's Dispose.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods marked with Handles bind to these controls' events, and assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnMeasureRef As FZ_CustomControl.ImageButton
    Friend WithEvents grpRefPos As FZ_CustomControl.GroupPanel
    Friend WithEvents stdsetRefPos As FZ_CustomControl.StandardSet
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents chkRefDataSetting As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpRefUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbRefUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents grpRefType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoRefUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRefDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents vscAngle As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lblPosition As FZ_CustomControl.LabelEx
    Friend WithEvents grpDetType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDetUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDetDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpDetUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbDetUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblOutPutValueTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx

    ''' <summary>ヘルプファイル</summary>
    Private Const HELPFILE As String = "msr_ecm.html"

    ''' <summary>
    ''' Figure numbers run from 0 to 4 with no gaps.
    ''' </summary>
    Private Const FIGURE_NO_MODEL As Integer = 0
    Private Const FIGURE_NO_REGION As Integer = 1
    Private Const FIGURE_NO_MODEL2 As Integer = 2
    Private Const FIGURE_NO_DEMMODEL As Integer = 3
    Private Const FIGURE_NO_DEMMODEL2 As Integer = 4

    ''' <summary>
    ''' Field initializers run when each instance is built, before the constructor body, so these
    ''' start False or 0 before InitializeComponent runs.
    ''' </summary>
    Private bInit As Boolean = False                    '初期化処理完了フラグ
    Private bSizeChg As Boolean = False                 'サイズサーチ処理中フラグ
    Private iSerchFigNo As Integer = 0                  '表示中のモデル図形番号
    Private iSmallSerchFigNo As Integer = 0             '表示中の小モデル図形番号
    Private iRegistMode As Integer = 0                  'モデル登録の種類

    '図形番号
    Private Const STD_SUB_NO As Integer = 0                '標準パラメータ
    ''' <summary>
    ''' Sub numbers run from 0 to 8 with no gaps, after STD_SUB_NO at 0.
    ''' </summary>
    Private Const EDGE_SUB_NO As Integer = 1               'エッジパラメータ
    Private Const MASK_SUB_NO As Integer = 2               'マスクパラメータ(検査マスクパラメータ)
    Private Const DISP_MASK_SUB_NO As Integer = 3          'マスク表示
    Private Const SMASK_SUB_NO As Integer = 4              '小マスクパラメータ
    Private Const DISP_NOSMASK_SUB_NO As Integer = 5       '小マスク表示
    Private Const MODEL_AREA_SUB_NO As Integer = 6         '計測パラメータ
    Private Const MEASURE_SUB_NO As Integer = 7            '優先度設定
    Private Const REF_SUB_NO As Integer = 8                '基準座標設定（相対設定ラジオボタンになっている場合）

    ''' <summary>
    ''' Both bounds are Double, so a resolution can carry up to four decimal places at the top of
    ''' the range, as in 99999.9999.
    ''' </summary>
    Private Const RESOLUTION_MIN As Double = 0
    Private Const RESOLUTION_MAX As Double = 99999.9999

    'サイズサーチ対応
    Private Const MODELREG_TAB As Integer = 0       'モデル登録
    Private Const ERRMODELREG_TAB As Integer = 1    'エラーモデル登録
    Private Const AREASET_TAB As Integer = 2        '範囲設定
    Private Const DETECTPOINT_TAB As Integer = 3    '検出点設定
    Private Const REFPOS_TAB As Integer = 4         '基準座標
    Private Const MEASURE_TAB As Integer = 5        '計測
    Private Const OUTPUTPARAM_TAB As Integer = 6    '出力パラメータ
    ''' <summary>
    ''' Mode values reuse the same integers as the tab indices, so 1 means EDGE_MODE here but
    ''' ERRMODELREG_TAB above, and the two must not be mixed.
    ''' </summary>
    Private Const MODELREG_MODE As Integer = 0
    Private Const EDGE_MODE As Integer = 1          'エッジ
    Private Const DEMODELREG_MODE As Integer = 2    'デジタルモデル

    ''' <summary>
    ''' Starts False for each new form.
    ''' </summary>
    Private bModelRegBtnClick As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first, so the WithEvents fields are empty until it returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips components.Dispose when disposing is False or no container exists, and
        ' MyBase.Dispose still runs in every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
