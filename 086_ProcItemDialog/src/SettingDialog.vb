''' <summary>
''' The dialog of the setup of one unit: it shows the unit's setting form and ends with OK or Cancel.
''' As the main window of the setup it tells the setup how it closed (Initialize.SetupOK), so that
''' EndSetupUnit keeps the edits after OK and drops them otherwise.
''' </summary>
Public Class SettingDialog
    Inherits Form

    Public Sub New(ByVal setting As ProcItemSettingForm, ByVal unitNo As Integer)
        Me.Text = FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = setting.Size
        setting.Dock = DockStyle.Fill
        Me.Controls.Add(setting)
        setting.LoadSetting(unitNo)
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        If Not Me.Modal AndAlso Me.Owner Is Nothing Then ProcItemForm.Initialize.SetupOK = (Me.DialogResult = DialogResult.OK)
        MyBase.OnFormClosed(e)
    End Sub

End Class
