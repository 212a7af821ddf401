' Shows the measurement flow as a list of units, with an OK/NG judgement for each, and keeps the
' selected unit in step with the shared display unit number. Measurement init rebuilds the list
' and measurement display refreshes the judgements; both turn off redrawing while they do it. A
' click on a unit's button opens that unit's setup, and the UI mode from the saved setting decides
' whether measuring is stopped and restarted or only locked around it. Item height and UI mode are
' saved and restored as a "height,mode" string.
Option Explicit On 

Imports FZ_CustomControl
Imports System.ComponentModel
Imports FZ_FormBase.FZ_FormBase

Public Class FlowWindow
    Inherits FZ_PanDA_MDIBase

    Private ItemSize As Integer = 48
    ''' <summary>
    ''' Holds UIMODE values: 0 Normal and 1 NonStop choose how a button click opens setup, and 2
    ''' sets NoMoveUnitSelect on the flow.
    ''' </summary>
    Private UI_mode As Integer = 0

    Public Sub New()
        InitializeComponent()
        OpenTextData("FZ-PanDA")
    End Sub

    Private Sub FlowWindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        MyBase.OptionEventProc(eventNo, parameter)
        ' For event 513, only parameter 0 copies the selected unit into the display unit number; 1
        ' (no camera selected) and any other value return first.
        If (eventNo = 513) Then
            Select Case parameter
                Case 0

                Case 1
                    'カメラ非選択時
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
            FZ_PanDAForm.FZ_PanDAForm.SetDisplayUnitNo(Flow.SelectUnitNo)
        End If
    End Sub

    Public Property UnitNo() As Integer
        Get
            Return Flow.SelectUnitNo
        End Get
        Set(ByVal value As Integer)
            Flow.UnitSelect(value)
        End Set
    End Property

    Private Sub ImageForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Flow.Mode = FZ_CustomControl.UnitFlowMode.ReverseDrawing Or FZ_CustomControl.UnitFlowMode.ItemScrollBar Or FZ_CustomControl.UnitFlowMode.RefreshCurrent

        DefaultAnchor = AnchorStyles.Top Or AnchorStyles.Bottom
        Me.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right

        Flow.MakeUnitFlow()
    End Sub
    ''' <summary>
    ''' Redrawing is off while the flow is rebuilt, so it is redrawn once at the end; a negative
    ''' display unit, such as -1, is clamped to unit 0 before it is selected.
    ''' </summary>
    Public Overrides Sub MeasureInitProc()
        Flow.RefreshEnabled = False

        Flow.MakeUnitFlow(False)
        Flow.UnitSelect(Math.Max(FZ_PanDAForm.FZ_PanDAForm.GetDisplayUnitNo(), 0))
        SetFlowJudge()

        Flow.RefreshEnabled = True
        Flow.EnsureVisible(Flow.SelectUnitNo)
    End Sub
    Public Overrides Sub MeasureDispProc()
        Flow.RefreshEnabled = False
        SetFlowJudge()

        Flow.RefreshEnabled = True
    End Sub
    ''' <summary>
    ''' A judge of 1 gives "OK" in black, any value of -1 or less gives "NG" in red, and 0 gives
    ''' empty text; other values, such as 2, keep the earlier judge and text but reset the color to
    ''' black.
    ''' </summary>
    Private Sub SetFlowJudge()
        Dim item As UnitFlowItem
        Dim UnitJudge As Integer = 0
        For unitno As Integer = 0 To Flow.UnitCount - 1
            item = Flow.GetUnitFlowItem(unitno)
            UnitJudge = 0
            If (item Is Nothing = False) Then

                UnitJudge = FZ_FormBase.FZ_FormBase.GetUnitJudge(unitno)
                item.SubtextColor = Color.Black
                If (UnitJudge = 1) Then
                    item.Judge = 1
                    item.SubText = "OK"
                ElseIf (UnitJudge <= -1) Then
                    item.Judge = -1
                    item.SubText = "NG"
                    item.SubtextColor = Color.Red
                ElseIf (UnitJudge = 0) Then
                    item.Judge = 0
                    item.SubText = ""
                End If
            End If
        Next
    End Sub
    Private Sub UnitButton_Click() Handles Flow.ItemButtonClick
        ' Blocks setup while remote editing on a unit that has a camera, as isOpenCameraSettings
        ' decides.
        If (isOpenCameraSettings(Flow.SelectUnitNo) = False) Then
            Exit Sub
        End If
        Select Case UI_mode
            Case UIMODE.Normal
                ' Normal mode stops measuring, opens setup with 0 and then restarts measuring even
                ' if setup failed; NonStop uses a lock and unlock instead. In Disable mode a click
                ' does nothing.
                If (FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) <> 0) Then
                    MessageDialog.Show(GetText("RemoteEdit"))
                    Exit Sub
                End If
                If (SetupUnit(Flow.SelectUnitNo, 0) <> 0) Then
                    SharedClass.ShowMsgScreenOpenErr()
                End If
                FZ_SharedClass.CheckUwfOverlayAvailable()
                FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
            Case UIMODE.NonStop
                If (FZ_PanDAForm.FZ_PanDAForm.LockMeasureStop(0) <> 0) Then
                    MessageDialog.Show(GetText("RemoteEdit"))
                    Exit Sub
                End If
                If (SetupUnit(Flow.SelectUnitNo, 1) <> 0) Then
                    SharedClass.ShowMsgScreenOpenErr()
                End If
                FZ_SharedClass.CheckUwfOverlayAvailable()
                FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()
        End Select
    End Sub
    Private Sub chkIsItemLarge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Toggles between 48 and 30, so any height other than 48 becomes 48.
        If (Flow.ItemHeight = 48) Then
            Flow.ItemHeight = 30
        Else
            Flow.ItemHeight = 48
        End If
        Flow.EnsureVisible(Flow.SelectUnitNo)
    End Sub
    Private Sub Flow_SelectedItemChange(ByVal item As UnitFlowItem) Handles Flow.SelectedItemChange
        If (item Is Nothing = False) Then
            FZ_PanDAForm.FZ_PanDAForm.SetDisplayUnitNo(item.UnitNo)
        End If
    End Sub

    Protected Overrides Sub SettingDataChange()
        Dim D As Integer = 48
        Dim val() As String = Me.SettingData.Split(","c)
        ' A bad field stops parsing but keeps what was already set: "30" gives height 30 and
        ' leaves UI_mode as it was, and "x,1" keeps height 48 and the old mode.
        Try
            D = Integer.Parse(val(0))
            UI_mode = Integer.Parse(val(1))
        Catch
        End Try
        If (UI_mode = 2) Then
            Flow.Mode = Flow.Mode Or UnitFlowMode.NoMoveUnitSelect
        Else
            Flow.Mode = Flow.Mode And (Not UnitFlowMode.NoMoveUnitSelect)
        End If
        Flow.ItemHeight = D

        If (Me.MoveEnabled = True) Then
            Me.RefreshPanel()
        End If
    End Sub

    Protected Overrides Sub MakeSettingData()
        ' Writes the same "height,mode" format that SettingDataChange reads, for example "48,0".
        Me.SettingData = Flow.ItemHeight & "," & UI_mode
    End Sub

    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Return "48,0"
        End Get
    End Property

    Public Shared Function isOpenCameraSettings(ByVal unitno As Integer) As Boolean
        ' Returns False only when the core RA number is above 0, the unit's camera number is not 0
        ' and the operating mode is remote editing.
        If (FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() > 0) Then
            If (FZ_FormBase.FZ_FormBase.GetUnitInfo(unitno, UnitInfoKind.CameraNo) <> 0) Then
                Dim mode As OperatingMode = FZ_FormBase.FZ_FormBase.GetOperatingMode()
                Select Case mode
                    Case OperatingMode.Remote_Editing
                        Return False
                End Select
            End If
        End If
        Return True
    End Function

    Enum UIMODE
        Normal = 0
        NonStop = 1
        Disable = 2
    End Enum

End Class
