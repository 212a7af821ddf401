''' <summary>
''' Saves and restores a width setting as a comma-separated string. The first field is "0" when the
''' width fits the window and "1" for a fixed width, and the second field is the numeric width.
''' Loading disables the width box in fit mode, and the checkbox handler keeps that same rule.
''' </summary>
Public Class TextWindow_setting

    Protected Overrides Function SaveSettingData() As Boolean
        If chkFit.Checked Then
            ' For example, fit checked with width 120 gives "0,120", and unchecked gives "1,120".
            Me.SettingData = "0," & NumericBox_Width.Value.ToString
        Else
            Me.SettingData = "1," & NumericBox_Width.Value.ToString
        End If

        Return True
    End Function

    Protected Overrides Sub LoadSettingData()
        Dim Data() As String
        Dim iWidth As Integer
        Dim FlagFit As Boolean

        Data = Me.SettingData.Split(",")
        ' Any first field other than "0", including an empty setting, is treated as a fixed width.
        If Data(0) = "0" Then
            FlagFit = True
        Else
            FlagFit = False
        End If

        chkFit.Checked = FlagFit
        If FlagFit Then
            Me.NumericBox_Width.Enabled = False
        Else
            Me.NumericBox_Width.Enabled = True
        End If

        iWidth = 0
        ' A missing second field, such as "0" with no comma, or a non-numeric one leaves the width
        ' at 0 instead of failing.
        Try
            iWidth = Integer.Parse(Data(1))
        Catch ex As Exception
        End Try
        Me.NumericBox_Width.Value = iWidth

    End Sub


    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()

        Label1.Text = Me.GetText("WidthSize")
        chkFit.Text = Me.GetText("FitWindowWidth")
    End Sub



    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.OpenTextData("FZ-PanDA")

    End Sub

    Private Sub TextWindow_setting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CloseTextData()
    End Sub

    Private Sub chkFit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFit.CheckedChanged
        If chkFit.Checked Then
            ' This keeps the same enabled state that LoadSettingData sets, so the width is
            ' editable only when not fitting to the window.
            NumericBox_Width.Enabled = False
        Else
            NumericBox_Width.Enabled = True
        End If
    End Sub
End Class
