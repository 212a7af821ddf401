' Settings form for choosing one of nine image slots (0 to 8), copying a picked bitmap into the
' "pictWin" folder as "<slot>.bmp", deleting it, and previewing every slot. The radio buttons set
' imageSelectNo, and the image clicks check those radio buttons. The buttons then set the shared
' fields pictureBoxName and pictureName before calling CopyPicture or SelectPictureBoxToShow,
' which read those fields. The setting string has the form "<slot digit>,<filename with /
' separators>". During remote operation, copied files are fetched into temp files and mapped in
' the owner form's htbl, which CreateImage checks first.
Imports FZ_CustomControl
Imports FZ_FormBase

Public Class PictureWindow_setting
    Inherits FZ_PanDA_MDIBase_Setting

#Region ">>>メンバー"
    ''' <summary>
    ''' Selected slot, 0 to 8, kept by the radio handler and stored as the first character of the
    ''' setting string.
    ''' </summary>
    Private imageSelectNo As Integer = 0
    ''' <summary>
    ''' Shared with SelectPictureBoxToShow and CopyPicture, so callers must set both fields before
    ''' calling them.
    ''' </summary>
    Private pictureBoxName As String = ""
    Private pictureName As String = ""
    Private _PictureFilename As String
    ''' <summary>
    ''' Folder under the FZ network path that holds the slot bitmaps 0.bmp to 8.bmp.
    ''' </summary>
    Private pathPictWin As String = IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Net), "pictWin")


#End Region
#Region ">>>Constructor"
    Public Sub New()
        ' この呼び出しは、Windows フォームデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Call OpenTextData("FZ-PanDA")
    End Sub
#End Region

    'セッティングフォームを閉じた時、テキストモジュールを破棄する
    Private Sub PictureWindow_setting_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MyBase.CloseTextData()
    End Sub

#Region ">>>EventHandler"
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnImgUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImgUpdate.Click
        ' For slot 3 this gives "PictureBox3" and "...\pictWin\3.bmp"; format "0" yields a single
        ' digit for slots 0 to 8.
        pictureBoxName = "PictureBox" & imageSelectNo.ToString("0")
        pictureName = IO.Path.Combine(pathPictWin, imageSelectNo.ToString("0") & ".bmp")
        Try
            ' Creates the folder first so that copying into it has a target.
            If FZ_FormBase.FZ_FormBase.IsExistDirectory(pathPictWin) = False Then
                FZ_FormBase.FZ_FormBase.CreateDirectory(pathPictWin)
            End If
            ' Any exception from the folder or the copy is swallowed, so a failed update leaves
            ' the form unchanged without a message.
            CopyPicture()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnImgDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImgDelete.Click
        pictureBoxName = "PictureBox" & imageSelectNo.ToString("0")
        pictureName = IO.Path.Combine(pathPictWin, imageSelectNo.ToString("0") & ".bmp")
        Try
            ' The file is removed only when both the folder and the file exist; the refresh then
            ' finds no file and clears that box.
            If FZ_FormBase.FZ_FormBase.IsExistDirectory(pathPictWin) <> 0 AndAlso FZ_FormBase.FZ_FormBase.IsExistFile(pictureName) <> 0 Then
                FZ_FormBase.FZ_FormBase.RemoveFile(pictureName)
            End If
            ' Refreshes only the selected slot's PictureBox, using the names set above.
            SelectPictureBoxToShow()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub rdImageSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdImageSelect0.CheckedChanged, rdImageSelect1.CheckedChanged, rdImageSelect2.CheckedChanged, rdImageSelect3.CheckedChanged, rdImageSelect4.CheckedChanged, rdImageSelect5.CheckedChanged, rdImageSelect6.CheckedChanged, rdImageSelect7.CheckedChanged, rdImageSelect8.CheckedChanged
        ' Each radio button's change fires this handler, and the first checked button in order 0
        ' to 8 decides the slot.
        If rdImageSelect0.Checked Then imageSelectNo = 0 _
        Else If rdImageSelect1.Checked Then imageSelectNo = 1 _
        Else If rdImageSelect2.Checked Then imageSelectNo = 2 _
        Else If rdImageSelect3.Checked Then imageSelectNo = 3 _
        Else If rdImageSelect4.Checked Then imageSelectNo = 4 _
        Else If rdImageSelect5.Checked Then imageSelectNo = 5 _
        Else If rdImageSelect6.Checked Then imageSelectNo = 6 _
        Else If rdImageSelect7.Checked Then imageSelectNo = 7 _
        Else If rdImageSelect8.Checked Then imageSelectNo = 8
    End Sub

    Private Sub ShowAllPicture()
        ' Reloads all nine boxes by setting the shared names for each slot in turn.
        For i As Integer = 0 To 8
            pictureBoxName = "PictureBox" & i.ToString("0")
            pictureName = IO.Path.Combine(pathPictWin, i.ToString("0") & ".bmp")
            Call SelectPictureBoxToShow()
        Next
    End Sub
#End Region
#Region ">>>Method"
    Private Sub SelectPictureBoxToShow()
        Try
            'コントロール一覧を取得する
            For Each c As System.Windows.Forms.Control In grpImageSelect.Controls
                ' Boxes are found by Name among grpImageSelect's direct children only.
                If c.Name = pictureBoxName Then
                    'PictureBoxのImageプロパティを更新
                    Dim pictureBoxObject As PictureBox = CType(c, System.Windows.Forms.PictureBox)
                    If FZ_FormBase.FZ_FormBase.IsExistFile(pictureName) Then
                        ' If a file exists it is loaded; otherwise the box is emptied.
                        pictureBoxObject.Image = CreateImage(pictureName)
                    Else
                        pictureBoxObject.Image = Nothing
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Function CreateImage(ByVal filename As String) As Image
        ' During remote operation htbl maps the folder path to a local temp copy, so the temp file
        ' is read instead.
        If htbl.ContainsKey(filename) Then
            filename = CStr(htbl(filename))
        End If
        Using fs As New System.IO.FileStream( _
            filename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Using bmp As Image = Image.FromStream(fs)
                ' Copying into a new Bitmap gives an image that does not depend on the stream, so
                ' both usings can close the file.
                Return New Bitmap(bmp)
            End Using
        End Using
    End Function

    Private Sub CopyPicture()
        Try
            ' The source path is the dialog's FileName, which need not have been chosen in this
            ' call.
            Dim srcFileName As String = dlgFilePath.FileName
            If FZ_FormBase.FZ_FormBase.IsExistFile(srcFileName) Then
                FZ_FormBase.FZ_FormBase.CopyFile(srcFileName, pictureName)
                GetLocalPictureFile(pictureName)
            End If
        Catch ex As Exception

        End Try
        ' Runs even when the copy failed, so the box shows whatever file is now present.
        SelectPictureBoxToShow()
    End Sub

    Private Sub PictureWindow_setting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'カレントフォルダ指定がおかしいので直接指定する。
        dlgFilePath.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
    End Sub

    Private Sub PictureBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, PictureBox2.Click, PictureBox3.Click, PictureBox4.Click, PictureBox5.Click, PictureBox6.Click, PictureBox7.Click, PictureBox8.Click, PictureBox0.Click
        ' The Tag must convert to 0 to 8; other values check nothing. Checking a radio button
        ' raises CheckedChanged, which updates imageSelectNo.
        Select Case CInt(CType(sender, PictureBox).Tag)
            Case 0
                Me.rdImageSelect0.Checked = True
            Case 1
                Me.rdImageSelect1.Checked = True
            Case 2
                Me.rdImageSelect2.Checked = True
            Case 3
                Me.rdImageSelect3.Checked = True
            Case 4
                Me.rdImageSelect4.Checked = True
            Case 5
                Me.rdImageSelect5.Checked = True
            Case 6
                Me.rdImageSelect6.Checked = True
            Case 7
                Me.rdImageSelect7.Checked = True
            Case 8
                Me.rdImageSelect8.Checked = True
        End Select
    End Sub

#End Region
#Region ">>>Override Method"
    Protected Overrides Sub LoadSettingData()
        ' Only the first character is parsed: "3,C:/a.bmp" gives slot 3. A non-digit first
        ' character makes Parse throw.
        imageSelectNo = Integer.Parse(SettingData.Substring(0, 1))
        Select Case imageSelectNo
            Case 0
                Me.rdImageSelect0.Checked = True
            Case 1
                Me.rdImageSelect1.Checked = True
            Case 2
                Me.rdImageSelect2.Checked = True
            Case 3
                Me.rdImageSelect3.Checked = True
            Case 4
                Me.rdImageSelect4.Checked = True
            Case 5
                Me.rdImageSelect5.Checked = True
            Case 6
                Me.rdImageSelect6.Checked = True
            Case 7
                Me.rdImageSelect7.Checked = True
            Case 8
                Me.rdImageSelect8.Checked = True
        End Select
        ' Substring(2) skips the digit and comma; in the example above the filename becomes
        ' "C:\a.bmp".
        _PictureFilename = SettingData.Substring(2).Replace("/", "\")
        Call ShowAllPicture()
        ' The base load runs after the slot and filename are restored.
        MyBase.LoadSettingData()
    End Sub

    Protected Overrides Function SaveSettingData() As Boolean
        ' Writes the same "<digit>,<path>" layout that LoadSettingData reads, with backslashes
        ' stored as slashes.
        SettingData = Me.imageSelectNo.ToString("0") & ","
        SettingData &= Me._PictureFilename.Replace("\", "/")
        Return True

    End Function
#End Region

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        Me.grpFileSelect.TitleText = Me.GetText("FileSelect")
        Me.lblFileName.Text = Me.GetText("FileName")
        Me.grpImageSelect.TitleText = Me.GetText("ImageSelect")
        Me.btnImgUpdate.Text = Me.GetText("ImageUpdate")
        Me.btnImgDelete.Text = Me.GetText("ImageDelete")
        ' The filter label comes from the text data; the pattern matches .bmp files and
        ' single-letter b, f or z extensions.
        Dim filenameFilter As String = Me.GetText("SelectImageBitmap") & "|*.bmp;*.[bfz]"
        dlgFilePath.Filter = filenameFilter
    End Sub
#Region "・・・Local picture"
    Private ReadOnly Property htbl() As System.Collections.Hashtable
        Get
            ' The cache belongs to the owner form, so it outlives this dialog; OwnerForm must be a
            ' PictureWindow or the cast throws.
            Return CType(Me.OwnerForm, PictureWindow).htbl
        End Get
    End Property
    ''' <summary>
    ''' Works only in remote operation; it lists the *.bmp files in the folder and maps each one to
    ''' a new temp file.
    ''' </summary>
    Private Sub GetLocalPictureFolder(ByVal folderName As String)
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = False Then Exit Sub
        Dim flist() As String = Nothing
        FZ_FormBase.FZ_FormBase.GetFileList(IO.Path.Combine(folderName, "*.bmp"), 1, flist)
        For Each fName As String In flist
            ' Keeps the text before the first backslash of each list entry as the file name.
            Dim dataFilename As String = fName.Split("\"c)(0)
            Dim fullDataFilename As String = IO.Path.Combine(folderName, dataFilename)
            ' GetTempFileName creates a new empty temp file on each call.
            Dim tmpFilename As String = IO.Path.GetTempFileName
            If FZ_FormBase.FZ_FormBase.GetFile(fullDataFilename, tmpFilename) = False Then
                ' An older mapping has its temp file deleted and its key removed before the new
                ' one is added, so Add does not meet the same key.
                If htbl.ContainsKey(fullDataFilename) Then
                    Try
                        IO.File.Delete(CStr(htbl(fullDataFilename)))
                        htbl.Remove(fullDataFilename)
                    Catch ex As Exception

                    End Try
                End If
                htbl.Add(fullDataFilename, tmpFilename)
            End If
        Next
    End Sub
    Private Sub GetLocalPictureFile(ByVal srcFileName As String)
        ' In local operation the copied file is read directly, so no mapping is made.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = False Then Exit Sub
        Dim tmpFilename As String = IO.Path.GetTempFileName
        ' The mapping is recorded only when GetFile returns False.
        If FZ_FormBase.FZ_FormBase.GetFile(srcFileName, tmpFilename) = False Then
            If htbl.ContainsKey(srcFileName) Then
                Try
                    IO.File.Delete(CStr(htbl(srcFileName)))
                    htbl.Remove(srcFileName)
                Catch ex As Exception

                End Try
            End If
            htbl.Add(srcFileName, tmpFilename)
        End If
    End Sub
#End Region

End Class
