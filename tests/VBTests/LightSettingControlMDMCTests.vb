Imports System.Reflection
Imports FZ_CustomControl
Imports LightSettingControlFHSupplement

''' <summary>036 LightSettingControlFHSupplement: the MDMC light panel on the setting window of unit 60 (camera 0).</summary>
Public Class LightSettingControlMDMCTests

    Private Const UNIT As Integer = 60

    ''' <summary>A setting window of the unit holding the panel, loaded for camera 0.</summary>
    Private Shared Function ShowPanel(ByRef host As Form) As LightSettingControlMDMC
        ProcItemForm.Initialize.UnitNo = UNIT
        host = New ProcItemForm.ProcItemForm()
        host.ShowInTaskbar = False
        Dim panel As New LightSettingControlMDMC()
        host.Controls.Add(panel)
        host.Show()
        panel.DataLoad(0)
        Return panel
    End Function

    Private Shared Sub Click(ByVal panel As Control, ByVal name As String)
        ' Controls.Find searches all nested controls, and indexing with (0) throws when no control
        ' has the name. The protected OnClick is invoked through reflection so that Click can be
        ' raised on any Control type.
        Dim ctl As Control = panel.Controls.Find(name, True)(0)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub RedOfTheChosenPartsIsStoredAsHex()
        UseSampleData()
        Dim host As Form = Nothing
        Dim panel As LightSettingControlMDMC = ShowPanel(host)
        Try
            Click(panel, "btnSelectPartUpper")
            SettingUIRun.Find(Of SliderSet)(panel, "sldBrightnessValueRed").Measurement = 100
            ' The string holds two hex digits per part. First come 13 red values (26 digits): the
            ' coaxial part, then the four upper parts, then eight more. The remaining 52 digits
            ' are green and blue.
            Dim gains As String = FZPlatform.DataStore.GetUnitValue(UNIT, "lightGain0")
            ' Red of the coaxial part stays, the four upper parts get 100 (hex 64); green and blue stay 0.
            Assert.Equal("40" & "64646464" & "4040404040404040", gains.Substring(0, 26))
            Assert.Equal(New String("0"c, 52), gains.Substring(26))
        Finally
            host.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StoredGainAboveTheMaximumShowsAsTheMaximum()
        UseSampleData()
        ' This gives 78 digits, 13 parts for each of three colours. The first part's red is FF
        ' (255), which the list must show as the maximum, 127.
        FZ_FormBase.FZ_FormBase.SetUnitData(UNIT, "lightGain0", "FF" & New String("0"c, 76))
        Dim host As Form = Nothing
        Dim panel As LightSettingControlMDMC = ShowPanel(host)
        Try
            Dim list As ListView = SettingUIRun.Find(Of ListView)(panel, "lstLightSetting")
            ' One row per part: 13, as in the stored string.
            Assert.Equal(13, list.Items.Count)
            Assert.Equal("127", list.Items(0).SubItems(1).Text)
        Finally
            host.Close()
        End Try
    End Sub

End Class
