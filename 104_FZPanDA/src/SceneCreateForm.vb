' Shows a dialog that creates a scene at a chosen scene number in one of four ways: a default
' scene, a template, a loaded .scn file, or a copy of an existing scene. Load fills the combo
' boxes, records which scene numbers are empty, gathers template files from a base folder and from
' each tab folder, and sets the localized texts. OK asks before overwriting a scene that is not
' empty, then calls the helper for the checked option. It sets SceneNo and closes with OK only
' when that helper returns 0. Text data is opened in Load and closed in FormClosed.
Imports System.IO

Public Class SceneCreateForm

#Region "屋内変数定義"
    Public textErrorClear As String = ""
    ''' <summary>
    ''' Filled in Load with the scene numbers whose titles come back from GetSceneTitle mode 2;
    ''' btnOK_Click asks for overwrite confirmation for any number not in it.
    ''' </summary>
    Private m_emptySceneList As List(Of Integer) = Nothing  '空シーンのList
    Private m_templatePath As String = ""  'テンプレート格納パス
#End Region

#Region "公開変数定義"
    ''' <summary>
    ''' When True before the form loads, the copy option is hidden and the file-load radio button is
    ''' moved up into its place.
    ''' </summary>
    Public isInit As Boolean = False
    ''' <summary>
    ''' Stays -1 unless OK succeeds; after that it holds the scene number that was written.
    ''' </summary>
    Public SceneNo As Integer = -1
#End Region

#Region "フォームイベント関係"
    'フォーム Load
    Private Sub SceneCreateForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim wHdl As IntPtr = IntPtr.Zero

        Try
            'フォームの最小サイズ設定
            Me.MinimumSize = Me.Size

            '初期処理
            If (isInit) Then
                radioCopy.Visible = False
                radioFileLoad.Location = New Point(16, 64)
            End If

            cmbSceneNo.DropDownStyle = ComboBoxStyle.DropDownList
            cmbTemplate.DropDownStyle = ComboBoxStyle.DropDownList
            cmbExistingScene.DropDownStyle = ComboBoxStyle.DropDownList

            'Data File OPEN
            Call Me.OpenTextData("FZ-PanDA")

            'シーン選択用コンボボックスの設定
            FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(0, cmbSceneNo, -1)

            '空シーンの取得
            m_emptySceneList = New List(Of Integer)()
            Dim titles As String() = Nothing
            ' A return of 0 means titles was filled; empty entries are dropped. Any other return
            ' leaves the list empty, so no default scene gets selected.
            Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(2, titles)
            If (ret = 0) Then
                titles = Array.FindAll(titles, Function(ByVal title As String) (Not String.IsNullOrEmpty(title)))
            Else
                titles = New String() {}
            End If
            For Each title As String In titles
                m_emptySceneList.Add(FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(title))
            Next

            '空シーン番号をデフォルト選択する
            If (m_emptySceneList.Count > 0) Then
                ' The combo index is used directly as the scene number (btnOK_Click reads
                ' SelectedIndex the same way). If the empty scenes are 3 and 7, index 3 is
                ' selected.
                cmbSceneNo.SelectedIndex = m_emptySceneList.First()
            End If

            '既存シーンコピーコンボボックス
            dlgFileDialog.Filter = Me.GetText("LoadSceneData") + "|" + "*.scn"
            dlgFileDialog.FilterIndex = 0
            dlgFileDialog.IsImage = False
            dlgFileDialog.IsLocalPC = True
            dlgFileDialog.IsMem = True
            dlgFileDialog.IsUSBMemory = True
            dlgFileDialog.PreviewEnabled = False
            dlgFileDialog.ExSupportFolder = New String() {"RAMDisk"}
            dlgFileDialog.ModeOpen = True
            dlgFileDialog.RootFolder = GetFzPath(FzPathKind.SCENE_DATA)
            FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(1, cmbExistingScene, -1)

            'テンプレート一覧の取得
            m_templatePath = Path.Combine(GetFzPath(FzPathKind.FZ_PanDA), "SceneTemplate")
            Dim tmpScnFiles As String() = Nothing
            Dim tmpScnPath As String = Path.Combine(m_templatePath, "*.scn")
            Me.GetFileList(tmpScnPath, 1, tmpScnFiles)

            Dim tabsPath As String = GetFzPath(FzPathKind.TABS_DATA)
            Dim tabs As String() = Nothing
            Me.GetFileList(Path.Combine(tabsPath, "*"), 2, tabs)
            For Each tab As String In tabs
                ' Each entry is cut at the first backslash, and the leading segment is used as the
                ' tab folder name.
                Dim tabName = tab.Split("\")(0)
                Dim templatePath = Path.Combine(Path.Combine(tabsPath, tabName), "SceneTemplate")
                Dim tmp1 As String() = Nothing
                Dim tmpPath1 = Path.Combine(templatePath, "*.scn")
                Me.GetFileList(tmpPath1, 1, tmp1)
                ' Each tab template is tagged "tab:SceneTemplate:file" so that the loop below can
                ' turn it into a relative path. For example, tab "A" with "x.scn" becomes
                ' "A:SceneTemplate:x.scn".
                Dim tmp2 As String() = Array.ConvertAll(Of String, String)(tmp1, Function(ByVal str As String) String.Format("{0}:{1}:{2}", tabName, "SceneTemplate", str))
                tmpScnFiles = tmpScnFiles.Concat(tmp2).ToArray()
            Next

            'コンボボックスにシーンテンプレートリスト登録
            cmbTemplate.Items.Clear()
            For Each tmpScnFile In tmpScnFiles
                ' Only the text before any backslash is kept, and its colons become backslashes.
                ' "A:SceneTemplate:x.scn" is shown as "A\SceneTemplate\x.scn", and base templates
                ' show as bare file names.
                Dim arr = Split(tmpScnFile, "\")
                cmbTemplate.Items.Add(arr(0).Replace(":", "\"))
            Next
            ' The placeholder keeps SelectedIndex = 0 valid when no templates exist; btnOK_Click
            ' refuses to use it.
            If (cmbTemplate.Items.Count = 0) Then
                cmbTemplate.Items.Add(Me.GetText("CreateSceneNoTemplate"))
            End If
            cmbTemplate.SelectedIndex = 0
            AdjustDropDownWidth(cmbTemplate)

            'デフォルトシーンの追加方法
            radioDefault.Checked = True

            '----------------------------------------------------
            ' Setting Text for Language.
            '----------------------------------------------------
            Me.Text = Me.GetText("CreateSceneTitle")
            btnOK.Text = Me.GetText("MenuOK")
            btnCancel.Text = Me.GetText("MenuCancel")
            lblScene.Text = Me.GetText("CreateSceneScene")

            grpCreateKind.TitleText = Me.GetText("CreateSceneKind")
            radioDefault.Text = Me.GetText("CreateSceneDefault")
            radioTemplate.Text = Me.GetText("CreateSceneTemplate")
            radioFileLoad.Text = Me.GetText("CreateSceneFileLoad")
            radioCopy.Text = Me.GetText("CreateSceneCopy")
        Catch ex As OutOfMemoryException
            Try
                If IntPtr.Zero <> wHdl Then
                    Call FZ_FormBase.FZ_FormBase.CloseTextData(wHdl)
                    wHdl = IntPtr.Zero
                End If

                Call FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)

                Me.Close()
                Exit Sub
            Catch ex1 As Exception
            End Try
        End Try
    End Sub
    'フォーム 終了時
    Private Sub SceneCreateForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Data File CLOSE
        Call Me.CloseTextData()
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            'シーン番号を選択する
            '********************************************************
            Dim wSelect As Integer = cmbSceneNo.SelectedIndex  '選択したシーン番号を取得
            Dim wRet As Integer = -1
            ' Overwriting a scene that is not empty needs a Yes; the scene number is formatted
            ' into the message, and No leaves the dialog open with nothing changed.
            If Not (m_emptySceneList.Contains(wSelect)) Then
                Dim result As DialogResult = FZ_SharedClass.ShowMsg(Me.GetText("CreateSceneTitle"), String.Format(Me.GetText("CreateSceneOverrideConfirm"), wSelect), ConfirmForm.BUTTON_TYPE.YES_NO, False)
                If (result = DialogResult.No) Then
                    Exit Sub
                End If
            End If

            If radioDefault.Checked Then 'デフォルトシーン追加ボタン押下
                '新規シーンの作成
                '********************************************************
                wRet = SetDefault(wSelect)
            ElseIf radioTemplate.Checked Then 'テンプレートを使って追加ボタン押下
                '新規シーンの作成
                '********************************************************
                If cmbTemplate.SelectedItem = "" Or cmbTemplate.SelectedItem = Me.GetText("CreateSceneNoTemplate") Then
                    Exit Sub
                End If
                wRet = SetTemplate(wSelect, cmbTemplate.SelectedItem)
            ElseIf radioCopy.Checked Then 'コピー追加ボタン押下
                '既存シーンコピー
                '********************************************************
                Dim wCopySelect = FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(cmbExistingScene)
                ' A negative number means no usable source scene is selected, so nothing is
                ' copied.
                If wCopySelect < 0 Then
                    Exit Sub
                End If
                wRet = Copy(wCopySelect, wSelect)
            ElseIf radioFileLoad.Checked Then
                If dlgFileDialog.FileName = "" Then
                    Exit Sub
                End If
                wRet = FileLoad(wSelect, dlgFileDialog.FileName)
            End If

            ' A helper that fails has already shown its own error, so the dialog stays open and
            ' the user can try again.
            If (wRet <> 0) Then
                Exit Sub
            End If

            SceneNo = wSelect
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

            '----------------------------------------------------------------------
            ' Out of memory.
            '----------------------------------------------------------------------
        Catch ex As OutOfMemoryException
            Call FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex)
            Exit Sub
        End Try
    End Sub

    Private Function SetDefault(ByVal scnNo As Integer) As Integer
        ' The default scene is requested by passing an empty template name under the
        ' "sceneTemplate" key; a nonzero error code is shown to the user and then returned.
        Dim cerrno As Integer = FZ_FormBase.FZ_FormBase.SetSceneData(scnNo, "sceneTemplate", "")
        If (cerrno <> 0) Then
            FZ_SharedClass.ShowMsg(Me.GetText("CreateSceneTitle"), Me.GetText("CreateSceneSetDefaultError1"), ConfirmForm.BUTTON_TYPE.OK, False)
        End If

        Return cerrno
    End Function

    Private Function SetTemplate(ByVal scnNo As Integer, ByVal template As String) As Integer
        ' The combo text (for example "A\SceneTemplate\x.scn") is passed unchanged as the template
        ' name; a nonzero code is reported and returned.
        Dim cerrno As Integer = FZ_FormBase.FZ_FormBase.SetSceneData(scnNo, "sceneTemplate", template)
        If (cerrno <> 0) Then
            FZ_SharedClass.ShowMsg(Me.GetText("CreateSceneTitle"), Me.GetText("CreateSceneSetTemplateError1"), ConfirmForm.BUTTON_TYPE.OK, False)
        End If

        Return cerrno
    End Function

    Private Function FileLoad(ByVal scnNo As Integer, ByVal path As String) As Integer
        ' Loads the chosen file into the target scene number; the file-dialog path is passed
        ' through as given.
        Dim wRet As Integer = FZ_PanDAForm.FZ_PanDAForm.LoadScene(scnNo, path)
        If (wRet <> 0) Then
            FZ_SharedClass.ShowMsg(Me.GetText("CreateSceneTitle"), Me.GetText("CreateSceneLoadFileError1"), ConfirmForm.BUTTON_TYPE.OK, False)
        End If

        Return wRet
    End Function

    Private Function Copy(ByVal src As Integer, ByVal dst As Integer) As Integer
        ' Copies the source scene into the destination number; the argument order is source then
        ' destination, matching the call in btnOK_Click.
        Dim wRet As Integer = FZ_PanDAForm.FZ_PanDAForm.CopyScene(src, dst)
        If (wRet <> 0) Then
            FZ_SharedClass.ShowMsg(Me.GetText("CreateSceneTitle"), Me.GetText("CreateSceneCopyError1"), ConfirmForm.BUTTON_TYPE.OK, False)
        End If

        Return wRet
    End Function

    ''' <summary>
    ''' All four radio buttons share this handler. The settings group shows only the control for the
    ''' checked option, and it is hidden entirely for the default option.
    ''' </summary>
    Private Sub RadioButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioTemplate.CheckedChanged, radioFileLoad.CheckedChanged, radioDefault.CheckedChanged, radioCopy.CheckedChanged
        If radioTemplate.Checked Then
            grpCreateSetting.TitleText = Me.GetText("CreateSceneTemplateTarget")
            grpCreateSetting.Visible = True
            cmbTemplate.Visible = True
            cmbExistingScene.Visible = False
            dlgFileDialog.Visible = False
        ElseIf radioCopy.Checked Then
            grpCreateSetting.TitleText = Me.GetText("CreateSceneCopyTarget")
            grpCreateSetting.Visible = True
            cmbTemplate.Visible = False
            cmbExistingScene.Visible = True
            dlgFileDialog.Visible = False
        ElseIf radioFileLoad.Checked Then
            grpCreateSetting.TitleText = Me.GetText("CreateSceneFileLoadTarget")
            grpCreateSetting.Visible = True
            cmbTemplate.Visible = False
            cmbExistingScene.Visible = False
            dlgFileDialog.Visible = True
        Else
            grpCreateSetting.Visible = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Leaves SceneNo at -1, so the caller sees Cancel and no scene number.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Sizes the drop-down list to the widest item text so that long template paths are not cut
    ''' off.
    ''' </summary>
    Private Sub AdjustDropDownWidth(cmb As ComboBox)
        Dim maxWidth As Integer = 0
        Using g As Graphics = cmb.CreateGraphics()
            For Each item As Object In cmb.Items
                ' Each item is measured with the combo's own font; the width is truncated to an
                ' integer pixel count.
                maxWidth = Math.Max(maxWidth, CInt(g.MeasureString(item.ToString(), cmb.Font).Width))
            Next
        End Using
        ' Adds room for the vertical scrollbar plus 10 px of padding. With a widest item of 180 px
        ' and a 17 px scrollbar, the drop-down width is 207.
        Dim scrollbarWidth As Integer = SystemInformation.VerticalScrollBarWidth + 10
        cmb.DropDownWidth = maxWidth + scrollbarWidth
    End Sub
End Class
