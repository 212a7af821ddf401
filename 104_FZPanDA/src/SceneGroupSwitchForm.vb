' A dialog in which the user picks a scene group from a combo box and asks the main PanDA form to
' switch to it. Load reads the language file, sets the captions, restores the save checkbox and
' fills the list with the active group selected. OK stores the checkbox as a system setting, calls
' ChangeSceneGroup and turns its result code into a message or closes the dialog. FormClosed
' releases the text data that SetupMenuLabel opened.
Imports FZ_CustomControl
Imports FZ_SharedClass


Public Class SceneGroupSwitchForm
    Inherits FZ_FormBase.FZ_FormBase
    '----------------------------------------------------------
    ' ***** Form Movie
    '----------------------------------------------------------
    Private Sub SceneGroupSwitchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.FormBorderStyle = FormBorderStyle.FixedSingle

            ' ***** コンボボックスをドロップダウンリストに
            ' *****   DropDown     : テキスト直接入力可
            ' *****   DropDownList : テキスト直接入力不可
            Me.cmbSceneGroup.DropDownStyle = ComboBoxStyle.DropDownList

            SetupMenuLabel()
            SetupSceneGroupList()

        Catch ex As OutOfMemoryException
            Try
                SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception
            End Try
        Catch ex As Exception
            ' Any other failure during Load shows a generic error, and the form stays open.
            Dim sysTitle As String = MyBase.GetText("ErrorTitle")
            Dim sysMSG As String = MyBase.GetText("ErrorMemory1") & vbNewLine & _
                                    MyBase.GetText("ErrorMemory2")
            ShowMsg(sysTitle, sysMSG, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' An empty Text means no group is selected, so the click does nothing and the dialog
            ' stays open.
            If cmbSceneGroup.Text = "" Then
                Exit Sub
            End If
            ' The setting is 1 only when the box is both checked and visible. For example, a
            ' checked box that SceneGroupSaveSetting has hidden stores 0.
            MyBase.SetSystemData("Measure", "SceneGroupSave", CStr(IIf(chkSaveSceneGroup.Checked And chkSaveSceneGroup.Visible, 1, 0)))

            Dim sysResult As Integer = FZ_PanDAForm.FZ_PanDAForm.ChangeSceneGroup(cmbSceneGroup.SceneGroupNo, 0)
            Dim errflg As Boolean = False
            Dim sysMSG As String = ""
            ' Code -101 shows a message and leaves the dialog open for another choice. Code -102
            ' and every other nonzero code also set DialogResult to OK, so the caller sees OK even
            ' though the switch failed, and errflg closes the form after the message.
            Select Case sysResult
                Case 0      'OK
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                    Exit Sub

                Case -101      'グループがSaveされていない状態
                    sysMSG = MyBase.GetText("SwitchGroupError1").Replace(";", vbNewLine)

                Case -102      'エラーになったため、前のシーングループに戻りました
                    sysMSG = MyBase.GetText("SwitchGroupError3").Replace(";", vbNewLine)
                    Me.DialogResult = DialogResult.OK
                    errflg = True

                Case Else
                    sysMSG = MyBase.GetText("SwitchGroupError2").Replace(";", vbNewLine)
                    Me.DialogResult = DialogResult.OK
                    errflg = True
            End Select

            Dim sysTitle As String = MyBase.GetText("SwitchGroupTitle")
            ShowMsg(sysTitle, sysMSG, ConfirmForm.BUTTON_TYPE.OK, False)

            ' The list is rebuilt so the combo shows the group that is active now, for example the
            ' previous group after a -102 rollback.
            SetupSceneGroupList()
            If errflg Then
                Me.Close()
            End If

        Catch ex As Exception
            Dim sysTitle As String = MyBase.GetText("ErrorTitle")
            Dim sysMSG As String = MyBase.GetText("ErrorMemory1") & vbNewLine & _
                                    MyBase.GetText("ErrorMemory2")
            ShowMsg(sysTitle, sysMSG, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    '----------------------------------------------------------
    ' ***** 表示装置の言語設定を取得
    '----------------------------------------------------------
    Friend Sub SetupMenuLabel()
        Me.OpenTextData("FZ-PanDA")     ' ***** 言語定義ファイルを読み込む

        Me.Text = Me.GetText("SwitchGroupTitle")
        Me.lblSceneGroup.Text = Me.GetText("SwitchSceneGroup")
        Me.btnOK.Text = Me.GetText("MenuOK")
        Me.btnCancel.Text = Me.GetText("MenuCancel")
        Me.chkSaveSceneGroup.Text = Me.GetText("SwitchSceneGroupSave")

        ' A missing value defaults to 1, which checks the box. Any value other than 0 or 1 leaves
        ' the designer's state unchanged.
        Select Case GetSystemDataInt("Measure", "SceneGroupSave", 1)
            Case 1
                chkSaveSceneGroup.Checked = True
            Case 0
                chkSaveSceneGroup.Checked = False
        End Select
    End Sub

    Friend Sub SetupSceneGroupList()
        Me.cmbSceneGroup.RefreshList()

        ' RefreshList runs first, so this selection applies to the newly built list.
        Me.cmbSceneGroup.SceneGroupNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo()
    End Sub

    Private Sub SceneGroupSwitchForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' This call pairs with OpenTextData in SetupMenuLabel.
        Me.CloseTextData()
    End Sub

    ''' <summary>
    ''' The getter reports whether the checkbox is visible, not whether it is checked.
    ''' </summary>
    Public Property SceneGroupSaveSetting() As Boolean
        Get
            Return chkSaveSceneGroup.Visible
        End Get
        Set(ByVal value As Boolean)
            chkSaveSceneGroup.Visible = value
        End Set
    End Property
End Class
