''' <summary>
''' The settings dialog of an ExecuteBtn panel: the subroutine it runs (one of the layout's macro
''' program, or typed) and its caption.
''' </summary>
Public Class ExecuteBtn_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

    Friend WithEvents lblSubroutine As New Label
    Friend WithEvents cmbSubroutine As New ComboBox
    Friend WithEvents lblCaption As New Label
    Friend WithEvents txtCaption As New TextBox

    Public Sub New()
        Me.ClientSize = New Size(372, 135)
        lblSubroutine.SetBounds(12, 14, 100, 20)
        cmbSubroutine.Name = "cmbSubroutine"
        cmbSubroutine.SetBounds(120, 12, 240, 20)
        lblCaption.SetBounds(12, 50, 100, 20)
        txtCaption.Name = "txtCaption"
        txtCaption.SetBounds(120, 48, 240, 20)
        Me.Controls.AddRange(New Control() {lblSubroutine, cmbSubroutine, lblCaption, txtCaption})
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        Me.Text = Me.GetType.Name
        Using msg As New MsgFile("MDI_ExecuteBtn")
            lblSubroutine.Text = msg.GetText("Subroutine")
            lblCaption.Text = msg.GetText("Caption")
        End Using
    End Sub

    Protected Overrides Sub LoadSettingData()
        Dim list() As String = Nothing
        ' A layout without a macro program has no subroutines to list; a name may still be typed.
        If TypeOf Tag Is FZ_PanDA.MainWindow AndAlso GetMacro_UI IsNot Nothing AndAlso GetMacro_UI.GetSubroutineList(list, 0) = 0 Then
            cmbSubroutine.Items.AddRange(list)
        End If
        cmbSubroutine.Text = ExecuteBtn.GetSubroutine(SettingData)
        txtCaption.Text = ExecuteBtn.GetCaption(SettingData)
    End Sub

    Protected Overrides Function SaveSettingData() As Boolean
        ' "," ends the subroutine name, "\" parts the panels of the layout.
        SettingData = cmbSubroutine.Text.Trim().TrimStart("*"c).Replace(",", "").Replace("\", "") & "," & txtCaption.Text.Replace("\", "/")
        Return True
    End Function

End Class
