Imports FZPlatform
Imports FZ_CustomControl
Imports VariableManager.Control

''' <summary>088 LoopUI: the Loop setting form in its setup dialog (Loop_UI.exe 6).</summary>
Public Class LoopUITests

    Private Const UNIT As Integer = 6

    ''' <summary>Clicks the variable button and answers the picker with variable (Nothing: Cancel).</summary>
    Private Shared Sub PickVariable(ByVal dlg As Form, ByVal variable As String)
        ' The handler is registered first so that it is ready when the picker opens during the
        ' PerformClick below.
        SettingUIRun.OnDialog(Of VariableAssignForm)(Sub(picker)
                                                         If variable Is Nothing Then
                                                             SettingUIRun.Find(Of Button)(picker, "btnCancel").PerformClick()
                                                         Else
                                                             SettingUIRun.Find(Of TextBox)(picker, "txtVariable").Text = variable
                                                             SettingUIRun.Find(Of Button)(picker, "btnOK").PerformClick()
                                                         End If
                                                     End Sub)
        SettingUIRun.Find(Of Button)(dlg, "Button_Variable").PerformClick()
    End Sub

    <Fact>
    Public Sub FormShowsItsTextsAndTheStoredLoop()
        UseSampleData()
        ' Saved before Run, so the dialog opens on these values.
        DataStore.SetUnitValue(UNIT, "expression_loopCount", "10")
        DataStore.SetUnitValue(UNIT, "AssignedVariable_CNT", "LoopCnt")
        DataStore.Save()
        SettingUIRun.Run("Loop_UI", UNIT, Sub(dlg)
                                              Assert.Equal("Loop count", SettingUIRun.Find(Of Label)(dlg, "lblLoopCount").Text)
                                              Assert.Equal("10", SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBox").CalculateStr)
                                              Assert.Equal("LoopCnt", SettingUIRun.Find(Of TextBox)(dlg, "TextBox_Variable").Text)
                                              dlg.Close()
                                          End Sub)
    End Sub

    <Fact>
    Public Sub LoopCountIsKeptAfterOk()
        UseSampleData()
        SettingUIRun.Run("Loop_UI", UNIT, Sub(dlg)
                                              ' "U2.N" is an expression, not a number. It must be
                                              ' stored unchanged as text.
                                              SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBox").CalculateStr = "U2.N"
                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                          End Sub)
        ' FileValue reads what the dialog wrote for the unit once OK was clicked.
        Assert.Equal("U2.N", FileValue(UNIT, "expression_loopCount"))
    End Sub

    <Fact>
    Public Sub PickedCounterVariableIsKeptAfterOkAndPickerCancelChangesNothing()
        UseSampleData()
        SettingUIRun.Run("Loop_UI", UNIT, Sub(dlg)
                                              PickVariable(dlg, "LoopCnt")
                                              Assert.Equal("LoopCnt", SettingUIRun.Find(Of TextBox)(dlg, "TextBox_Variable").Text)
                                              ' The second time, the picker is cancelled, so the
                                              ' earlier pick must stay in the text box.
                                              PickVariable(dlg, Nothing)
                                              Assert.Equal("LoopCnt", SettingUIRun.Find(Of TextBox)(dlg, "TextBox_Variable").Text)
                                              SettingUIRun.Find(Of Button)(dlg, "btnOK").PerformClick()
                                          End Sub)
        ' The picked variable reaches the stored data only through OK.
        Assert.Equal("LoopCnt", FileValue(UNIT, "AssignedVariable_CNT"))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheLoopAsItWas()
        UseSampleData()
        SettingUIRun.Run("Loop_UI", UNIT, Sub(dlg)
                                              SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBox").CalculateStr = "U2.N"
                                              PickVariable(dlg, "LoopCnt")
                                              SettingUIRun.Find(Of Button)(dlg, "btnCancel").PerformClick()
                                          End Sub)
        ' "1" is the loop count in the sample data. After Cancel, neither the typed expression nor
        ' the picked variable is stored, and AssignedVariable_CNT stays absent (Null).
        Assert.Equal("1", FileValue(UNIT, "expression_loopCount"))
        Assert.Null(FileValue(UNIT, "AssignedVariable_CNT"))
    End Sub

    <Fact>
    Public Sub UnitWithoutOutputParamsOpensItsDialog()
        UseSampleData()
        ' Removes the OutputParams key from the unit's section in scene 0 and saves. The dialog
        ' must still open on that unit and show the count "1".
        DataStore.SceneIni(0).Section("Unit" & UNIT.ToString()).Remove("OutputParams")
        DataStore.Save()
        SettingUIRun.Run("Loop_UI", UNIT, Sub(dlg)
                                              Assert.Equal("1", SettingUIRun.Find(Of CalculationBox)(dlg, "CalcBox").CalculateStr)
                                              dlg.Close()
                                          End Sub)
    End Sub

End Class
