''' <summary>
''' Lets the user pick one layout file from the shared layout gallery or from the gallery of any
''' sub-folder under the layout root, and hands the choice back through GalleryPath. Load gathers
''' both kinds of listing into one array, fills the list view, and closes the dialog with Cancel
''' when nothing was found. The list's selection handler enables OK only while a row is selected. OK
''' copies the selected row's title into the shared field before closing with OK, so callers should
''' read GalleryPath only after an OK result.
''' </summary>
Public Class LayoutGallerySelectForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Keeps its starting value unless OK succeeds; Cancel and the empty-gallery path leave it
    ''' untouched.
    ''' </summary>
    Private m_GalleryPath As String = ""

    Public Property GalleryPath() As String
        Get
            Return m_GalleryPath
        End Get
        Set(ByVal Value As String)
            m_GalleryPath = Value
        End Set
    End Property

    Private Sub LayoutGallerySelectForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call OpenTextData("FZ-PanDA")

        Me.Text = GetText("LayoutGallerySelect")

        lstGallery.Columns.Item(0).Text = GetText("LayoutName")
        lstGallery.Columns.Item(1).Text = GetText("LayoutGallerySelectColSize")
        lstGallery.Columns.Item(2).Text = GetText("LayoutGallerySelectColTimestamp")

        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")

        ' This local hides the GalleryPath property inside Load, so nothing here changes what
        ' callers read back.
        Dim GalleryPath As String = System.IO.Path.Combine(GetFzPath(FzPathKind.LayoutDirectory), "LayoutGallery")
        Dim NowLayoutFile() As String = Nothing
        Call GetFileList(System.IO.Path.Combine(GalleryPath, "*.lod"), 1, NowLayoutFile)

        Dim FzRootDir As String = GetFzPath(FzPathKind.LayoutRoot)
        Dim FzDir As String() = Nothing
        Call GetFileList(System.IO.Path.Combine(FzRootDir, "*"), 2, FzDir)

        For Each dirName As String In FzDir
            ' Only the folder name before the first backslash is used to build the path.
            Dim fzId As String = dirName.Split("\")(0)
            ' The sub-folder's gallery folder is built from its first name segment, e.g.
            ' root\A\LayoutGallery for the entry "A".
            Dim FzGalleryPath As String = System.IO.Path.Combine(System.IO.Path.Combine(FzRootDir, fzId), "LayoutGallery")
            Dim FzLayoutFile() As String = Nothing
            Call GetFileList(System.IO.Path.Combine(FzGalleryPath, "*.lod"), 1, FzLayoutFile)
            ' Each entry gets a colon-joined prefix, so "x.lod\size\time" from folder A becomes
            ' "A:LayoutGallery:x.lod\size\time", and the backslash split in the fill loop stays
            ' unaffected.
            Dim layoutPath() As String = Array.ConvertAll(FzLayoutFile, Function(c) _
                String.Format("{0}:{1}:{2}", fzId, "LayoutGallery", c))
            ' Shared-gallery layouts come first, then each sub-folder's layouts in listing order.
            NowLayoutFile = NowLayoutFile.Concat(layoutPath).ToArray
        Next

        ' With no layouts anywhere, the dialog ends as Cancel before any row is added.
        If NowLayoutFile.Length <= 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("LayoutGallerySelectNone"), GetText("LayoutGallerySelect"))
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If

        ' Layout is suspended so that many adds cause one relayout at ResumeLayout.
        lstGallery.SuspendLayout()
        lstGallery.Items.Clear()
        For Each fileName As String In NowLayoutFile
            ' Each entry splits into name, size and timestamp as fields 0, 1 and 2.
            Dim field() As String = Split(fileName, "\")

            ' Three empty cells are created so that sub-item indexes 0 to 2 exist before they are
            ' filled.
            lstGallery.Items.Add(New System.Windows.Forms.ListViewItem(New String() {"", "", ""}))
            ' Colons become backslashes, so "A:LayoutGallery:x.lod" shows as
            ' A\LayoutGallery\x.lod, while shared entries have no colon and stay bare names.
            lstGallery.Items(lstGallery.Items.Count - 1).SubItems(colTitle.Index).Text = field(0).Replace(":", "\")
            lstGallery.Items(lstGallery.Items.Count - 1).SubItems(colSize.Index).Text = field(1)
            lstGallery.Items(lstGallery.Items.Count - 1).SubItems(colTimestamp.Index).Text = field(2)
            ' Selecting the first row raises SelectedIndexChanged, which enables OK.
            If lstGallery.Items.Count = 1 Then
                lstGallery.Items(0).Selected = True
            End If
        Next
        ' Focus goes to the list so arrow keys and Enter work at once.
        lstGallery.Select()
        lstGallery.ResumeLayout()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try

            ' The title is the returned path: a bare file name for the shared gallery, or
            ' folder\LayoutGallery\file for a sub-folder.
            m_GalleryPath = lstGallery.SelectedItems.Item(0).SubItems(colTitle.Index).Text

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            '예외가 발생했을 경우
            Dim title As String = GetText("ErrorTitle")
            Dim msg As String
            msg = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")
            FZ_SharedClass.ShowMsg(title, msg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel returns without touching m_GalleryPath.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lstGallery_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstGallery.SelectedIndexChanged
        ' OK stays disabled whenever the selection is cleared, which keeps btnOK_Click from
        ' running with no selected row.
        If lstGallery.SelectedItems.Count <= 0 Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub
End Class
