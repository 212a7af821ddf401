''' <summary>
''' MDI child that hosts a text display drawn into pnlText. The panel's window handle goes to
''' SetTextWindow whenever the form becomes visible, the layout changes, or event 513 arrives with
''' parameter 0. SettingData stores "mode,width": mode 0, or a value without a comma, makes the
''' panel track the form width minus 35, while mode 1 keeps the saved width. SettingDataChange
''' applies that value and MakeSettingData writes it back. A click on pnlSetUnit opens a dialog for
''' choosing the unit number that is shown.
''' </summary>
Public Class TextWindow
    Inherits FZ_PanDA_MDIBase

    Private Sub TextWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Anchor = System.Windows.Forms.AnchorStyles.Right Or System.Windows.Forms.AnchorStyles.Bottom
    End Sub

    Private Sub PanelText_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlText.Paint
        RefreshTextWindow()
    End Sub

    Public Overrides Sub MeasureInitProc()
        MyBase.MeasureInitProc()

        'テキストの初期化
        RefreshTextWindow()
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        MyBase.OnVisibleChanged(e)
        If Me.Visible Then
            SetTextWindow(pnlText.Handle)
        End If
    End Sub

    Private Sub pnlSetUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlSetUnit.Click
        Dim ret As DialogResult
        Dim unitNo As Integer
        Dim active As Integer

        ' On a nonzero result the method returns before the dialog and does not call
        ' UnlockMeasureStop.
        If LockMeasureStop(0) <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("RemoteEdit"))
            Exit Sub
        End If

        Using setUnit As TextWindow_SetUnit = New TextWindow_SetUnit
            GetTextWindow(unitNo, active)

            setUnit.UnitNo = unitNo

            setUnit.StartPosition = Windows.Forms.FormStartPosition.Manual
            ' Places the dialog 25 pixels right of and 30 pixels below the panel's screen point,
            ' then clamps it inside the screen. On a screen spanning 0 to 1024 with a 300-wide
            ' dialog, a Left of 900 becomes 724.
            setUnit.Location = Me.panel.PointToScreen(Me.panel.Location)
            setUnit.Left = setUnit.Left + 25
            setUnit.Top = setUnit.Top + 30
            setUnit.Left = Math.Max(Screen.GetBounds(Me).Left, setUnit.Left)
            setUnit.Left = Math.Min(Screen.GetBounds(Me).Right - setUnit.Width, setUnit.Left)
            setUnit.Top = Math.Max(Screen.GetBounds(Me).Top, setUnit.Top)
            setUnit.Top = Math.Min(Screen.GetBounds(Me).Bottom - setUnit.Height, setUnit.Top)

            Me.pnlSetUnit.BackColor = Color.LightSalmon

            ret = MainWindow.FJ_ShowDialog(setUnit)

            ' Only OK applies the chosen unit, while the button colour returns to Teal either way.
            If ret = Windows.Forms.DialogResult.OK Then
                SetTextWindow(setUnit.UnitNo, 1)
            End If
            Me.pnlSetUnit.BackColor = Color.Teal
        End Using
        UnlockMeasureStop()
    End Sub

    Private Sub TextWindow_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        pnlMiddle.Width = Me.Width - 10
        pnlMiddle.Height = Me.Height - 10

        Dim s() As String
        s = SettingData.Split(",")
        ' Split always yields at least one element, so s(0) exists even though Or evaluates both
        ' sides.
        If s.Length < 2 Or s(0) = "0" Then
            pnlText.Width = Me.Width - 35
        End If
    End Sub

    Protected Overrides Sub SettingDataChange()
        'SetyingDataの内容よりPanelの大きさ変更
        Dim adjustsize As Boolean = False
        Dim s() As String
        Dim sz As Integer
        s = SettingData.Split(",")
        If s.Length < 2 Or s(0) = "0" Then
            'アジャストサイズ設定
            pnlText.Width = Me.Width - 35
            If MoveEnabled Then
                RefreshPanel()
            End If
        Else
            'アジャストサイズ設定でないとき
            sz = pnlText.Width
            ' If the stored width is not a number, the panel keeps its current width.
            Try
                sz = Integer.Parse(s(1))
            Catch
            End Try
            pnlText.Width = sz

            If MoveEnabled Then
                RefreshPanel()
            End If
        End If
    End Sub

    Protected Overrides Sub MakeSettingData()
        Dim s() As String
        s = SettingData.Split(",")

        ' Keeps the stored mode and records the current panel width, for example "1,300".
        If s.Length < 2 Or s(0) = "0" Then
            SettingData = "0," & pnlText.Width
        Else
            SettingData = "1," & pnlText.Width
        End If
    End Sub

    ''' <summary>
    ''' This default has no comma, so it is read as mode 0 and the panel follows the form width.
    ''' </summary>
    Public Shared ReadOnly Property DefaultSetting As String
        Get
            Return "223"
        End Get
    End Property

    Public Overrides Sub LayoutChangeProc()
        SetTextWindow(pnlText.Handle)
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.OpenTextData("FZ-PanDA")
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Private Sub TextWindow_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.CloseTextData()
    End Sub

    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        MyBase.OptionEventProc(eventNo, parameter)

        If eventNo = 513 Then
            ' Parameter 0 re-binds the panel handle and redraws, while parameter 1 and any other
            ' value do nothing here.
            Select Case parameter
                Case 1
                Case 0
                    SetTextWindow(pnlText.Handle)
                    RefreshTextWindow()
            End Select
        End If
    End Sub

End Class
