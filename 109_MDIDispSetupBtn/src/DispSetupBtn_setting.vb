''' <summary>The settings dialog of a DispSetupBtn panel: the unit whose setup it opens and its caption.</summary>
Public Class DispSetupBtn_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

    Friend WithEvents lblUnit As New Label
    Friend WithEvents cmbUnit As New FZ_CustomControl.UnitComboBox
    Friend WithEvents lblCaption As New Label
    Friend WithEvents txtCaption As New TextBox

    ''' <summary>
    ''' Labels sit at x = 12 and inputs at x = 120, 240 wide, so each input ends at 360, inside the
    ''' 372-pixel client width.
    ''' </summary>
    Public Sub New()
        Me.ClientSize = New Size(372, 135)
        lblUnit.SetBounds(12, 14, 100, 20)
        cmbUnit.Name = "cmbUnit"
        cmbUnit.SupportNothing = False
        cmbUnit.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnit.SetBounds(120, 12, 240, 20)
        lblCaption.SetBounds(12, 50, 100, 20)
        txtCaption.Name = "txtCaption"
        txtCaption.SetBounds(120, 48, 240, 20)
        Me.Controls.AddRange(New Control() {lblUnit, cmbUnit, lblCaption, txtCaption})
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        Me.Text = Me.GetType.Name
        Using msg As New MsgFile("MDI_DispSetupBtn")
            lblUnit.Text = msg.GetText("Unit")
            lblCaption.Text = msg.GetText("Caption")
        End Using
    End Sub

    Protected Overrides Sub LoadSettingData()
        ' Both values come from the panel's own parsers, so a setting without a comma loads that
        ' one number as unit and caption alike.
        cmbUnit.ItemNo = DispSetupBtn.GetUnitNo(SettingData)
        txtCaption.Text = DispSetupBtn.GetCaption(SettingData)
    End Sub

    Protected Overrides Function SaveSettingData() As Boolean
        ' "\" parts the panels of the layout.
        SettingData = Math.Max(0, cmbUnit.ItemNo).ToString() & "," & txtCaption.Text.Replace("\", "/")
        Return True
    End Function

End Class
