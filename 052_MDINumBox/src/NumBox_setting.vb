' Edits the settings of a numeric box. It turns the chosen data source, judge limits, decimal
' digits, edit callback, control ID and Z-order into a serialized string, and turns that string
' back into control values. SaveSettingData fills a NumBox.DataDef from the controls and stores it
' in SettingData through NumBox.ObjToString. LoadSettingData reverses this through
' NumBox.StringToObj. The data type combo decides which identifier inputs are shown and which are
' read on save. Soft-keyboard change handlers check typed text with regular expressions and clear
' a bad entry after showing a localized message that SetMessageText loaded.
Imports System.Text.RegularExpressions

Public Class NumBox_setting

    Protected Overrides Function SaveSettingData() As Boolean
        Dim Data As New NumBox.DataDef
        ' The index follows the item order added in SetMessageText: 0 unit, 1 scene, 2 global, 3
        ' system data, 4 system variable. Types 1 and 4 take the identifier from a variable picker
        ' instead of skIdent, and type 3 takes DataIdent0 from the combo text. With no selection
        ' (-1) no case matches, and both identifiers keep their DataDef defaults.
        Data.DataType = Me.cbMacroType.SelectedIndex
        Select Case Data.DataType
            Case 0
                Data.DataIdent0 = skUnitIdent.TextString
                Data.DataIdent = skIdent.TextString
            Case 1
                Data.DataIdent0 = skUnitIdent.TextString
                Data.DataIdent = varScene.Variable
            Case 2
                Data.DataIdent0 = skUnitIdent.TextString
                Data.DataIdent = skIdent.TextString
            Case 3
                Data.DataIdent0 = cbSystemDataIdent0.Text
                Data.DataIdent = skIdent.TextString
            Case 4
                Data.DataIdent0 = skUnitIdent.TextString
                Data.DataIdent = varSystem.Variable
        End Select
        ' The limits are kept as the typed text; only skNumeric_ValueChanged screens them.
        Data.MaxValue = skDataJudgeMax.TextString
        Data.MinValue = skDataJudgeMin.TextString
        Data.numDigits = CInt(nbDigits.Value)
        Data.EditFunc = skEditCallback.TextString
        Data.controlID = CInt(Me.nbControlID.Value)
        Data.stateZOrder = Me.VarZOrder.Variable
        ' A serialization failure is reported as False instead of being thrown, and SettingData is
        ' not assigned.
        Try
            SettingData = NumBox.ObjToString(Data)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function


    Protected Overrides Sub LoadSettingData()
        Dim Data As NumBox.DataDef
        Data = NumBox.StringToObj(SettingData)

        ' Changing the index raises cbMacroType_SelectedIndexChanged, which shows the inputs that
        ' belong to the loaded type.
        cbMacroType.SelectedIndex = Data.DataType
        ' The list is rebuilt on each load, so the IndexOf lookup below always searches these two
        ' fixed entries.
        Me.cbSystemDataIdent0.Items.Clear()
        Me.cbSystemDataIdent0.Items.Add("PanDA")
        Me.cbSystemDataIdent0.Items.Add("Macro_IO")
        If Me.cbMacroType.SelectedIndex = 3 Then
            Me.skUnitIdent.TextString = ""
            If String.IsNullOrEmpty(Data.DataIdent0) Then
                cbSystemDataIdent0.SelectedIndex = 0
            Else
                Dim index As Integer = Me.cbSystemDataIdent0.Items.IndexOf(Data.DataIdent0)
                ' An unknown stored name falls back to the first entry. For example, a saved
                ' "Macro_IO" selects index 1, while any name not in the list selects 0.
                Me.cbSystemDataIdent0.SelectedIndex = If(index < 0, 0, index)
            End If
        ElseIf Me.cbMacroType.SelectedIndex = 1 Then
            ' For the variable types the identifier also goes to skIdent below, because the
            ' assignment after this If runs for every type.
            Me.varScene.Variable = Data.DataIdent
        ElseIf Me.cbMacroType.SelectedIndex = 4 Then
            Me.varSystem.Variable = Data.DataIdent
        Else
            ' Types 0 and 2, and any other index, restore the unit name and reset the system combo
            ' to its first entry.
            skUnitIdent.TextString = Data.DataIdent0
            cbSystemDataIdent0.SelectedIndex = 0
        End If
        skIdent.TextString = Data.DataIdent

        skDataJudgeMax.TextString = Data.MaxValue
        skDataJudgeMin.TextString = Data.MinValue

        nbDigits.Value = Data.numDigits

        skEditCallback.TextString = Data.EditFunc

        nbControlID.Value = Data.controlID
        VarZOrder.Variable = Data.stateZOrder
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        ' The window title is the class name, set after the base class has applied its texts.
        Me.Text = Me.GetType.Name
        ' The message file is disposed when the Using block ends, after every text has been read.
        Using msg As New MsgFile("MDI_NumBox")

            Me.grpDataSet.TitleText = msg.GetText("DataSet")
            Me.lblMacroType.Text = msg.GetText("DataType")
            Me.cbMacroType.Items.Clear()
            Me.cbMacroType.Items.Add(msg.GetText("UnitData"))
            Me.cbMacroType.Items.Add(msg.GetText("SceneData"))
            Me.cbMacroType.Items.Add(msg.GetText("GlobalData"))
            Me.cbMacroType.Items.Add(msg.GetText("SystemData"))
            Me.cbMacroType.Items.Add(msg.GetText("SystemVar"))
            Me.lblVariable.Text = msg.GetText("VarName")
            Me.lblUnitName.Text = msg.GetText("UnitName")
            Me.lblSystemIdent0.Text = msg.GetText("SystemDataIdent0")
            Me.lblDataIdent.Text = msg.GetText("DataIdent")
            Me.lblJudgeMax.Text = msg.GetText("JudgeMax")
            Me.lblJudgeMin.Text = msg.GetText("JudgeMin")
            Me.lblDecimalDigits.Text = msg.GetText("DecimalDigits")

            Me.grpOperationSet.TitleText = msg.GetText("Operation")
            Me.lblEditCallback.Text = msg.GetText("EditCallback")

            Me.grpControl.TitleText = msg.GetText("Control")
            Me.lblOptionEvent.Text = msg.GetText("OptionEvent")
            Me.tbOptionEventList.Text = msg.GetText("OptionEventGuide")
            Me.lbOptionEventParam.Text = msg.GetText("OptionEventParam")
            Try
                Me.lvOptionEventParamList.Items.Clear()
                Dim OpEventParamList() As String
                Dim EventParam As String = msg.GetText("OptionEventParamGuide")
                ' The guide text holds semicolon-separated name;description pairs, and each pair
                ' becomes one list row. With an odd count, Cou + 1 runs past the array, and the
                ' empty Catch keeps the rows already added. For example, "a;b;c" yields the row
                ' a/b and then stops at c.
                OpEventParamList = EventParam.Split(";"c)
                Dim Cou As Integer
                For Cou = 0 To OpEventParamList.Count - 1 Step 2
                    Dim Item As ListViewItem
                    Item = Me.lvOptionEventParamList.Items.Add(OpEventParamList(Cou))
                    Item.SubItems.Add(OpEventParamList(Cou + 1))
                Next
            Catch ex As Exception
            End Try
            Me.lblControlID.Text = msg.GetText("ControlId")

            Me.grpState.TitleText = msg.GetText("State")
            Me.lblZOrder.Text = msg.GetText("StateZOrder")

            ' Both messages are cached for the validation handlers, which show them when input is
            ' rejected.
            InputHalfCharError = msg.GetText("InputHalfCharError")
            InputFuncNameError = msg.GetText("InputFuncNameError")
        End Using
    End Sub

    '変数の画面表示制御
    Private Sub cbMacroType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMacroType.SelectedIndexChanged
        ' Every identifier input is hidden first, and each case then shows only what its type
        ' needs. lblVariable is not reset here, so with no selection it keeps its previous
        ' visibility.
        Me.lblUnitName.Visible = False
        Me.skUnitIdent.Visible = False
        Me.lblSystemIdent0.Visible = False
        Me.cbSystemDataIdent0.Visible = False
        Me.lblDataIdent.Visible = True
        Me.varScene.Visible = False
        Me.varSystem.Visible = False

        Select Case cbMacroType.SelectedIndex
            Case 0
                Me.lblDataIdent.Visible = True
                Me.lblVariable.Visible = False
                Me.lblUnitName.Visible = True
                Me.skUnitIdent.Visible = True
            Case 1
                Me.lblDataIdent.Visible = False
                Me.lblVariable.Visible = True
                Me.varScene.Visible = True
            Case 2
                Me.lblDataIdent.Visible = True
                Me.lblVariable.Visible = False
            Case 3
                Me.lblDataIdent.Visible = True
                Me.lblVariable.Visible = False
                Me.lblSystemIdent0.Visible = True
                Me.cbSystemDataIdent0.Visible = True
            Case 4
                Me.lblDataIdent.Visible = False
                Me.lblVariable.Visible = True
                Me.varSystem.Visible = True
        End Select
    End Sub

    Private Sub skValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        skIdent.ValueChanged, _
        skUnitIdent.ValueChanged
        Dim sk As FZ_CustomControl.SoftKeyboard = CType(sender, FZ_CustomControl.SoftKeyboard)
        ' Empty text passes; any other text must consist only of ASCII letters, digits and the
        ' characters _ & # $ @.
        If ChkHalfCharOnly(sk.TextString) = False Then
            FZ_CustomControl.MessageDialog.Show(Me.InputHalfCharError)
            sk.TextString = ""
        End If

    End Sub
    Private Sub skNumeric_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        skDataJudgeMin.ValueChanged, _
        skDataJudgeMax.ValueChanged
        Dim sk As FZ_CustomControl.SoftKeyboard = CType(sender, FZ_CustomControl.SoftKeyboard)
        ' Numeric text is accepted at once, so "-1.5" passes even though '-' and '.' fail the
        ' character check. Non-numeric text then falls back to that check, so "abc" is also
        ' accepted.
        If String.IsNullOrEmpty(sk.TextString) = False AndAlso IsNumeric(sk.TextString) = True Then
            Exit Sub
        End If

        If ChkHalfCharOnly(sk.TextString) = False Then
            FZ_CustomControl.MessageDialog.Show(Me.InputHalfCharError)
            sk.TextString = ""
        End If

    End Sub
    Private Sub skFunc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        skEditCallback.ValueChanged
        Dim sk As FZ_CustomControl.SoftKeyboard = CType(sender, FZ_CustomControl.SoftKeyboard)
        ' An invalid callback name is cleared, which raises ValueChanged again with empty text,
        ' and empty text passes.
        If ChkFuncName(sk.TextString) = False Then
            FZ_CustomControl.MessageDialog.Show(Me.InputFuncNameError)
            sk.TextString = ""
        End If

    End Sub
    Private Function ChkHalfCharOnly(ByVal str As String) As Boolean
        ' The result is returned by assigning the function name, and it stays False unless one of
        ' the checks below succeeds.
        ChkHalfCharOnly = False
        If String.IsNullOrEmpty(str) = True Then
            ChkHalfCharOnly = True
            Exit Function
        End If
        If Regex.IsMatch(str, "^[0-9a-zA-Z_&#$@]+$") = True Then
            ChkHalfCharOnly = True
            Exit Function
        End If
    End Function
    Private Function ChkFuncName(ByVal str As String) As Boolean
        ChkFuncName = False
        If String.IsNullOrEmpty(str) = True Then
            ChkFuncName = True
            Exit Function
        End If
        ' A name must start with '*', then a letter, then at least one letter, digit or
        ' underscore. So "*f1" passes, while "*f" fails because the final + needs one more
        ' character.
        If Regex.IsMatch(str, "^\*[a-zA-Z][0-9a-zA-Z_]+$") = True Then
            ChkFuncName = True
            Exit Function
        End If
    End Function
    Private InputHalfCharError As String = ""
    Private InputFuncNameError As String = ""
    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.varScene.Context = New VariableManager.SceneVariableAPI
        ' Each picker gets its own variable API context: scene variables serve type 1 and system
        ' variables serve type 4.
        Me.varSystem.Context = New VariableManager.SystemVariableAPI

    End Sub


End Class
