Imports FZPlatform
Imports FZ_CustomControl

''' <summary>062 NormalDataUI: the normal data output window of unit 23 (NormalData_UI.exe 23); the sample system's I/O modules are SerialNormal and UdpNormal.</summary>
Public Class NormalDataUITests

    Private Const UNIT As Integer = 23

    ''' <summary>
    ''' Shortens SettingUIRun.Find for the many lookups in these tests.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal dlg As Control, ByVal name As String) As T
        Return SettingUIRun.Find(Of T)(dlg, name)
    End Function

    <Fact>
    Public Sub ExpressionsFormatAndDestinationAreKeptAfterOkAndNotAfterCancel()
        UseSampleData()
        SettingUIRun.Run("NormalData_UI", UNIT, Sub(dlg)
                                                    Dim list As CalculationList = Find(Of CalculationList)(dlg, "calclist")
                                                    ' Selecting row 1 makes the calcBox edit setupData1,
                                                    ' and the comment toggle then lands in commentView1.
                                                    list.SelectedIndex = 1
                                                    Find(Of CalculationBox)(list, "calcBox").CalculateStr = "U0.Y"
                                                    FZPanDATests.Click(Find(Of Control)(dlg, "chkShowComment"))
                                                    ' Tab 1 holds the output format and destination
                                                    ' controls that the following lines change.
                                                    Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                    ' Index 0 of cmbInteger is read back as integerDigit
                                                    ' "1" in the expected values.
                                                    Find(Of ComboBox)(dlg, "cmbInteger").SelectedIndex = 0
                                                    Find(Of RadioButton)(dlg, "rdoBinary").Checked = True
                                                    ' Selecting binary format disables the digit box and
                                                    ' leaves the Ethernet group enabled; the asserts run
                                                    ' right after the radio change.
                                                    Assert.False(Find(Of Control)(dlg, "cmbInteger").Enabled)
                                                    Assert.True(Find(Of Control)(dlg, "grppnlEternet").Enabled)
                                                    Assert.False(Find(Of Control)(dlg, "grppnlIPAdress").Enabled)
                                                    ' Entering the IP address by hand enables the
                                                    ' address boxes; 192 goes into the first field and
                                                    ' is read back as iPAddress1.
                                                    Find(Of RadioButton)(dlg, "rdoIpAdressDivInputIp").Checked = True
                                                    Find(Of NumericBox)(dlg, "numIpadress1").Value = 192
                                                    ' Switching to RS232 disables the Ethernet group,
                                                    ' but the values typed before are still stored
                                                    ' (iPAddressDiv "1", iPAddress1 "192", comSelect
                                                    ' "1").
                                                    Find(Of RadioButton)(dlg, "rdoRS232").Checked = True
                                                    Assert.False(Find(Of Control)(dlg, "grppnlEternet").Enabled)
                                                    FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                End Sub)
        ' The unit keys are listed in the same order as the expected values in both asserts.
        Dim names() As String = {"setupData1", "commentView1", "integerDigit", "dataFormat", "iPAddressDiv", "iPAddress1", "comSelect"}
        Assert.Equal({"U0.Y", "1", "1", "1", "1", "192", "1"}, names.Select(Function(n) FileValue(UNIT, n)).ToArray())
        SettingUIRun.Run("NormalData_UI", UNIT, Sub(dlg)
                                                    Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                    ' grpPlusNumber is disabled with the stored binary
                                                    ' format and stays disabled after switching to
                                                    ' ASCII.
                                                    Assert.False(Find(Of Control)(dlg, "grpPlusNumber").Enabled)
                                                    Find(Of RadioButton)(dlg, "rdoAscii").Checked = True
                                                    Assert.False(Find(Of Control)(dlg, "grpPlusNumber").Enabled)
                                                    Find(Of RadioButton)(dlg, "rdoEthernet").Checked = True
                                                    ' Cancel after format and destination were changed;
                                                    ' the second read of the same keys shows the stored
                                                    ' values are unchanged.
                                                    FZPanDATests.Click(Find(Of Control)(dlg, "btnCancel"))
                                                End Sub)
        Assert.Equal({"U0.Y", "1", "1", "1", "1", "192", "1"}, names.Select(Function(n) FileValue(UNIT, n)).ToArray())
    End Sub

    <Fact>
    Public Sub APlcLinkModuleOutputsTheNumberOfDataSet()
        UseSampleData()
        ' Setting ioIdent2 to UdpPlcLink replaces one of the sample I/O modules, and dataNum sets
        ' the expression count; Save writes both before Run starts the form.
        DataStore.SystemIni().SetValue("IoModule", "ioIdent2", "UdpPlcLink")
        DataStore.SetUnitValue(UNIT, "dataNum", "10")
        DataStore.Save()
        SettingUIRun.Run("NormalData_UI", UNIT, Sub(dlg)
                                                    ' The list holds as many expressions as dataNum
                                                    ' gives, here 10.
                                                    Assert.Equal(10, Find(Of CalculationList)(dlg, "calclist").CalculateCount)
                                                    Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 1
                                                    ' With a PLC link module the PLC link group is
                                                    ' enabled and the Ethernet group is disabled.
                                                    Assert.True(Find(Of Control)(dlg, "grpPlcLinkSetting").Enabled)
                                                    Assert.False(Find(Of Control)(dlg, "grppnlEternet").Enabled)
                                                    Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 0
                                                    ' Raising valDataNum from 10 to 12 grows the list to
                                                    ' 12 rows, so index 11, the last row, exists for the
                                                    ' next step.
                                                    Find(Of ValueSetControl)(dlg, "valDataNum").Value = 12
                                                    Dim list As CalculationList = Find(Of CalculationList)(dlg, "calclist")
                                                    Assert.Equal(12, list.CalculateCount)
                                                    list.SelectedIndex = 11
                                                    Find(Of CalculationBox)(list, "calcBox").CalculateStr = "U0.X"
                                                    FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                End Sub)
        ' Both the new count and the last row's expression are stored; row 11 maps to setupData11.
        Assert.Equal({"12", "U0.X"}, {FileValue(UNIT, "dataNum"), FileValue(UNIT, "setupData11")})
    End Sub

    <Fact>
    Public Sub CommentFlagIsKeptWhenTheListSelectionWasCleared()
        UseSampleData()
        SettingUIRun.Run("NormalData_UI", UNIT, Sub(dlg)
                                                    Dim rows As ListView = Find(Of ListView)(Find(Of CalculationList)(dlg, "calclist"), "listCalcucate")
                                                    ' Clicking below the last row clears the selection,
                                                    ' and the next assert confirms that nothing is
                                                    ' selected.
                                                    SettingUIRun.ClickBelowTheRows(rows)
                                                    Assert.Equal(0, rows.SelectedIndices.Count)
                                                    ' The toggle is made with no row selected; the
                                                    ' expected result is commentView0 = "1".
                                                    FZPanDATests.Click(Find(Of Control)(dlg, "chkShowComment"))
                                                    FZPanDATests.Click(Find(Of Control)(dlg, "btnOK"))
                                                End Sub)
        Assert.Equal("1", FileValue(UNIT, "commentView0"))
    End Sub

End Class
