''' <summary>
''' Edits one saved window layout, chosen by LayoutNo, whose settings sit in system data under
''' "PanDA" keys. Those keys are "Layout{No}_{slot}_Asm" and "_Name" for slots 0 to 15, plus
''' "_Title" and "_MenuEnabled". Load fills lstMDIWindow with "asm:name" entries from slots whose
''' name is set, and Add and Delete change only that list. OK writes the list back by clearing
''' stored slots no longer listed, then placing each new entry in the first empty slot with a
''' default position and size. Reset clears every slot's assembly and name and closes with OK.
''' </summary>
Public Class LayoutManager

    ''' <summary>
    ''' Every key is built from this number, so it must be set before the form loads.
    ''' </summary>
    Public LayoutNo As Integer = 0

    ''' <summary>
    ''' Localized word used for the default title, which is this text followed by LayoutNo.
    ''' </summary>
    Private strLayout As String

    Private Sub SetTextMessage()

        ' Text data opened here stays open until FormClosed calls CloseTextData.
        Me.OpenTextData("FZ-PanDA")

        strLayout = Me.GetText("Layout")

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim intIndex As Integer
        intIndex = Me.lstMDIWindow.SelectedIndex
        ' SelectedIndex is -1 when nothing is selected.
        If intIndex < 0 Then
            Exit Sub
        End If
        If MessageBox.Show(Me.lstMDIWindow.Text & " をこのレイアウトから削除してもよろしいですか。", "MDI ウィンドウ", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Me.lstMDIWindow.Items.RemoveAt(intIndex)
            ' Keeps the selection near the removed row. For example, removing index 3 of 4 items
            ' leaves 3 items and selects Min(3, 2) = 2. Emptying the list selects -1.
            Me.lstMDIWindow.SelectedIndex = Math.Min(intIndex, Me.lstMDIWindow.Items.Count - 1)
        End If
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' At most 16 entries are allowed, matching the stored slots 0 to 15.
        If Me.lstMDIWindow.Items.Count >= 16 Then
            Exit Sub
        End If
        Using AddMdiWin As New AddMDIWindowForm()
            If AddMdiWin.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' An empty name is ignored. OK later splits each entry at ':' into its assembly
                ' and name parts.
                If Not AddMdiWin.AddWindowName = "" Then
                    Me.lstMDIWindow.Items.Add(AddMdiWin.AddWindowName)
                End If
            End If
        End Using
    End Sub

    Private Sub LayoutManager_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.CloseTextData()

    End Sub

    Private Sub WindowManager_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strAsm As String
        Dim strName As String
        Dim intNo As Integer
        Dim intTmp As Integer

        SetTextMessage()

        Me.lstMDIWindow.Items.Clear()

        strName = ""
        intNo = 0
        Do
            ' Both strings are reset on each pass, so the check below only sees a name if this
            ' slot's read supplies one.
            strAsm = ""
            strName = ""
            FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(intNo) & "_Asm", strAsm)
            FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(intNo) & "_Name", strName)
            ' A slot counts as used only when its name is non-empty. The entry is listed in the
            ' same "asm:name" form that OK compares against.
            If Not strName = "" Then
                Me.lstMDIWindow.Items.Add(strAsm & ":" & strName)
            End If
            intNo = intNo + 1
        Loop While intNo <= 15

        'メニュー表示
        Dim blnMenu As Boolean
        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_MenuEnabled", strName)
        ' A missing or empty value defaults to 1, which checks the box. Any stored value other
        ' than 1 unchecks it.
        intTmp = 1
        If Not strName = "" Then
            intTmp = Integer.Parse(strName)
        End If
        If intTmp = 1 Then
            blnMenu = True
        Else
            blnMenu = False
        End If

        Me.chkMenuEnabled.Checked = blnMenu

        FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_Title", strName)
        ' An empty stored title shows the default, for example strLayout followed by "3" for
        ' layout 3.
        If strName = "" Then
            TextBox1.Text = strLayout & CStr(LayoutNo)
        Else
            TextBox1.Text = strName
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel writes nothing back to system data.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim blnMatch As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim strAsm As String
        Dim strName As String
        Dim intNo As Integer

        ' lstTemp keeps a snapshot of all sixteen stored slots taken before any are cleared. An
        ' empty slot appears as ":".
        Me.lstTemp.Items.Clear()

        strName = ""
        intNo = 0
        blnMatch = False
        Do
            strAsm = ""
            strName = ""
            FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(intNo) & "_Asm", strAsm)
            FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(intNo) & "_Name", strName)
            Me.lstTemp.Items.Add(strAsm & ":" & strName)

            Try
                blnMatch = False
                For i = 0 To Me.lstMDIWindow.Items.Count - 1
                    ' A stored slot whose "asm:name" matches no listed entry gets its assembly and
                    ' name cleared. Its position and size keys are left as they are.
                    If strAsm & ":" & strName = Me.lstMDIWindow.Items(i).ToString Then
                        blnMatch = True
                    End If
                Next
                If blnMatch = False Then
                    FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(intNo) & "_Asm", "")
                    FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(intNo) & "_Name", "")
                End If
            Catch
            End Try
            intNo = intNo + 1
        Loop While intNo <= 15

        ' Entries missing from the snapshot are new. Entries already stored keep their slot and
        ' geometry.
        For i = 0 To Me.lstMDIWindow.Items.Count - 1
            blnMatch = False
            For j = 0 To Me.lstTemp.Items.Count - 1
                If Me.lstTemp.Items(j).ToString = Me.lstMDIWindow.Items(i).ToString Then
                    blnMatch = True
                End If
            Next
            If blnMatch = False Then
                For k = 0 To 15
                    strAsm = ""
                    strName = ""
                    FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(k) & "_Asm", strAsm)
                    FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(k) & "_Name", strName)
                    ' The first slot with an empty name is used, which can be a slot just cleared
                    ' in the first pass.
                    If strName = "" Then
                        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(k) & "_Asm", Me.lstMDIWindow.Items(i).ToString.Split(":"c)(0))
                        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(k) & "_Name", Me.lstMDIWindow.Items(i).ToString.Split(":"c)(1))
                        ' A new window starts at 0,0 with size 320 by 240.
                        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(k) & "_Left", CStr(0))
                        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(k) & "_Top", CStr(0))
                        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(k) & "_Width", CStr(320))
                        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(k) & "_Height", CStr(240))
                        Exit For
                    End If
                Next
            End If
        Next

        ' A title equal to the default is stored empty, so Load rebuilds it from the current
        ' localized text.
        If TextBox1.Text = strLayout & CStr(LayoutNo) Then
            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_Title", "")
        Else
            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_Title", TextBox1.Text)
        End If

        'メニュー表示
        Dim blnMenu As Boolean
        blnMenu = Me.chkMenuEnabled.Checked
        If blnMenu = True Then
            ' Stored as "1" or "0", the values Load parses back with Integer.Parse.
            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_MenuEnabled", CStr(1))
        Else
            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_MenuEnabled", CStr(0))
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnResetLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetLayout.Click
        Dim intNo As Integer
        If MessageBox.Show("レイアウトをデフォルトに戻しますか？", Me.Text, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Only assembly and name are cleared. Title, menu flag and geometry keys stay. Closing
            ' with OK tells the caller the layout changed.
            For intNo = 0 To 15
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(intNo) & "_Asm", "")
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & CStr(Me.LayoutNo) & "_" & CStr(intNo) & "_Name", "")
            Next
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
