' A settings dialog for a data-logging unit. On load it reads the output file name and integer
' digit count from unit data, and it writes them back only when OK passes validation. InitControl
' fills the combo boxes and localized captions, then hooks the calculation list's inner ListView
' and its copy, paste and clear buttons to handlers in this form. Those handlers share
' currentIndex and isIndexChanged. Each expression's result and commentView flag are read or
' written under keys suffixed with that index.
Imports FZ_CustomControl
Imports System.IO

Public Class NormalForm

#Region "Const"
    Private Const HELPFILE As String = "msp_log.html"
    Private Const MAXCALCITEM As Integer = 7
    Private Const EXPRESSION_MAX_COMMENT As Integer = 1000
    Private Const EXPRESSION_MAX_STRNUM As Integer = 256
    Private Const MAX_INTEGER_DIGIT As Integer = 10
    Private Const MAX_DECIMAL_DIGIT As Integer = 4
#End Region

#Region "Private Members"
    ''' <summary>
    ''' Checked by IsValidFileNameOrPath after the platform's invalid path characters.
    ''' </summary>
    Private ErrChar() As Char = {"*"c, "/"c, ":"c, "\"c, "?"c}   '使用できない文字

    ''' <summary>
    ''' Index of the expression last selected in calclist; for example, index 2 reads the keys
    ''' "resultNowData2" and "commentView2".
    ''' </summary>
    Private currentIndex As Integer = 0
    ''' <summary>
    ''' Set while IndexChanged pushes a stored flag into chkShowComment, so that the checkbox
    ''' handler skips writing it back.
    ''' </summary>
    Private isIndexChanged As Boolean = False
    ''' <summary>
    ''' Recorded by Copy and read by Paste to pick whose commentView flag to show.
    ''' </summary>
    Private copyNo As Integer
    Private pastNo As Integer
    ''' <summary>
    ''' The calclist child named "listCalcucate", found in InitControl; IndexChanged reads its
    ''' selection.
    ''' </summary>
    Private lstView As ListView
#End Region

#Region "Load"
    ''' <summary>
    ''' InitControl must run first, because DataLoad sets SelectedIndex on cmbInteger, which needs
    ''' its items in place.
    ''' </summary>
    Private Sub NormalForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        InitControl()
        DataLoad()
        tsbNormal.TabControl = tcNormal
    End Sub

#End Region

