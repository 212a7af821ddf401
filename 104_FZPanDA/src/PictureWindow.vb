Imports FZ_FormBase
Public Class PictureWindow

    ''' <summary>
    ''' Maps a source path in the picture folder to the temporary file that CreateImage opens in its
    ''' place; PictureWindow_FormClosed deletes every value when the form closes.
    ''' </summary>
    Public htbl As New Hashtable

    ' データ生成をユーザーが意識する必要の無いように、隠蔽している
    Private _PictureIndex As Integer
    Private _PictureFilename As String

    Protected Overrides Sub MakeSettingData()
        ' Stored as index, a comma, then the path with backslashes turned into slashes. For
        ' example, index 2 and "Picture\A.bmp" become "2,Picture/A.bmp". SettingDataChange parses
        ' this format back.
        SettingData = _PictureIndex.ToString & "," & _PictureFilename.Replace("\", "/")
    End Sub
    Dim pathPictWin As String = System.IO.Path.Combine(GetFzPath(FzPathKind.Net), "pictWin")

    Protected Overrides Sub SettingProc()

        '' CE_VERSIONにおけるUSBメモリ常駐のデータは、内蔵されている程で問題が無い？！
        If Not IsCE_Local() Then
            MyBase.SettingProc()
        End If

    End Sub

    Private Function IsCE_Local() As Boolean
        Dim al() As String = Nothing
        GetDriveList(al)
        Return (0 = al.Length)
    End Function

    Private originalImage As System.Drawing.Bitmap
    Private hRatio As Double
    Private vRatio As Double

    Protected Overrides Sub SettingDataChange()
        If SettingData = "" Then
            SettingData = DefaultSetting
        End If
        Try
            Dim filename As String = ""
            ' Only the first character is read as the index, so the path must start at offset 2
            ' after a single-digit index and the comma. For example, "0,Picture/Picture.bmp" gives
            ' index 0 and "Picture\Picture.bmp", and the first file tried is "0.bmp" in
            ' pathPictWin. A value with no leading digit is taken as a path relative to
            ' GetCoreRAPath, with index 0.
            If IsNumeric(SettingData.Substring(0, 1)) Then
                _PictureIndex = Integer.Parse(SettingData.Substring(0, 1))
                _PictureFilename = SettingData.Substring(2).Replace("/", "\")
                filename = System.IO.Path.Combine(pathPictWin, _PictureIndex.ToString("0") + ".bmp")

            Else
                _PictureIndex = 0
                _PictureFilename = SettingData.Replace("/", "\")

                filename = System.IO.Path.Combine(GetCoreRAPath, _PictureFilename)
            End If
            ' If the first candidate file does not exist, the filename is loaded from
            ' GetCoreRAPath instead.
            If IsExistFile(filename) Then
                originalImage = CreateImage(filename)
            Else
                Dim pictPath As String = System.IO.Path.Combine(GetCoreRAPath, _PictureFilename)
                originalImage = CreateImage(pictPath)
            End If
            ' The size is reduced by its GCD, so 640x480 (GCD 160) gives hRatio 4 and vRatio 3.
            hRatio = originalImage.Width / GCD(originalImage.Width, originalImage.Height)
            vRatio = originalImage.Height / GCD(originalImage.Width, originalImage.Height)
        Catch
            originalImage = Nothing
            hRatio = 1
            vRatio = 1
        End Try
    End Sub

    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Return "0,Picture/Picture.bmp"
        End Get
    End Property

    Private Sub PictureBox_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox.Paint

        If originalImage Is Nothing Then Exit Sub
        Dim g As Graphics = e.Graphics


        ' Windowの大きさに合わせた矩形情報を作る
        Dim rectangle As Rectangle
        ' Fits the largest box with the image's aspect ratio into the client area, anchored at the
        ' top-left. For a 400x400 client and 4:3, 400*3/4=300 is less than 400, so the box is 400
        ' wide and 300 high.
        If Me.ClientRectangle.Width * vRatio / hRatio >= Me.ClientRectangle.Height Then
            rectangle = New Rectangle(0, 0, Me.ClientRectangle.Height / vRatio * hRatio, Me.ClientRectangle.Height)
        Else
            rectangle = New Rectangle(0, 0, Me.ClientRectangle.Width, Me.ClientRectangle.Width / hRatio * vRatio)
        End If

        g.DrawImage(originalImage, rectangle, New Rectangle(0, 0, originalImage.Width, originalImage.Height), GraphicsUnit.Pixel)
        g = Nothing
    End Sub

    Private Function CreateImage(ByVal filename As String) As System.Drawing.Image
        ' A path fetched to a local temporary copy is swapped for that copy.
        If htbl.ContainsKey(filename) Then
            filename = htbl.Item(filename)
        End If
        'Using文を使用し、リソースを自動的に解放する
        Using fs As New System.IO.FileStream( _
            filename, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            '画像ファイルを読み込む
            Using img As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                ' Copying into a new Bitmap keeps the image usable after both Using blocks dispose
                ' the stream and close the file.
                Return New System.Drawing.Bitmap(img)
            End Using
        End Using
    End Function

    Private Sub PictureWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetLocalPictureFolder(pathPictWin)

    End Sub

    Private Sub PictureWindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        For Each key As Object In htbl.Values
            Try
                System.IO.File.Delete(key)
            Catch ex As Exception
            End Try
        Next
    End Sub

    Private Sub GetLocalPictureFolder(ByVal folderName As String)
        ' Picture files are fetched only when IsRemoteOperation returns nonzero.
        If IsRemoteOperation() = 0 Then
            Exit Sub
        End If

        Dim files() As String = Nothing
        Call FZ_FormBase.FZ_FormBase.GetFileList(System.IO.Path.Combine(folderName, "*.bmp"), 1, files)

        Dim destFilename As String

        For Each file As String In files
            ' Only the text before the first backslash of each listed entry is used as the file
            ' name within folderName.
            Dim folder As String = file.Split("\"c)(0)
            Dim srcFilename As String = System.IO.Path.Combine(folderName, folder)
            destFilename = System.IO.Path.GetTempFileName()
            If Not GetFile(srcFilename, destFilename) Then
                ' Any earlier copy for the same source is deleted and its key removed first,
                ' because Hashtable.Add throws on a duplicate key.
                If htbl.ContainsKey(srcFilename) Then
                    Try
                        System.IO.File.Delete(htbl.Item(srcFilename))
                        htbl.Remove(srcFilename)
                    Catch ex As Exception
                    End Try
                End If
                htbl.Add(srcFilename, destFilename)
            End If
        Next
    End Sub
End Class
