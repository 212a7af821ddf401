' Settings page where the user picks the trigger digital filter from a combo box, stored under the
' system data key "Trigger"/"digitalFilter". LoadSetting turns the stored number into a combo
' index through the FiltValue table, and SaveCameraSettingData turns the selected index back into
' a number, so the table order must match the combo item order.
Imports FZ_FormBase

Public Class STEPSettingForm
    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' Declared with six slots (0 to 5), but only indexes 0 to 4 are filled, matching the five
    ''' combo positions.
    ''' </summary>
    Private FiltValue(5) As Integer

    Public Sub New()
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        mustRestart = False
        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("STEPTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Protected Overrides Sub InitializeSetting()
        AddSystemData("Trigger", "digitalFilter", "5")
    End Sub

    Protected Overrides Sub LoadSetting()
        ' Filter値の設定
        FiltValue(0) = 5
        FiltValue(1) = 11
        FiltValue(2) = 18
        FiltValue(3) = 24
        FiltValue(4) = 30

        Try
            cmbDigitalFilter.Enabled = True

            Dim nValue As Integer
            nValue = GetSystemDataInt("Trigger", "digitalFilter", 5)

            ' A stored 0 is treated as the first table entry, 5.
            If nValue = 0 Then
                nValue = FiltValue(0)
            End If

            ' A value not in the table, such as 12, leaves the combo selection unchanged.
            For i As Integer = 0 To 4
                If nValue = FiltValue(i) Then
                    cmbDigitalFilter.SelectedIndex = i
                    Exit For
                End If
            Next

        Catch ex As Exception
            Dim title As String = GetText("ErrorTitle")
            Dim message As String = GetText("ErrorMemory1") & vbNewLine & GetText("ErrorMemory2")
            ShowMsg(title, message, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Public Overrides Sub SaveSetting()
        SaveCameraSettingData()
        MyBase.SaveSetting()
    End Sub

    Private Sub STEPSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetupMenuLabel()
    End Sub

    Private Sub cmbDigitalFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDigitalFilter.SelectedIndexChanged
        SetChangeSetting()
    End Sub

    Friend Sub SetupMenuLabel()
        Text = GetText("STEPTitle")

        lblFilter.Text = GetText("STEPLabel")
        btnUpdate.Text = GetText("MenuUpdate")
    End Sub

    Friend Sub SaveCameraSettingData()
        ' For example, selected index 2 is saved as "18".
        SetSystemData("Trigger", "digitalFilter", FiltValue(cmbDigitalFilter.SelectedIndex).ToString)
    End Sub

End Class
