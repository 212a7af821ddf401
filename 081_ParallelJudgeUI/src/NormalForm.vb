''' <summary>
''' A dialog for a judgement processing item that edits settings held in the keyed numeric store
''' UnitDataN, reading them at load and writing them back as controls change. On load, InitControl
''' labels the controls and wires handlers onto the ListView and the copy, paste and clear buttons
''' inside calclist, and MakePolarityList fills the polarity combo from stored values. Selecting a
''' row makes IndexChanged record currentIndex, show that row's stored result and sync the comment
''' checkbox. The isIndexChanged flag stops that sync from writing back. Per-row keys append the row
''' number, so row 3 reads "resultNowData3" and "commentView3".
''' </summary>
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Const HELPFILE As String = "reo_judge.html"
    Const MAXCALCITEM As Integer = 15
    Const EXPRESSION_MAX_COMMENT As Integer = 1000
    Const EXPRESSION_MAX_STRNUM As Integer = 256

    Private currentIndex As Integer = 0
    Private isIndexChanged As Boolean = False
    Private copyNo As Integer
    Private pastNo As Integer
    Private lstView As ListView
    ''' <summary>
    ''' InitControl must run first so that lstView is captured and its handlers attached before
    ''' anything reacts to a row selection.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControl()
        MakePolarityList()
        tsbNormal.TabControl = tcNormal

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves the shared OK and Cancel buttons onto the newly selected tab page, because a control
    ''' can have only one parent. An index of -1 leaves them where they are.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim tno As Integer = tcNormal.SelectedIndex
        If tno >= 0 Then
            tcNormal.TabPages.Item(tno).Controls.Add(btnOK)
            tcNormal.TabPages.Item(tno).Controls.Add(btnCancel)
        End If
    End Sub

    Private Sub InitControl()
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        grpCalculate.TitleText = GetText("OutPutData")
        rdoDo.Text = GetText("Do")
        rdoUndo.Text = GetText("DoNot")
        grpTotalJudge.TitleText = GetText("Reflect")
        tabMenu1.Text = GetText("Setting")
        tabMenu2.Text = GetText("OutPutParam")
        outdataset.TitleText = GetText("OutputSet")
        outputpolarity.Text = GetText("OutputPolarity")
        rdosys.Text = GetText("SystemSet")
        rdounit.Text = GetText("UnitSet")
        calclist.MaxLengthCalculate = EXPRESSION_MAX_STRNUM
        calclist.MaxLengthComment = EXPRESSION_MAX_COMMENT
        calclist.CommentEnabled = True
        calclist.JudgeEnabled = True

        lblTitleCulcResult.Text = GetText("lblTitleCulcResult")

        ' Inner controls of calclist are found by their Name, so a renamed control gets no
        ' handler, and unmatched names are ignored.
        For Each ctrl As Control In calclist.Controls
            Select Case ctrl.Name
                Case "listCalcucate"
                    lstView = CType(ctrl, ListView)
                    AddHandler lstView.SelectedIndexChanged, AddressOf IndexChanged
                Case "btnCopy"
                    Dim btnCopy As FZ_CustomControl.ImageButton = CType(ctrl, FZ_CustomControl.ImageButton)
                    AddHandler btnCopy.Click, AddressOf Copy
                Case "btnPaste"
                    Dim btnPaste As FZ_CustomControl.ImageButton = CType(ctrl, FZ_CustomControl.ImageButton)
                    AddHandler btnPaste.Click, AddressOf Paste
                Case "btnClear"
                    Dim btnClear As FZ_CustomControl.ImageButton = CType(ctrl, FZ_CustomControl.ImageButton)
                    AddHandler btnClear.Click, AddressOf Delete
                Case Else

            End Select
        Next

        ' Syncs the label and checkbox with the list's starting selection. With no row selected,
        ' it just returns.
        Call IndexChanged(Nothing, Nothing)
        cmbPolarity.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    ''' <summary>
    ''' 極性のコンボボックスにアイテムを追加するメソッドです.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MakePolarityList()
        ' A stored outputPolarity of 0 selects the first entry and 1 selects the second. Any other
        ' value leaves the combo with no selection.
        cmbPolarity.Items.Clear()
        cmbPolarity.Items.Add(GetText("NG_ON"))
        cmbPolarity.Items.Add(GetText("OK_ON"))
        If UnitDataN("outputPolarity") = 0.0 Then
            cmbPolarity.SelectedIndex = 0
        ElseIf UnitDataN("outputPolarity") = 1.0 Then
            cmbPolarity.SelectedIndex = 1
        Else
        End If

        ' In the same way, 0 disables the combo and 1 enables it, while other values leave Enabled
        ' as the designer set it.
        If UnitDataN("outputPolaritySetting") = 0.0 Then
            cmbPolarity.Enabled = False
        ElseIf UnitDataN("outputPolaritySetting") = 1.0 Then
            cmbPolarity.Enabled = True
        Else

        End If

    End Sub

    ''' <summary>
    ''' Stores 1.0 or 0.0 under commentView plus currentIndex, for example commentView2. It is
    ''' skipped while IndexChanged sets the box, so loading a row does not rewrite its own value.
    ''' </summary>
    Private Sub chkShowComment_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowComment.CheckStateChanged
        If isIndexChanged = True Then
            Exit Sub
        End If

        If chkShowComment.Checked = True Then
            UnitDataN("commentView" & currentIndex.ToString) = 1.0
        Else
            UnitDataN("commentView" & currentIndex.ToString) = 0.0
        End If
    End Sub

    Private Sub IndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The flag stays True for the whole method so the checkbox handler ignores the Checked
        ' changes below, and each exit path resets it.
        isIndexChanged = True

        ' Deselecting a row also raises this event with nothing selected. In that case the
        ' previous currentIndex and display are kept.
        If lstView.SelectedIndices.Count = 0 Then
            isIndexChanged = False
            Exit Sub
        End If

        currentIndex = calclist.SelectedIndex

        Dim resultNum As Double = UnitDataN("resultNowData" & currentIndex.ToString)
        ' F4 gives four decimals, so a stored 2.5 displays as 2.5000.
        lblCulcResult.Text = resultNum.ToString("F4")

        If UnitDataN("commentView" & currentIndex.ToString) = 1.0 Then
            chkShowComment.Checked = True
        Else
            chkShowComment.Checked = False
        End If

        isIndexChanged = False
    End Sub

    Private Sub Copy(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Only the source row number is kept, and Paste later reads that row's commentView value.
        copyNo = calclist.SelectedIndex

    End Sub
    Private Sub Paste(ByVal sender As Object, ByVal e As System.EventArgs)
        pastNo = calclist.SelectedIndex

        ' When this changes the checkbox state, the checkbox handler stores the copied value under
        ' currentIndex, the row last selected.
        If UnitDataN("commentView" & copyNo.ToString) = 1.0 Then
            chkShowComment.Checked = True
        Else
            chkShowComment.Checked = False
        End If
    End Sub
    Private Sub Delete(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim index As Integer = calclist.SelectedIndex
        ' If the box was checked, this makes the checkbox handler store 0.0 under commentView for
        ' currentIndex.
        chkShowComment.Checked = False
    End Sub

    Private Sub cmbPolarity_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPolarity.SelectedIndexChanged
        ' Only indexes 0 and 1 are written back, so -1 leaves the stored outputPolarity unchanged.
        If (cmbPolarity.SelectedIndex = 0) Then
            UnitDataN("outputPolarity") = 0.0
        ElseIf (cmbPolarity.SelectedIndex = 1) Then
            UnitDataN("outputPolarity") = 1.0
        Else

        End If
    End Sub

    Private Sub rdosys_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdosys.CheckedChanged
        cmbPolarity.Enabled = False
    End Sub

    Private Sub rdounit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdounit.CheckedChanged
        cmbPolarity.Enabled = True
    End Sub

    ''' <summary>
    ''' The result shown is for currentIndex, the row last selected, which is not re-read from
    ''' calclist here.
    ''' </summary>
    Private Sub calclist_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles calclist.ValueChanged

        Dim resultNum As Double = UnitDataN("resultNowData" & currentIndex.ToString)
        lblCulcResult.Text = resultNum.ToString("F4")

    End Sub

End Class