#Region "Save"
    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click
        'パラメータチェック
        If Not InputCheck() Then
            Exit Sub
        End If

        'データセーブ
        DataSave()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "ControlEvent"
    ''' <summary>
    ''' A control has only one parent, so Controls.Add moves OK and Cancel onto the newly selected
    ''' page. SelectedIndex is -1 when no page is selected.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim curIndex As Integer

        curIndex = tcNormal.SelectedIndex
        If (curIndex >= 0) Then
            tcNormal.TabPages(curIndex).Controls.Add(btnOK)
            tcNormal.TabPages(curIndex).Controls.Add(btnCancel)
        End If
        ' Page index 1 re-syncs the folder and prefix boxes with chkDestinationSetting.
        If (curIndex = 1) Then
            ChangeEnabledImgFileDialog()
        End If
    End Sub
#End Region

#Region "Private Methods"
    Private Sub InitControl()
        ' Comments are capped at 1000 characters; expressions and the file name at 256.
        calclist.MaxLengthComment = EXPRESSION_MAX_COMMENT
        calclist.MaxLengthCalculate = EXPRESSION_MAX_STRNUM
        With txtOutPutData
            .MaxLength = EXPRESSION_MAX_STRNUM
        End With
        '整数部のコンボボックス要素追加
        With cmbInteger
            .Items.Clear()

            .BeginUpdate()
            ' Items "1" to "10", so SelectedIndex equals digits minus 1, which DataLoad and
            ' DataSave rely on.
            For i As Integer = 1 To MAX_INTEGER_DIGIT
                .Items.Add(CStr(i))
            Next
            .EndUpdate()
        End With
        '小数部のコンボボックス要素追加
        With cmbSmallNumber
            .Items.Clear()

            .BeginUpdate()
            ' Items "0" to "4", so here the index equals the digit count.
            For i As Integer = 0 To MAX_DECIMAL_DIGIT
                .Items.Add(CStr(i))
            Next
            .EndUpdate()
        End With
        'フィールド区切りのコンボボックス要素追加
        With cmbField
            .Items.Clear()
            .BeginUpdate()
            .Items.Add(GetText("Nothing"))
            .Items.Add(GetText("Comma"))
            .Items.Add(GetText("Tab"))
            .Items.Add(GetText("Space"))
            .Items.Add(GetText("CRLF"))
            .EndUpdate()

            ' Set after the items are added so the default matches a listed entry.
            .Text = GetText("Comma")
        End With
        'レコード区切りのコンボボックス要素追加
        With cmbRecord
            .Items.Clear()
            .BeginUpdate()
            .Items.Add(GetText("Nothing"))
            .Items.Add(GetText("Comma"))
            .Items.Add(GetText("Tab"))
            .Items.Add(GetText("Space"))
            .Items.Add(GetText("CRLF"))
            .EndUpdate()

            .Text = GetText("CRLF")
        End With

        calclist.CommentEnabled = True
        calclist.JudgeEnabled = False

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        tabMenu1.Text = GetText("Setting")
        tabMenu2.Text = GetText("OutputFormat")
        grpCalculate.TitleText = GetText("ExpressSet")
        grpOutPutFormat.TitleText = GetText("OutputSet")
        lblDigit1.Text = GetText("Digits")
        lblDigit2.Text = GetText("Digits")
        lbl0Sup.Text = GetText("0suppress")
        lblRecord.Text = GetText("RecordSep")
        lblField.Text = GetText("FieldSep")
        lblNegativeNumber.Text = GetText("Minus")
        lblSmallNumber.Text = GetText("DecimalDigits")
        lblInteger.Text = GetText("IntDigits")
        lblMeasurementId.Text = GetText("MeasureId")
        lblOutputData.Text = GetText("FileName")
        rdoMessureIdOn.Text = GetText("EXIST")
        rdoMessureIdOff.Text = GetText("NONE")
        rdo0SupOn.Text = GetText("EXIST")
        rdo0SupOff.Text = GetText("NONE")
        txtOutPutData.Caption = GetText("FileName")
        skbSubFolderName.Caption = GetText("FolderName")
        skbDataPrefix.Caption = GetText("Prefix")
        txtOutPutData.ForFileName = True

        lblTitleCulcResult.Text = GetText("lblTitleCulcResult")
        'イベントを設定する
        For Each ctrl As Control In calclist.Controls
            Select Case ctrl.Name
                Case "listCalcucate"
                    lstView = CType(ctrl, ListView)
                    AddHandler lstView.SelectedIndexChanged, AddressOf IndexChanged
                Case "btnCopy"
                    AddHandler CType(ctrl, ImageButton).Click, AddressOf Copy
                Case "btnPaste"
                    AddHandler CType(ctrl, ImageButton).Click, AddressOf Paste
                Case "btnClear"
                    AddHandler CType(ctrl, ImageButton).Click, AddressOf Delete
            End Select
        Next
        ' Syncs the result label and checkbox for any preselected row; with no selection it
        ' returns at once.
        IndexChanged(Nothing, Nothing)

        ' DropDownList blocks typed text, so only listed values can be chosen.
        Me.cmbInteger.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbSmallNumber.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbField.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbRecord.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Private Sub DataLoad()
        Dim intData As Integer
        '出力ファイル名
        txtOutPutData.TextString = get_UnitDataS("fileName")
        '整数部
        intData = CInt(get_UnitDataN("integerDigit"))
        ' Clamps the stored count: 4 selects index 3, 12 selects index 9 ("10"), and 0 or negative
        ' selects index 0 ("1").
        If (intData >= 1) And (intData <= MAX_INTEGER_DIGIT) Then
            cmbInteger.SelectedIndex = (intData - 1)
        ElseIf (intData > MAX_INTEGER_DIGIT) Then
            cmbInteger.SelectedIndex = 9
        Else
            cmbInteger.SelectedIndex = 0
        End If

    End Sub

    Private Sub DataSave()
        set_UnitDataS("fileName", txtOutPutData.TextString)
        ' Inverse of the DataLoad mapping: index 3 saves 4.
        set_UnitDataN("integerDigit", cmbInteger.SelectedIndex + 1)
    End Sub

    ''' <summary>
    ''' Only an empty file name is rejected here, with a message box.
    ''' </summary>
    Public Function InputCheck() As Boolean
        '出力ファイル名チェック
        If (txtOutPutData.TextString = "") Then
            MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Return False
        End If
        Return True
    End Function


    ''' <summary>
    ''' InStr gives a 1-based position, or 0 when absent, so any hit returns False; for example,
    ''' "log?.csv" fails on '?'.
    ''' </summary>
    Public Function IsValidFileNameOrPath(ByVal name As String) As Boolean
        If name Is Nothing Then
            Return False
        End If
        Dim c As Char
        For Each c In System.IO.Path.GetInvalidPathChars
            If InStr(name, c) > 0 Then
                Return False
            End If
        Next

        Dim d As Char
        For Each d In ErrChar
            If InStr(name, d) > 0 Then
                Return False
            End If
        Next
        '問題なし
        Return True
    End Function

    Private Sub chkDestinationSetting_CheckStateChanged(sender As Object, e As EventArgs) Handles chkDestinationSetting.CheckStateChanged
        ChangeEnabledImgFileDialog()
    End Sub

    Private Sub ChangeEnabledImgFileDialog()
        If chkDestinationSetting.Checked Then
            skbSubFolderName.Enabled = True
            skbDataPrefix.Enabled = True
        Else
            skbSubFolderName.Enabled = False
            skbDataPrefix.Enabled = False
        End If
    End Sub

    Private Sub chkShowComment_CheckStateChanged(sender As Object, e As EventArgs) Handles chkShowComment.CheckStateChanged

        ' Skips writes caused by IndexChanged loading the stored state.
        If isIndexChanged Then
            Exit Sub
        End If

        If chkShowComment.Checked Then
            ' Stored as 1 or 0 under the key for the current expression.
            set_UnitDataN("commentView" + currentIndex.ToString(), 1)
        Else
            set_UnitDataN("commentView" + currentIndex.ToString(), 0)
        End If
    End Sub


    ''' <summary>
    ''' Reloads the selected expression's result and commentView flag, and keeps currentIndex in
    ''' step with calclist.
    ''' </summary>
    Private Sub IndexChanged(sender As Object, e As EventArgs)
        isIndexChanged = True
        If lstView.SelectedIndices.Count = 0 Then
            Exit Sub
        End If

        currentIndex = calclist.SelectedIndex
        Dim result As Double

        result = get_UnitDataN("resultNowData" + currentIndex.ToString())
        ' "F4" gives four decimals, so 3.14159 shows as "3.1416".
        lblCulcResult.Text = result.ToString("F4")

        If get_UnitDataN("commentView" + currentIndex.ToString()) = 1 Then
            chkShowComment.Checked = True
        Else
            chkShowComment.Checked = False
        End If

        isIndexChanged = False
    End Sub

    Private Sub Copy(sender As Object, e As EventArgs)
        ' Only the index is recorded; the flag is read at paste time.
        copyNo = calclist.SelectedIndex

    End Sub

    Private Sub Paste(sender As [Object], e As EventArgs)
        pastNo = calclist.SelectedIndex

        ' Shows the copied expression's flag. When the checked state actually changes, the
        ' checkbox handler stores it under currentIndex.
        If get_UnitDataN("commentView" + copyNo.ToString()) = 1 Then
            chkShowComment.Checked = True
        Else
            chkShowComment.Checked = False

        End If

    End Sub

    Private Sub Delete(sender As [Object], e As EventArgs)
        Dim index As Integer
        index = calclist.SelectedIndex
        ' If the box was checked, the change event writes 0 for currentIndex.
        chkShowComment.Checked = False
    End Sub


    ''' <summary>
    ''' Refreshes the result label from currentIndex rather than rereading the list selection.
    ''' </summary>
    Private Sub calclist_ValueChanged(sender As Object, e As EventArgs) Handles calclist.ValueChanged
        Dim result As Double

        result = get_UnitDataN("resultNowData" + currentIndex.ToString())
        lblCulcResult.Text = result.ToString("F4")
    End Sub
#End Region

End Class
