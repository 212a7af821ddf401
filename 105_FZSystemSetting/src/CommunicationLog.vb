''' <summary>
''' The "Log" tab of the PLC-link pages: whether the communication with the PLC is logged, kept as
''' communicationLog ("1" on, "0" off) in the page's section of the system data.
''' </summary>
Public Class CommunicationLog
    Inherits UserControl

    Public Event SettingChanged()

    Friend WithEvents chkLogEnabled As New CheckBox
    Private ownerform As FZ_PanDAForm.FZ_PanDAForm
    Private section As String = ""

    Public Sub New()
        chkLogEnabled.Name = "chkLogEnabled"
        chkLogEnabled.SetBounds(8, 8, 300, 24)
        Me.Controls.Add(chkLogEnabled)
    End Sub

    Public Sub Initial(ByVal owner As FZ_PanDAForm.FZ_PanDAForm, ByVal sectionName As String)
        ownerform = owner
        section = sectionName
    End Sub

    Public Sub SetText()
        chkLogEnabled.Text = ownerform.GetText("CommunicationLogEnabled")
    End Sub

    Public Sub LoadSetting()
        Dim value As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData(section, "communicationLog", value)
        chkLogEnabled.Checked = (value = "1")
    End Sub

    Public Sub SaveSetting()
        FZ_FormBase.FZ_FormBase.SetSystemData(section, "communicationLog", If(chkLogEnabled.Checked, "1", "0"))
    End Sub

    Private Sub chkLogEnabled_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkLogEnabled.CheckedChanged
        RaiseEvent SettingChanged()
    End Sub

End Class
