' A settings dialog for a loop step: it loads localized captions, finds the unit's output
' parameter identified "CNT", and shows the variable assigned to it alongside the loop-count
' expression. Changes are written as they happen, before OK or Cancel is pressed: picking a
' variable updates and flushes the unit's assignment, and each edit of the calculation box stores
' the expression. LoadSetting must run before any handler, because it sets unitNo, unit and
' loopCNTParam, which they all use.
#Region "引用"
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl
Imports VariableManager
Imports VariableManager.Control

Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles
Imports System.Drawing

#End Region

Public Class SettingForm
    Inherits ProcItemDialog.ProcItemSettingForm

    '========================================================================================
    '   定数宣言
    '========================================================================================

#Region "メンバー 関数"

#Region "コンストラクタ"

    ''' <summary>
    ''' 既定のコンストラクタ
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Created on the first paint that can use visual styles and reused on later paints.
    ''' </summary>
    Private _sizeGripRenderer As VisualStyleRenderer = Nothing
    ''' <summary>
    ''' Side length in pixels of the square grip drawn in Panel3's bottom-right corner.
    ''' </summary>
    Const SIZEGRIP_SIZE As Int32 = 16

    Private unitNo As Integer


    Private unit As VariableManager.Unit
    Private loopCNTParam As VariableManager.UnitParam

    Public Overloads Overrides Sub LoadSetting(ByVal unitNo As Integer)
        Dim textData As IntPtr = OpenTextData("Loop", 0)

        btnOK.Text = GetText(textData, "OK")
        btnCancel.Text = GetText(textData, "Cancel")
        lblLoopCount.Text = GetText(textData, "DataTitle_loopCount")
        lblLoopCNT.Text = GetText(textData, "DataTitle_CNT")
        Me.unitNo = unitNo

        'ループ終了回数変数
        Me.unit = VariableManager.Unit.GetUnitInfo(unitNo)
        ' DataLoad and the variable button read loopCNTParam without a check, so the unit needs an
        ' output parameter with Ident "CNT".
        Me.loopCNTParam = Me.unit.OutputParams.Find(Function(n) n.Ident = "CNT")

        CalcBox.Caption = GetText(textData, "DataTitle_loopCount")

        ' DataLoad runs last because it reads unitNo and loopCNTParam, which are set above.
        Call DataLoad()
    End Sub


    ''' <summary>
    ''' OKボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.EndEditOk()
    End Sub

    ''' <summary>
    ''' キャンセルボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'ダイアログを閉じる
        Me.EndEditCancel()
    End Sub

    Private Sub DataLoad()
        Me.TextBox_Variable.Text = Me.loopCNTParam.AssignedVariable
        ' Uses the same "expression_loopCount" key that CalcBox_CalculateChanged writes with
        ' SetUnitData.
        GetUnitData(Me.unitNo, "expression_loopCount", Me.CalcBox.CalculateStr)
    End Sub

    ''' <summary>
    ''' 参照ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Button_Variable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Variable.Click
        Using var As New VariableAssignForm(Me.loopCNTParam.AssignedVariable, "*")

            ' Any result other than OK leaves the text box and the unit unchanged.
            If var.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Return
            End If

            Me.TextBox_Variable.Text = var.AssignedVariable
            ' The assignment is stored under the parameter's own Ident, and FlushAssignInfo is
            ' then called on the unit.
            Me.unit.SetOutputAssignVariable(Me.loopCNTParam.Ident, Me.TextBox_Variable.Text)
            Me.unit.FlushAssignInfo()

        End Using
    End Sub

    Private Sub CalcBox_CalculateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalcBox.CalculateChanged
        ' Every change in the calculation box is stored at once, with no wait for OK.
        SetUnitData(Me.unitNo, "expression_loopCount", Me.CalcBox.CalculateStr)
    End Sub

#Region "Panel3サイズグリップ描画"
    ''' <summary>
    ''' Panel3にサイズグリップを描画する
    ''' </summary>
    Private Sub Panel3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint
        ' For a client size of 300×40 the grip occupies the 16×16 square at (284, 24).
        Dim gripBounds As New Rectangle(Panel3.ClientSize.Width - SIZEGRIP_SIZE, Panel3.ClientSize.Height - SIZEGRIP_SIZE, SIZEGRIP_SIZE, SIZEGRIP_SIZE)

        ' ControlPaint draws the grip instead when visual styles are off or the gripper element is
        ' not defined.
        If Application.RenderWithVisualStyles AndAlso VisualStyleRenderer.IsElementDefined(VisualStyleElement.Status.Gripper.Normal) Then
            If _sizeGripRenderer Is Nothing Then
                _sizeGripRenderer = New VisualStyleRenderer(VisualStyleElement.Status.Gripper.Normal)
            End If
            _sizeGripRenderer.DrawBackground(e.Graphics, gripBounds)
        Else
            ControlPaint.DrawSizeGrip(e.Graphics, BackColor, gripBounds)
        End If

    End Sub

    Private Sub Panel3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.Resize
        ' A resize moves the corner, so the whole panel is repainted to draw the grip at its new
        ' place.
        Panel3.Invalidate()
    End Sub
#End Region

End Class
