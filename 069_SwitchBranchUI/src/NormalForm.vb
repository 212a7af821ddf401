' Edits a conditional branch unit: an expression, 32 case rows each with a value, a target unit, a
' comment and an enabled check, a default target used when no case fits, and an OK/NG judgment
' default. On load, InitControl builds the list columns and the target combos, then DataLoad fills
' the 32 rows and the editors from the unit's stored data. Selecting a row copies it into the
' editors, and the editor handlers write changes back into that row; bFuncFlg suppresses those
' handlers while code is filling controls. Target choices, comments, the default target, the
' judgment radios and the All/None buttons store their data as soon as they change, while DataSave
' writes every row again only when OK is pressed.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl

Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Const HELPFILE As String = "brc_branch.html"
    ''' <summary>
    ''' Localized label of the end choice; it is item 0 of both target combos and the row text shown
    ''' for a target of -1.
    ''' </summary>
    Private ENDNAME As String = ""
    ''' <summary>
    ''' Guard set while code fills controls; the combo, comment and value handlers return at once
    ''' while it is True, so loading a row neither writes data back nor shows prompts.
    ''' </summary>
    Private bFuncFlg As Boolean = False
    ''' <summary>
    ''' Highest row index, so the list always has 32 rows (0 to 31), each with its own numbered data
    ''' keys.
    ''' </summary>
    Private Const MAXINPUTITEM As Integer = 31
    ''' <summary>
    ''' Target unit number per row, -1 for end; kept in step with the stored unitBranchOK keys and
    ''' written again by DataSave.
    ''' </summary>
    Private MunitNo(0 To MAXINPUTITEM) As Integer
    Private filterItems As String
    ''' <summary>
    ''' Default target remembered when the second folder-only box is checked, so unchecking it can
    ''' reselect that unit even if it is not a Folder.
    ''' </summary>
    Private lastNo As Integer

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' InitControl must run first, because it adds the list columns and the base combo items
        ' that DataLoad fills and selects from.
        Call InitControl()
        Call DataLoad()
        tsbNormal.TabControl = tcNormal
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim nI As Integer
        Dim nTmp As Integer
        Dim bFlg As Boolean = False
        Dim dlgRet As DialogResult

        ' Compares every pair of checked rows once, since nTmp starts after nI. Values go through
        ' CInt, so they are rounded to integers before comparison: 2 and 2.4 both become 2 and
        ' count as a duplicate.
        For nI = 0 To MAXINPUTITEM
            If lstCondotion.Items(nI).Checked = False Then
                Continue For
            End If
            For nTmp = nI + 1 To MAXINPUTITEM
                If lstCondotion.Items(nTmp).Checked = False Then
                    Continue For
                End If
                If CInt(lstCondotion.Items(nI).SubItems(1).Text) = CInt(lstCondotion.Items(nTmp).SubItems(1).Text) Then
                    dlgRet = MessageDialog.Show(GetText("Message3") & vbCrLf & GetText("Message4"), GetText("MsgboxTitle"), MessageBoxButtons.YesNo)
                    ' No leaves the dialog open with nothing saved; Yes accepts the duplicates and
                    ' stops looking for more.
                    If dlgRet = DialogResult.No Then Exit Sub
                    bFlg = True
                    Exit For
                End If
            Next
            If bFlg = True Then Exit For
        Next

        ' Case values and individual check states reach the stored data only here.
        Call DataSave()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ShowHelp(HELPFILE)
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim nIndex As Integer = tcNormal.SelectedIndex

        ' The same three buttons are moved onto whichever tab is selected, since Controls.Add
        ' takes a control away from its previous parent; -1 means no tab is selected.
        If nIndex >= 0 Then
            tcNormal.TabPages(nIndex).Controls.Add(btnOK)
            tcNormal.TabPages(nIndex).Controls.Add(btnCancel)
            tcNormal.TabPages(nIndex).Controls.Add(btnHelp)
        End If
    End Sub

    Private Sub InitControl()
        Dim nI As Integer
        Dim nCount As Integer
        Dim idt As String

        ENDNAME = GetText("EndProcess")
        With lstCondotion
            .View = View.Details
            .Columns.Add(GetText("No."), 50, HorizontalAlignment.Left)
            .Columns.Add(GetText("SeValue"), 100, HorizontalAlignment.Left)
            .Columns.Add(GetText("NextItem"), 230, HorizontalAlignment.Left)
            .Columns.Add(GetText("Comment"), 540, HorizontalAlignment.Left)
            .FullRowSelect = True
        End With

        btnOK.Text = GetText("Okay")
        btnCancel.Text = GetText("Cancel")
        btnHelp.Text = GetText("Help")
        tabMenu1.Text = GetText("CondBranch")
        tabOutpara.Text = GetText("OutPutParam")
        tabSetting.Text = GetText("tabSetting") 'タイムアウト追加
        ' The timeout field is enabled only when the stored timeout is non-zero; chkTimeout
        ' toggles it afterwards.
        numTimeoutTime.Enabled = If(get_UnitDataN("timeout") = 0, False, True) 'タイムアウト追加

        grpOrgCond.TitleText = GetText("SelCond")
        lblA.Text = GetText("CalcExp")
        grpCaseCond.TitleText = GetText("SeValue")
        lblTitleNo.Text = GetText("No")
        lblTitleBox.Text = GetText("SeValue") & " :"
        lblTitleBranch.Text = GetText("NextItem") & " :"
        lblTitleComm.Text = GetText("Comment") & " :"
        chkFolderOnly1.Text = GetText("folderOnly")
        chkFolderOnly2.Text = GetText("folderOnly")
        btnAll.Text = GetText("buttonAll")
        btnNone.Text = GetText("buttonNone")
        grpBranchNo.TitleText = GetText("SitNoCondFit")
        lblBranchNo.Text = GetText("NextItem:")
        rdoOK.Text = GetText("OK")
        rdoNG.Text = GetText("NG")
        cmbBranchYES.DropDownStyle = ComboBoxStyle.DropDownList
        cmbBranchNO.DropDownStyle = ComboBoxStyle.DropDownList
        ' Index 0 of both combos is always the end choice, and the handlers map index 0 to unit
        ' number -1.
        cmbBranchYES.Items.Add(ENDNAME)
        cmbBranchNO.Items.Add(ENDNAME)
        nCount = GetUnitCount()
        idt = ""
        ' Items take the form 'n.Title', with a leading '*' when DisableUnit reports the unit as
        ' disabled, e.g. unit 7 gives '7.Title' or '*7.Title'. FindString matches on this exact
        ' text and the handlers parse n back from it. FolderEnd units are never offered.
        For nI = 0 To nCount - 1
            idt = GetUnitItemIdent(nI)
            If idt = "FolderEnd" Then
                Continue For
            End If

            If DisableUnit.GetDisableUnit(nI) = 0 Then
                cmbBranchYES.Items.Add(nI.ToString & "." & GetUnitTitle(nI))
                cmbBranchNO.Items.Add(nI.ToString & "." & GetUnitTitle(nI))
            Else
                cmbBranchYES.Items.Add("*" & nI.ToString & "." & GetUnitTitle(nI))
                cmbBranchNO.Items.Add("*" & nI.ToString & "." & GetUnitTitle(nI))
            End If
        Next nI

        CalcBoxA.Caption = GetText("ExpressionTitle")
        sftComment.Caption = GetText("CommentTitle") & ":0"
    End Sub

    Private Sub DataLoad()
        Dim nI As Integer
        Dim nUnitno As Integer
        Dim unitBranchOK As Integer
        Dim comment As String = ""
        Dim unitStr As String = ""
        Dim expression As Double

        CalcBoxA.CalculateStr = get_UnitDataS("expressionJudge")
        unitBranchOK = CInt(get_UnitDataN("unitJudgeDefault"))
        ' A stored value of 1 selects OK and any other value selects NG. Me.Visible is still False
        ' here, so the radio handlers write nothing.
        If unitBranchOK = 1 Then
            rdoOK.Checked = True
            rdoNG.Checked = False
        Else
            rdoOK.Checked = False
            rdoNG.Checked = True
        End If

        ' The folder-only boxes keep whatever state the form starts with; when one is checked, its
        ' combo is rebuilt to list only Folder units after the end choice.
        If chkFolderOnly1.Checked = True Then
            cmbBranchYES.Items.Clear()
            cmbBranchYES.Items.Add(ENDNAME)
            Dim idt As String = ""
            Dim nCount2 As Integer
            nCount2 = GetUnitCount()
            For j As Integer = 0 To nCount2 - 1
                idt = GetUnitItemIdent(j)
                If idt = "Folder" Then
                    If DisableUnit.GetDisableUnit(j) = 0 Then
                        cmbBranchYES.Items.Add(j.ToString & "." & GetUnitTitle(j))
                    Else
                        cmbBranchYES.Items.Add("*" & j.ToString & "." & GetUnitTitle(j))
                    End If
                End If
            Next
        End If
        If chkFolderOnly2.Checked = True Then
            cmbBranchNO.Items.Clear()
            cmbBranchNO.Items.Add(ENDNAME)
            Dim idt2 As String = ""
            Dim nCount3 As Integer
            nCount3 = GetUnitCount()
            For j As Integer = 0 To nCount3 - 1
                idt2 = GetUnitItemIdent(j)
                If idt2 = "Folder" Then
                    If DisableUnit.GetDisableUnit(j) = 0 Then
                        cmbBranchNO.Items.Add(j.ToString() & "." & GetUnitTitle(j))
                    Else
                        cmbBranchNO.Items.Add("*" & j.ToString() & "." & GetUnitTitle(j))
                    End If
                End If
            Next
        End If

        ' Each row gets a number 'n.' plus value, target text and comment subitems at indexes 1, 2
        ' and 3, which the rest of the form reads by position. A negative stored target shows as
        ' ENDNAME, and the target text uses the same 'n.Title' or '*n.Title' form as the combo
        ' items so FindString can reselect it.
        For nI = 0 To MAXINPUTITEM
            Dim LsItem As New ListViewItem
            lstCondotion.Items.Add(LsItem)
            lstCondotion.Items(nI).Text = nI.ToString() & "."
            nUnitno = CInt(get_UnitDataN("unitBranchOK" & nI.ToString()))
            MunitNo(nI) = nUnitno
            If nUnitno >= 0 Then
                If DisableUnit.GetDisableUnit(nUnitno) = 0 Then
                    unitStr = CStr(nUnitno) & "." & GetUnitTitle(nUnitno)
                Else
                    unitStr = "*" & CStr(nUnitno) & "." & GetUnitTitle(nUnitno)
                End If
            Else
                unitStr = ENDNAME
            End If
            expression = get_UnitDataN("expression" & nI.ToString())
            comment = get_UnitDataS("comment" & nI.ToString())
            LsItem.SubItems.Add(expression.ToString())
            LsItem.SubItems.Add(unitStr)
            LsItem.SubItems.Add(comment)
            nUnitno = CInt(get_UnitDataN("checkFlag" & nI.ToString()))
            ' Only a stored flag of exactly 1 checks the row.
            If nUnitno = 1 Then
                lstCondotion.Items(nI).Checked = True
            Else
                lstCondotion.Items(nI).Checked = False
            End If
        Next nI
        ' Fills the editors with row 0 while guarded, so the combo and comment handlers don't
        ' write these values back.
        bFuncFlg = True
        lblLineNo.Text = "0"
        valDataNo.Value = CDbl(get_UnitDataS("expression0"))
        cmbBranchYES.SelectedIndex = FindString(cmbBranchYES, lstCondotion.Items(0).SubItems(2).Text)
        sftComment.TextString = get_UnitDataS("comment0")
        bFuncFlg = False

        lstCondotion.Items(0).Focused = True
        lstCondotion.Focus()

        Dim unitSt As String = ""
        If DisableUnit.GetDisableUnit(CInt(get_UnitDataN("jumpUnitNoDefault"))) = 0 Then
            unitSt = CInt(get_UnitDataN("jumpUnitNoDefault")).ToString & _
            "." & GetUnitTitle(CInt(get_UnitDataN("jumpUnitNoDefault")))
        Else
            unitSt = "*" & CInt(get_UnitDataN("jumpUnitNoDefault")).ToString & _
            "." & GetUnitTitle(CInt(get_UnitDataN("jumpUnitNoDefault")))
        End If
        ' Set outside the guard, so a change of selection runs cmbBranchNO_SelectedIndexChanged,
        ' which stores the chosen default back and sets lastNo. A stored default not found in the
        ' list selects the end item, because FindString returns 0.
        cmbBranchNO.SelectedIndex = FindString(cmbBranchNO, unitSt)
    End Sub

    Private Sub DataSave()
        Dim nI As Integer

        For nI = 0 To MAXINPUTITEM
            set_UnitDataS("expression" & nI.ToString(), lstCondotion.Items(nI).SubItems(1).Text)
            set_UnitDataN("unitBranchOK" & nI.ToString(), MunitNo(nI))
            set_UnitDataS("comment" & nI.ToString(), lstCondotion.Items(nI).SubItems(3).Text)
            If lstCondotion.Items(nI).Checked = True Then
                set_UnitDataN("checkFlag" & nI.ToString(), 1)
            Else
                set_UnitDataN("checkFlag" & nI.ToString(), 0)
            End If
        Next nI
    End Sub

    Private Sub lstCondotion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCondotion.SelectedIndexChanged
        Dim nI As Integer
        Dim nUnitNo As Integer
        Dim st As String
        ' Copies the focused row into the editors under the guard. Any exception is swallowed, and
        ' the guard is still cleared after the Try.
        bFuncFlg = True
        Try
            If lstCondotion.Items.Count = 0 Then
                bFuncFlg = False
                Exit Sub
            End If

            nI = lstCondotion.FocusedItem.Index
            sftComment.TextString = get_UnitDataS("comment" & nI.ToString())

            nUnitNo = CInt(get_UnitDataN("unitBranchOK" & nI.ToString()))
            st = GetUnitItemIdent(nUnitNo)
            If chkFolderOnly1.Checked = True Then
                If st <> "Folder" Then
                    cmbBranchYES.SelectedIndex = 0
                End If
            Else
                cmbBranchYES.SelectedIndex = FindString(cmbBranchYES, nUnitNo.ToString() & "." & GetUnitTitle(nUnitNo))
            End If
            lblLineNo.Text = nI.ToString()
            valDataNo.Value = CDbl(lstCondotion.Items(nI).SubItems(1).Text)
            ' Resyncs the row's target with the stored value, which
            ' cmbBranchYES_SelectedIndexChanged writes on every change.
            MunitNo(nI) = CInt(get_UnitDataN("unitBranchOK" & nI.ToString()))
            cmbBranchYES.SelectedIndex = FindString(cmbBranchYES, lstCondotion.Items(nI).SubItems(2).Text)
            sftComment.TextString = lstCondotion.Items(nI).SubItems(3).Text
        Catch ex As System.Exception

        End Try

        bFuncFlg = False
        sftComment.Caption = GetText("CommentTitle") & " :" & nI.ToString()
    End Sub

    Private Sub cmbBranchYES_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBranchYES.SelectedIndexChanged
        Dim fIndex As Int32
        Dim sitem As String
        Dim startPt As Int32

        ' Skipped while guarded or when the list is empty.
        If lstCondotion.Items.Count = 0 Or bFuncFlg = True Then
            Exit Sub
        End If
        fIndex = lstCondotion.FocusedItem.Index

        startPt = 0
        sitem = cmbBranchYES.SelectedItem.ToString()
        ' Strips the disabled marker and takes the text before the first dot, so '*12.Title' gives
        ' 12. Index 0, the end choice, becomes -1.
        If sitem.Substring(0, 1) = "*" Then startPt = 1 Else startPt = 0
        If cmbBranchYES.SelectedIndex = 0 Then
            MunitNo(fIndex) = -1
        Else
            MunitNo(fIndex) = CInt(sitem.Substring(startPt, sitem.Length - startPt).Split(".".ToCharArray())(0))
        End If

        ' The target is stored at once, before any prompt.
        set_UnitDataN("unitBranchOK" & fIndex.ToString(), MunitNo(fIndex))
        If cmbBranchYES.SelectedIndex = 0 Then
            lstCondotion.Items(fIndex).SubItems(2).Text = ENDNAME
        Else
            ' A target whose number is not greater than unitNo triggers a Yes/No prompt. No
            ' selects index 0, which re-enters this handler because the guard is off, and that
            ' call stores -1 and ENDNAME for the row.
            If unitNo >= MunitNo(fIndex) Then
                Dim dlgRet As DialogResult
                dlgRet = MessageDialog.Show(GetText("Message1") & vbCrLf & GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.YesNo)
                If dlgRet = DialogResult.No Then
                    lstCondotion.Items(fIndex).SubItems(2).Text = ENDNAME
                    cmbBranchYES.SelectedIndex = 0
                Else
                    lstCondotion.Items(fIndex).SubItems(2).Text = cmbBranchYES.SelectedItem.ToString()
                End If
            Else
                lstCondotion.Items(fIndex).SubItems(2).Text = cmbBranchYES.SelectedItem.ToString()
            End If
        End If
        lstCondotion.Focus()
    End Sub

    Private Sub sftComment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sftComment.ValueChanged
        Dim fIndex As Int32

        ' Each edit of the comment is stored at once and mirrored in the row's comment column.
        If lstCondotion.Items.Count = 0 Or bFuncFlg = True Then
            Exit Sub
        End If
        fIndex = lstCondotion.FocusedItem.Index
        set_UnitDataS("comment" & fIndex.ToString(), sftComment.TextString)
        lstCondotion.Items(fIndex).SubItems(3).Text = sftComment.TextString
        lstCondotion.Focus()
    End Sub

    Private Sub chkFolderOnly1_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFolderOnly1.CheckStateChanged
        Dim nNowunitNo As Integer
        Dim nNowIndx As Integer
        Dim nNowUnitStr As String
        Dim nUnitCnt As Integer
        Dim impStr As String
        Dim nImpUnit As Integer
        Dim nLoop As Integer

        ' Rebuilds the target combo for the focused row under the guard, so the rebuild stores
        ' nothing. With the box checked, only Folder units are listed and a non-Folder target
        ' shows as the end choice; unchecked, every unit except FolderEnd is listed and the stored
        ' target is reselected by its 'n.Title' text.
        bFuncFlg = True
        nNowIndx = lstCondotion.FocusedItem.Index
        nNowunitNo = CInt(get_UnitDataN("unitBranchOK" & nNowIndx.ToString()))
        nNowUnitStr = ""
        ' -1 means end, so no identifier is looked up for it.
        If nNowunitNo <> -1 Then nNowUnitStr = GetUnitItemIdent(nNowunitNo)
        cmbBranchYES.Items.Clear()
        cmbBranchYES.Items.Add(ENDNAME)
        nUnitCnt = GetUnitCount()
        impStr = ""
        If chkFolderOnly1.Checked Then
            For nImpUnit = 0 To nUnitCnt - 1
                impStr = GetUnitItemIdent(nImpUnit)
                If (impStr = "Folder") Then
                    If DisableUnit.GetDisableUnit(nImpUnit) = 0 Then
                        cmbBranchYES.Items.Add(nImpUnit.ToString() & "." & GetUnitTitle(nImpUnit))
                    Else
                        cmbBranchYES.Items.Add("*" & nImpUnit.ToString() & "." & GetUnitTitle(nImpUnit))
                    End If
                End If
            Next
            If (nNowUnitStr = "Folder") Then
                cmbBranchYES.SelectedIndex = FindString(cmbBranchYES, nNowunitNo.ToString() & "." & GetUnitTitle(nNowunitNo))
            Else
                cmbBranchYES.SelectedIndex = 0
            End If
        Else
            For nLoop = 0 To nUnitCnt - 1
                impStr = GetUnitItemIdent(nLoop)
                If (impStr <> "FolderEnd") Then
                    If DisableUnit.GetDisableUnit(nLoop) = 0 Then
                        cmbBranchYES.Items.Add(nLoop.ToString() & "." & GetUnitTitle(nLoop))
                    Else
                        cmbBranchYES.Items.Add("*" & nLoop.ToString() & "." & GetUnitTitle(nLoop))
                    End If
                End If
            Next
            cmbBranchYES.SelectedIndex = FindString(cmbBranchYES, nNowunitNo.ToString() & "." & GetUnitTitle(nNowunitNo))
        End If
        bFuncFlg = False
    End Sub

    Private Sub chkFolderOnly2_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFolderOnly2.CheckStateChanged
        Dim st As String = ""
        Dim nNowUnitNo As Integer
        Dim asTart As Int32 = 0
        Dim sitem As String

        ' Same rebuild for the default target, also guarded. The number is parsed from the current
        ' selection rather than from stored data.
        bFuncFlg = True

        sitem = cmbBranchNO.SelectedItem.ToString()
        If sitem.Substring(0, 1) = "*" Then asTart = 1 Else asTart = 0
        If cmbBranchNO.SelectedIndex = 0 Then
            nNowUnitNo = -1
        Else
            nNowUnitNo = CInt(sitem.Substring(asTart, sitem.Length - asTart).Split(".".ToCharArray())(0))
        End If
        st = ""
        If nNowUnitNo <> -1 Then st = GetUnitItemIdent(nNowUnitNo)
        cmbBranchNO.Items.Clear()
        cmbBranchNO.Items.Add(ENDNAME)

        Dim nCount4 As Integer
        nCount4 = GetUnitCount()
        Dim idt As String = ""

        If chkFolderOnly2.Checked = True Then
            ' Remembers the default before the list shrinks. For example, with default 5 that is
            ' not a Folder, checking shows the end choice and unchecking reselects '5.Title' from
            ' lastNo.
            lastNo = nNowUnitNo

            For j As Integer = 0 To nCount4 - 1
                idt = GetUnitItemIdent(j)
                If idt = "Folder" Then
                    If DisableUnit.GetDisableUnit(j) = 0 Then
                        cmbBranchNO.Items.Add(j.ToString() & "." & GetUnitTitle(j))
                    Else
                        cmbBranchNO.Items.Add("*" & j.ToString() & "." & GetUnitTitle(j))
                    End If
                End If
            Next

            If st = "Folder" Then
                cmbBranchNO.SelectedIndex = FindString(cmbBranchNO, nNowUnitNo.ToString() & "." & GetUnitTitle(nNowUnitNo))
            Else
                cmbBranchNO.SelectedIndex = 0
            End If
        Else
            For j As Integer = 0 To nCount4 - 1
                idt = GetUnitItemIdent(j)
                If idt <> "FolderEnd" Then
                    If DisableUnit.GetDisableUnit(j) = 0 Then
                        cmbBranchNO.Items.Add(j.ToString() & "." & GetUnitTitle(j))
                    Else
                        cmbBranchNO.Items.Add("*" & j.ToString() & "." & GetUnitTitle(j))
                    End If
                End If
            Next

            cmbBranchNO.SelectedIndex = FindString(cmbBranchNO, lastNo.ToString() & "." & GetUnitTitle(lastNo))
        End If

        bFuncFlg = False
    End Sub

    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        Dim nI As Integer

        ' Writes each flag at once as well as checking the row; DataSave writes them again from
        ' the check states on OK.
        For nI = 0 To MAXINPUTITEM
            set_UnitDataN("checkFlag" & nI.ToString(), 1)
            lstCondotion.Items(nI).Checked = True
        Next nI

        lstCondotion.Focus()

    End Sub

    Private Sub btnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNone.Click
        Dim nI As Integer

        ' Clears all 32 flags in the stored data and in the list.
        For nI = 0 To MAXINPUTITEM
            set_UnitDataN("checkFlag" & nI.ToString(), 0)
            lstCondotion.Items(nI).Checked = False
        Next

        lstCondotion.Focus()
    End Sub

    Private Sub rdoOK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOK.CheckedChanged
        ' Only the button that became checked writes; the designer's settings before the window shows write nothing.
        If rdoOK.Checked AndAlso Me.Visible Then set_UnitDataN("unitJudgeDefault", 1)
    End Sub

    Private Sub rdoNG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNG.CheckedChanged
        ' Only the button that became checked writes; the designer's settings before the window shows write nothing.
        If rdoNG.Checked AndAlso Me.Visible Then set_UnitDataN("unitJudgeDefault", 0)
    End Sub

    Private Sub valDataNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDataNo.ValueChanged
        Dim fIndex As Int32
        If lstCondotion.Items.Count = 0 Or bFuncFlg = True Then
            Exit Sub
        End If
        fIndex = lstCondotion.FocusedItem.Index
        ' Only the row text changes here; the value reaches stored data through DataSave on OK.
        lstCondotion.Items(fIndex).SubItems(1).Text = valDataNo.Value.ToString()
        If valDataNo.Value.ToString = "" Then
            bFuncFlg = True
            MunitNo(fIndex) = -1
            cmbBranchYES.SelectedIndex = 0
            lstCondotion.Items(fIndex).SubItems(2).Text = ENDNAME
            bFuncFlg = False
        End If
        lstCondotion.Focus()
    End Sub

    Private Sub cmbBranchNO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBranchNO.SelectedIndexChanged
        Dim atart As Int32 = 0
        Dim sitem As String

        ' Parses the default target the same way as the row target handler, and the end choice
        ' stores -1.
        If bFuncFlg = True Then Exit Sub
        sitem = cmbBranchNO.SelectedItem.ToString()
        If sitem.Substring(0, 1) = "*" Then atart = 1 Else atart = 0

        If cmbBranchNO.SelectedIndex = 0 Then
            set_UnitDataN("jumpUnitNoDefault", -1)
        Else
            ' Same prompt as for row targets when the number is not greater than unitNo. No
            ' selects the end choice, which re-enters this handler and stores -1.
            If unitNo >= CInt(sitem.Substring(atart, sitem.Length - atart).Split(".".ToCharArray())(0)) Then
                Dim dlgRet As DialogResult
                dlgRet = MessageDialog.Show(GetText("Message1") & vbCrLf & GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.YesNo)

                If dlgRet = DialogResult.No Then
                    cmbBranchNO.SelectedIndex = 0
                Else
                    set_UnitDataN("jumpUnitNoDefault", CInt(sitem.Substring(atart, sitem.Length - atart).Split(".".ToCharArray())(0)))
                End If
            Else
                set_UnitDataN("jumpUnitNoDefault", CInt(sitem.Substring(atart, sitem.Length - atart).Split(".".ToCharArray())(0)))
            End If
        End If

        ' lastNo follows the stored default, so chkFolderOnly2 can restore it later.
        lastNo = CInt(get_UnitDataN("jumpUnitNoDefault"))
    End Sub

    ''' <summary>
    ''' Returns the index of the item whose text equals targetStr exactly, or 0 (the end choice)
    ''' when none does, so an unmatched target falls back to end rather than to no selection.
    ''' </summary>
    Private Function FindString(ByRef comboBox As ComboBoxEx, ByVal targetStr As String) As Integer
        For i As Integer = 0 To comboBox.Items.Count - 1
            If targetStr.Equals(comboBox.Items(i)) = True Then
                Return i
            End If
        Next
        Return 0
    End Function

    Private Sub chkTimeout_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTimeout.CheckStateChanged
        ' The timeout can be edited only while the box is checked.
        numTimeoutTime.Enabled = chkTimeout.Checked
    End Sub
End Class
