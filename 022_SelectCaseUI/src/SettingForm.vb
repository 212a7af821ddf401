' A settings dialog for one processing unit that lets the user choose whether a specific
' whole-number value is used, and which value. LoadSetting must run first: it stores the unit
' number, loads localized captions, reads the unit's "specifyValue" and "value" entries and sets
' up the numeric field. After that, each change to the check box or the numeric field is written
' straight back to the unit's data through SetUnitData, and OK or Cancel passes control to the
' base class. A separate region paints a size grip in the bottom-right corner of Panel2.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles

Imports ProcItemDialog
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase

Public Class SettingForm
    Inherits ProcItemDialog.ProcItemSettingForm

    ''' <summary>
    ''' Assigned by LoadSetting and used by every later read and write of unit data.
    ''' </summary>
    Private unitNo As Integer

    Public Sub New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Public Overloads Overrides Sub LoadSetting(ByVal unitNo As Integer)
        Dim fileNo As IntPtr
        Dim condition As Boolean
        Dim read As Double

        Me.unitNo = unitNo

        '-------------------------------------------------------------------------------
        ' Load Text Data
        '-------------------------------------------------------------------------------
        fileNo = OpenTextData("SelectCase", 0)

        Me.btnOK.Text = GetText(fileNo, "OK")
        Me.btnCancel.Text = GetText(fileNo, "Cancel")

        Me.chkSpecifyValue.Text = GetText(fileNo, "chkSpecifyValue")
        Me.lblValue.Text = GetText(fileNo, "lblValue")

        '-------------------------------------------------------------------------------
        ' Initial Setting Data
        '-------------------------------------------------------------------------------
        GetUnitData(unitNo, "specifyValue", read)
        ' Any nonzero stored value counts as checked, so 1 or 2 both enable the value field, while
        ' 0 disables it.
        If read = 0 Then
            condition = False
        Else
            condition = True
        End If
        ' If this changes the Checked state, CheckedChanged fires and writes specifyValue back as
        ' 0 or 1.
        Me.chkSpecifyValue.Checked = condition
        Me.lblValue.Enabled = condition
        Me.valValue.Enabled = condition

        ' Zero decimals and the full Integer range restrict the field to whole numbers that fit in
        ' an Integer.
        Me.valValue.DecimalDigits = 0
        Me.valValue.MinValue = Integer.MinValue
        Me.valValue.MaxValue = Integer.MaxValue

        DataLoad()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        EndEditOk()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        EndEditCancel()
    End Sub

    Private Sub DataLoad()
        GetUnitData(unitNo, "value", valValue.Value)
    End Sub

    Private Sub chkSpecifyValue_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSpecifyValue.CheckedChanged
        Dim condition As Boolean

        condition = Me.chkSpecifyValue.Checked
        Me.lblValue.Enabled = condition
        Me.valValue.Enabled = condition

        ' The flag is always stored as exactly 1 or 0, whatever nonzero value was read before.
        If Me.chkSpecifyValue.Checked Then
            SetUnitData(Me.unitNo, "specifyValue", 1)
        Else
            SetUnitData(Me.unitNo, "specifyValue", 0)
        End If
    End Sub

    Private Sub valValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valValue.ValueChanged
        ' Each edit is saved at once, so the stored value follows the field even before OK is
        ' pressed.
        SetUnitData(Me.unitNo, "value", Me.valValue.Value)
    End Sub

#Region "Draw Size Grip to the SettingForm"
    Const SIZEGRIP_SIZE As Integer = 16

    Private _sizeGripRenderer As VisualStyleRenderer = Nothing

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint
        '描画するSizeGripの位置とサイズを決定
        Dim clientSize As System.Drawing.Size = Panel2.ClientSize
        ' A 16-pixel square at the panel's bottom-right corner; for a 300x200 client area it spans
        ' x 284 to 300 and y 184 to 200.
        Dim r As New System.Drawing.Rectangle( _
            clientSize.Width - SIZEGRIP_SIZE, _
            clientSize.Height - SIZEGRIP_SIZE, _
            SIZEGRIP_SIZE, SIZEGRIP_SIZE)

        If Application.RenderWithVisualStyles AndAlso _
            VisualStyleRenderer.IsElementDefined(VisualStyleElement.Status.Gripper.Normal) Then
            'Visual Styleが有効ならVisualStyleRendererを使用する
            If _sizeGripRenderer Is Nothing Then
                ' The renderer is created on the first styled paint and reused afterwards.
                _sizeGripRenderer = New VisualStyleRenderer(VisualStyleElement.Status.Gripper.Normal)
            End If
            _sizeGripRenderer.DrawBackground(e.Graphics, r)
        Else
            'Visual Styleが無効な時はControlPaintを使用する
            ControlPaint.DrawSizeGrip(e.Graphics, Me.BackColor, r)
        End If
    End Sub

    Private Sub Panel2_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Resize
        ' Repainting the whole panel on resize erases the grip at the old corner and draws it at
        ' the new one.
        Panel2.Invalidate()
    End Sub

#End Region
End Class
