Imports FZPlatform
Imports FZ_CustomControl

''' <summary>048 CharacterDictionaryUI: the character dictionary of unit 25 (CharacterDictionary_UI.exe 25).</summary>
Public Class CharacterDictionaryUITests

    ''' <summary>
    ''' Unit 25 is the character dictionary unit in the sample data.
    ''' </summary>
    Private Const UNIT As Integer = 25

    ''' <summary>
    ''' Opening with code 7 stored is expected to list 40 codes with their pattern counts and the
    ''' first code's 3 patterns with their enable states. cmbCode shows 0, and the stored code stays
    ''' 7.
    ''' </summary>
    <Fact>
    Public Sub ListsShowTheCountsAndStatesAndLoadMovesNoPattern()
        UseSampleData()
        DataStore.SetUnitValue(UNIT, "code", "7")
        DataStore.Save()
        SettingUIRun.Run("CharacterDictionary_UI", UNIT, Sub(dlg)
                                                             Dim codes As ListView = SettingUIRun.Find(Of ListView)(dlg, "listCode")
                                                             Assert.Equal(40, codes.Items.Count)
                                                             Assert.Equal("3", codes.Items(0).SubItems(1).Text)
                                                             Assert.Equal("1", codes.Items(1).SubItems(1).Text)
                                                             Dim patterns As ListView = SettingUIRun.Find(Of ListView)(dlg, "listIndex")
                                                             Assert.Equal(3, patterns.Items.Count)
                                                             Assert.True(patterns.Items(0).Checked)
                                                             Assert.False(patterns.Items(1).Checked)
                                                             Assert.Equal("0", SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbCode").Text)
                                                         End Sub)
        Assert.Equal("7", DataStore.GetUnitValue(UNIT, "code"))
    End Sub

    <Fact>
    Public Sub PatternCommandsAndPageAreKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("CharacterDictionary_UI", UNIT, Sub(dlg)
                                                             FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnDisable"))
                                                             ' btnDisable writes enable 0 to DataStore at once,
                                                             ' before OK. OK then saves it to the file.
                                                             Assert.Equal("0", DataStore.GetUnitValue(UNIT, "enable"))
                                                             ' btnR goes to the next page, enabling btnL, and OK
                                                             ' is expected to save pageNo 2.
                                                             FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnR"))
                                                             Assert.True(SettingUIRun.Find(Of Control)(dlg, "btnL").Enabled)
                                                             FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                         End Sub)
        Assert.Equal("0", FileValue(UNIT, "enable"))
        Assert.Equal("2", FileValue(UNIT, "pageNo"))
    End Sub

    ''' <summary>
    ''' Disable, delete, moving a pattern to another code, saving, deleting all and loading are
    ''' chained. Each is checked through the code counts and the check marks of the pattern list.
    ''' </summary>
    <Fact>
    Public Sub EnableDeleteMoveSaveAndLoadChangeTheDictionary()
        UseSampleData()
        SettingUIRun.Run("CharacterDictionary_UI", UNIT, Sub(dlg)
                                                             Dim codes As ListView = SettingUIRun.Find(Of ListView)(dlg, "listCode")
                                                             Dim patterns As ListView = SettingUIRun.Find(Of ListView)(dlg, "listIndex")
                                                             FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnDisable"))
                                                             Assert.False(patterns.Items(0).Checked)
                                                             ' Deleting drops code 0's count from 3 to 2. Two
                                                             ' patterns remain, the first still unchecked from
                                                             ' btnDisable.
                                                             FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnDelete"))
                                                             Assert.Equal("2", codes.Items(0).SubItems(1).Text)
                                                             Assert.Equal({False, True}, patterns.Items.Cast(Of ListViewItem)().Select(Function(i) i.Checked))
                                                             ' Choosing code 1 in cmbCode moves a pattern from
                                                             ' code 0 to code 1: the counts go from 2 and 0 to 1
                                                             ' and 2.
                                                             SettingUIRun.Find(Of ComboBoxEx)(dlg, "cmbCode").SelectedIndex = 1
                                                             Assert.Equal("1", codes.Items(0).SubItems(1).Text)
                                                             Assert.Equal("2", codes.Items(1).SubItems(1).Text)
                                                             SettingUIRun.Find(Of FileDialog)(dlg, "fldSaveFileName").FileName = "dic.cbd"
                                                             ' The message shown after saving is closed by the
                                                             ' OnDialog callback, so the click does not wait on
                                                             ' it.
                                                             Using message = SettingUIRun.OnDialog(Of MessageDialog)(Sub(m) m.Close())
                                                                 FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnSave"))
                                                             End Using
                                                             FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnDeleteAll"))
                                                             Assert.Equal(0, patterns.Items.Count)
                                                             SettingUIRun.Find(Of FileDialog)(dlg, "fldLoadFileName").FileName = "dic.cbd"
                                                             Using message = SettingUIRun.OnDialog(Of MessageDialog)(Sub(m) m.Close())
                                                                 ' Loading dic.cbd after deleting all is expected to
                                                                 ' bring back code 0's count of 1.
                                                                 FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnLoad"))
                                                             End Using
                                                             Assert.Equal("1", codes.Items(0).SubItems(1).Text)
                                                             FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                                         End Sub)
        ' patternNum has two digits per code for 40 codes, 80 characters: "01" for code 0, "02"
        ' for code 1, then 38 codes of "00" (76 zeros).
        Assert.Equal("0102" & New String("0"c, 76), FileValue(UNIT, "patternNum"))
        Assert.Equal("110", FileValue(UNIT, "patternEnable"))
    End Sub

    ''' <summary>
    ''' With valid 0 and an all-zero patternNum (no patterns in any of the 40 codes), the enable,
    ''' enable-all and delete-all buttons are expected to be disabled.
    ''' </summary>
    <Fact>
    Public Sub AllPatternOperationsNeedPatternsAndSingleOnesAValidPattern()
        UseSampleData()
        DataStore.SetUnitValue(UNIT, "valid", "0")
        DataStore.SetUnitValue(UNIT, "patternNum", New String("0"c, 80))
        DataStore.Save()
        SettingUIRun.Run("CharacterDictionary_UI", UNIT, Sub(dlg)
                                                             Assert.False(SettingUIRun.Find(Of Control)(dlg, "btnEnable").Enabled)
                                                             Assert.False(SettingUIRun.Find(Of Control)(dlg, "btnEnableAll").Enabled)
                                                             Assert.False(SettingUIRun.Find(Of Control)(dlg, "btnDeleteAll").Enabled)
                                                         End Sub)
    End Sub

End Class
