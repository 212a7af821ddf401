Imports FZ_CustomControl

''' <summary>095 FieldbusDataUI: the NormalForm of its setup (FieldbusData_UI.exe 44), generic fieldbus.</summary>
Public Class FieldbusDataUITests

    Private Const UNIT As Integer = 44

    ''' <summary>Row 1 gets an expression, a comment and its comment shown; floating point output; then button.</summary>
    Private Shared Sub EditRow1(ByVal dlg As Form, ByVal button As String)
        Dim list As CalculationList = SettingUIRun.Find(Of CalculationList)(dlg, "calclist")
        ' The calculation box and comment keyboard edit the selected row. The following assert
        ' confirms that row 1 of the list took the expression.
        list.SelectedIndex = 1
        SettingUIRun.Find(Of CalculationBox)(list, "calcBox").CalculateStr = "U0.N*2"
        SettingUIRun.Find(Of SoftKeyboard2)(list, "txtComment").TextString = "twice"
        Assert.Equal("U0.N*2", SettingUIRun.Find(Of ListView)(list, "listCalcucate").Items(1).SubItems(1).Text)
        ' This checkbox is what sets commentViewNONE1 to "1" once OK is pressed.
        FZPanDATests.Click(SettingUIRun.Find(Of CheckBox)(dlg, "chkViewCmtNONE"))
        ' Tab 3 holds the output form choice. Choosing floating point stores decOutputForm as "1",
        ' where the sample data has "0".
        SettingUIRun.Find(Of TabControl)(dlg, "tcNormal").SelectedIndex = 3
        SettingUIRun.Find(Of RadioButton)(dlg, "rdoFloatingPoint").Checked = True
        FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, button))
    End Sub

    <Fact>
    Public Sub OutputExpressionIsKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("FieldbusData_UI", UNIT, Sub(dlg) EditRow1(dlg, "btnOK"))
        Assert.Equal("U0.N*2", FileValue(UNIT, "setupData1"))
        Assert.Equal("twice", FileValue(UNIT, "comment1"))
        Assert.Equal("1", FileValue(UNIT, "commentViewNONE1"))
        Assert.Equal("1", FileValue(UNIT, "decOutputForm"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheExpressionsAsTheyWere()
        UseSampleData()
        SettingUIRun.Run("FieldbusData_UI", UNIT, Sub(dlg) EditRow1(dlg, "btnCancel"))
        ' After Cancel, row 1's expression is still empty and the output form is still the "0" of
        ' the sample data.
        Assert.Equal("", FileValue(UNIT, "setupData1"))
        Assert.Equal("0", FileValue(UNIT, "decOutputForm"))
    End Sub

    <Fact>
    Public Sub PasteCarriesTheCommentFlagOfTheCopiedRow()
        UseSampleData()
        ' Row 0 is given an expression and its comment flag, then saved so the tool loads both
        ' when it opens.
        FZPlatform.DataStore.SetUnitValue(UNIT, "setupData0", "U1.X")
        FZPlatform.DataStore.SetUnitValue(UNIT, "commentViewNONE0", "1")
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("FieldbusData_UI", UNIT, Sub(dlg)
                                                      Dim list As CalculationList = SettingUIRun.Find(Of CalculationList)(dlg, "calclist")
                                                      list.SelectedIndex = 0
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(list, "btnCopy"))
                                                      list.SelectedIndex = 3
                                                      ' Copy from row 0 and Paste into row 3 carry both
                                                      ' the expression and the comment flag into
                                                      ' setupData3 and commentViewNONE3.
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(list, "btnPaste"))
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                  End Sub)
        Assert.Equal("U1.X", FileValue(UNIT, "setupData3"))
        Assert.Equal("1", FileValue(UNIT, "commentViewNONE3"))
    End Sub

    <Fact>
    Public Sub EtherCatSizeSplitsIntoDintAndLrealListsAndOnlyTheirTabsAreOffered()
        UseSampleData()
        FZPlatform.DataStore.SystemIni().SetValue("IoModule", "ioIdent3", "EtherCAT")
        ' Low 16 bits 32 bytes: 8 DINT; high 16 bits 16 bytes: 2 LREAL.
        FZPlatform.DataStore.SystemIni().SetValue("EtherCAT", "outputDataSize0", (&H100020).ToString())
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("FieldbusData_UI", UNIT, Sub(dlg)
                                                      ' The window opens on tab 4. tsbNormal holding 2
                                                      ' controls shows that only the DINT and LREAL tabs
                                                      ' are offered.
                                                      Assert.Equal(4, SettingUIRun.Find(Of TabControl)(dlg, "tcNormal").SelectedIndex)
                                                      Assert.Equal(8, SettingUIRun.Find(Of CalculationList)(dlg, "calclistDINT").CalculateCount)
                                                      Assert.Equal(2, SettingUIRun.Find(Of CalculationList)(dlg, "calclistLREAL").CalculateCount)
                                                      Assert.Equal(2, SettingUIRun.Find(Of Control)(dlg, "tsbNormal").Controls.Count)
                                                      dlg.Close()
                                                  End Sub)
    End Sub

    <Fact>
    Public Sub EtherNetIpLastRowIsKeptAfterOk()
        UseSampleData()
        FZPlatform.DataStore.SystemIni().SetValue("IoModule", "ioIdent3", "EtherNetIP")
        ' 256 bytes, the largest size the system settings offer: 64 expressions.
        FZPlatform.DataStore.SystemIni().SetValue("EtherNetIP", "outputDataSize", "256")
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("FieldbusData_UI", UNIT, Sub(dlg)
                                                      Dim list As CalculationList = SettingUIRun.Find(Of CalculationList)(dlg, "calclistEIP")
                                                      ' Index 63 is the last of the 64 rows, so the keys
                                                      ' written are setupDataEIP63 and commentViewEIP63.
                                                      list.SelectedIndex = 63
                                                      SettingUIRun.Find(Of CalculationBox)(list, "calcBox").CalculateStr = "U0.N"
                                                      FZPanDATests.Click(SettingUIRun.Find(Of CheckBox)(dlg, "chkViewCmtEIP"))
                                                      FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                  End Sub)
        Assert.Equal("U0.N", FileValue(UNIT, "setupDataEIP63"))
        Assert.Equal("1", FileValue(UNIT, "commentViewEIP63"))
    End Sub

End Class
