Imports FZ_CustomControl

''' <summary>090 MacroCalcUI: the NormalForm of its setup (MacroCalc_UI.exe 42); the unit keeps its macro in "macroCode".</summary>
Public Class MacroCalcUITests

    ''' <summary>
    ''' Passed both to SettingUIRun.Run and to FileValue, so the dialog under test and the stored
    ''' values read back belong to the same unit.
    ''' </summary>
    Private Const UNIT As Integer = 42

    ''' <summary>Entry DT3 gets a name, is made active and gets a calculation in the code editor.</summary>
    Private Shared Sub EditEntry3(ByVal dlg As Form)
        ' Row 3 is selected before the name is typed, so the name box and the later Edit act on
        ' entry 3 and not on whichever row was selected before.
        Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstMacroCalc")
        list.Items(3).Selected = True
        SettingUIRun.Find(Of SoftKeyboard2)(dlg, "txtDisplayName").TextString = "Area"
        ' Checking the row is what makes entry 3 active; the OK test expects this back as
        ' ACTIVE&(3) = True in the stored macro.
        list.Items(3).Checked = True
        ' The editor handler is registered before btnEdit is clicked because the code editor opens
        ' during that click; leaving the Using scope removes the handler once the click has
        ' returned.
        Using SettingUIRun.OnDialog(Of FZ_MacroUISupport.FunctionInputForm)(Sub(editor)
                                                                               ' The four leading spaces belong to the expected
                                                                               ' text: the OK test looks for this exact line inside
                                                                               ' the *Calculate3 block.
                                                                               SettingUIRun.Find(Of TextBox)(editor, "txtCode").Text = "    RESULTDATA#(3) = U0.X"
                                                                               SettingUIRun.Find(Of Button)(editor, "btnOK").PerformClick()
                                                                           End Sub)
            FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnEdit"))
        End Using
        ' Sub-item 4 of the row shows the display name, so this checks that the list took the
        ' typed name before OK, Cancel or Save is pressed.
        Assert.Equal("Area", list.Items(3).SubItems(4).Text)
    End Sub

    <Fact>
    Public Sub EditedEntryReachesTheUnitMacroAfterOkAndIsReadBack()
        UseSampleData()
        SettingUIRun.Run("MacroCalc_UI", UNIT, Sub(dlg)
                                                   EditEntry3(dlg)
                                                   FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                               End Sub)
        ' FileValue reads the unit value after the dialog has closed, so the asserts judge what OK
        ' wrote and not what the form still shows.
        Dim code As String = FileValue(UNIT, "macroCode")
        Assert.Contains("DISPNAMESTRING$(3) = ""Area""", code)
        Assert.Contains("ACTIVE&(3) = True", code)
        ' The calculation is expected as the body of a block that starts at the *Calculate3 label
        ' and ends with Return.
        Assert.Contains("*Calculate3\r\n    RESULTDATA#(3) = U0.X\r\nReturn", code)
        ' A second run on the same unit shows that the stored macro is read back into the list:
        ' the name in sub-item 4 and the check mark come from macroCode.
        SettingUIRun.Run("MacroCalc_UI", UNIT, Sub(dlg)
                                                   Dim list As ListView = SettingUIRun.Find(Of ListView)(dlg, "lstMacroCalc")
                                                   Assert.Equal("Area", list.Items(3).SubItems(4).Text)
                                                   Assert.True(list.Items(3).Checked)
                                                   ' The handler presses neither OK nor Cancel, so the
                                                   ' dialog is closed by hand and this run writes
                                                   ' nothing.
                                                   dlg.Close()
                                               End Sub)
    End Sub

    <Fact>
    Public Sub CancelLeavesTheMacroAsItWas()
        UseSampleData()
        SettingUIRun.Run("MacroCalc_UI", UNIT, Sub(dlg)
                                                   EditEntry3(dlg)
                                                   ' The edits are the same as in the OK test; an empty
                                                   ' macroCode afterwards shows that Cancel wrote none
                                                   ' of them.
                                                   FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnCancel"))
                                               End Sub)
        Assert.Equal("", FileValue(UNIT, "macroCode"))
    End Sub

    <Fact>
    Public Sub WithoutEditRightsSwitchingAnEntryOnDoesNotReachTheMacro()
        UseSampleData()
        ' Setting editableData to "MacroSet2" is the condition this test uses to take edit rights
        ' away; Save writes it so that the dialog started by Run reads it.
        FZPlatform.DataStore.SetUnitValue(UNIT, "editableData", "MacroSet2")
        FZPlatform.DataStore.Save()
        SettingUIRun.Run("MacroCalc_UI", UNIT, Sub(dlg)
                                                   ' Mono's ListView shows the check although the form refuses it (NewValue).
                                                   SettingUIRun.Find(Of ListView)(dlg, "lstMacroCalc").Items(0).Checked = True
                                                   FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnOK"))
                                               End Sub)
        ' Entry 0 stays off in the stored macro although its check box was set, so the refusal is
        ' judged by what OK writes and not by what the list displays.
        Assert.Contains("ACTIVE&(0) = False", FileValue(UNIT, "macroCode"))
    End Sub

    <Fact>
    Public Sub MacroIsSavedToTheUsbFolderPicked()
        ' UseSampleData returns the sample data folder; the USB folder is created inside it so
        ' that it exists before the file explorer picks it.
        Dim usb As String = Path.Combine(UseSampleData(), "USBDisk")
        Directory.CreateDirectory(usb)
        SettingUIRun.Run("MacroCalc_UI", UNIT, Sub(dlg)
                                                   EditEntry3(dlg)
                                                   ' The explorer handler answers the dialog that
                                                   ' btnSave opens, and it sets the folder and file
                                                   ' name in place of a user.
                                                   Using SettingUIRun.OnDialog(Of FileExplorer)(Sub(explorer)
                                                                                                   explorer.SelectedFolder = usb
                                                                                                   explorer.SelectedFile = "calc.mcr"
                                                                                                   SettingUIRun.Find(Of Button)(explorer, "btnOK").PerformClick()
                                                                                               End Sub)
                                                       FZPanDATests.Click(SettingUIRun.Find(Of Control)(dlg, "btnSave"))
                                                   End Using
                                                   ' The main dialog is closed without OK, so the only
                                                   ' write is the file produced by Save.
                                                   dlg.Close()
                                               End Sub)
        Dim saved As String = System.IO.File.ReadAllText(Path.Combine(usb, "calc.mcr"))
        ' The vbCrLf after the name line shows that the saved file uses CR LF line ends.
        Assert.Contains("DISPNAMESTRING$(3) = ""Area""" & vbCrLf, saved)
        ' Saving to a folder leaves the unit's own macroCode empty: the file and the unit value
        ' are written separately.
        Assert.Equal("", FileValue(UNIT, "macroCode"))
    End Sub

End Class
