''' <summary>
''' Shows an OK (jg = 1) or NG (jg = -1) judgement for an image file and lets the user choose an
''' outcome, which the caller reads after the form closes through MoveImage, ProcContinue and
''' MoveFileName. The adjust button leaves both flags false. The void button sets only ProcContinue.
''' The move button sets both flags once the destination passes its checks. An empty file name, or
''' one starting with "!", disables the move controls.
''' </summary>
Public Class JudgeMonitorForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Public ImageFile As String
    ''' <summary>
    ''' Both flags start false, so closing the form without any of the three buttons reports the
    ''' same outcome as the adjust button.
    ''' </summary>
    Dim move_image As Boolean = False
    Dim cont_proc As Boolean = False

    Public ReadOnly Property MoveImage() As Boolean
        Get
            Return move_image
        End Get
    End Property

    Public ReadOnly Property ProcContinue() As Boolean
        Get
            Return cont_proc
        End Get
    End Property

    Public Property MovePath() As String
        Get
            Return FolderBrowser1.FolderName
        End Get
        Set(ByVal value As String)
            FolderBrowser1.FolderName = value
        End Set
    End Property

    Public ReadOnly Property MoveFileName() As String
        Get
            ' Joins the chosen folder with the last path segment of ImageFile, e.g. folder
            ' "D:\Save" and "C:\img\a.bmp" give "D:\Save\a.bmp".
            Return FolderBrowser1.FolderName & "\" & GetFileName(ImageFile)
        End Get
    End Property

    Public Sub New(ByVal filename As String, ByVal jg As Integer)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.OpenTextData("FZ-PanDA")
        Me.ImageFile = filename
        ' Any other jg value leaves the result label with its designer text.
        Select Case jg
            Case 1
                ｌblResultMsg.Text = Me.GetText("JudgeMonitor1") & "OK" & Me.GetText("JudgeMonitor2")
            Case -1
                ｌblResultMsg.Text = Me.GetText("JudgeMonitor1") & "NG" & Me.GetText("JudgeMonitor2")
        End Select
        FolderBrowser1.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.Root)
        '---------------------------------------------------------------------------------------------------------
        'HMDからparameter.xmlにある表示名称データを取得し、表示名称を置き換える
        '---------------------------------------------------------------------------------------------------------
        Me.btnAdjust.Text = Me.GetText("JudgeMonitorBtn0")
        Me.btnMoveImage.Text = Me.GetText("JudgeMonitorBtn1")
        Me.btnVoid.Text = Me.GetText("JudgeMonitorBtn2")
        Me.LabelEx3.Text = Me.GetText("JudgeMonitorMoveImageTo")
        Me.Text = Me.GetText("JudgeMonitorTitle")

        ' With no file there is nothing to move, so the destination folder is cleared and
        ' disabled.
        If String.IsNullOrEmpty(Me.ImageFile) Then
            Me.lblFileName.Text = ""
            Me.btnMoveImage.Enabled = False
            Me.FolderBrowser1.FolderName = ""
            Me.FolderBrowser1.Enabled = False
            Me.LabelEx3.Enabled = False
        Else
            ' Substring(0, 1) is reached only for a non-empty name; a leading "!" shows the name
            ' without it but still blocks moving.
            If Me.ImageFile.Substring(0, 1) = "!" Then
                lblFileName.Text = ImageFile.Substring(1)
                btnMoveImage.Enabled = False
                FolderBrowser1.FolderName = ""
                FolderBrowser1.Enabled = False
                LabelEx3.Enabled = False
            Else
                Me.lblFileName.Text = GetFileName(Me.ImageFile)
            End If
        End If

    End Sub

    Private Sub ImageButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjust.Click
        Me.Close()
        Me.move_image = False
        Me.cont_proc = False
    End Sub
    Private Sub ImageButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveImage.Click
        ' Exact string comparison, so moving into the file's own folder is refused before any
        ' overwrite prompt.
        If Me.MoveFileName = Me.ImageFile Then
            FZ_CustomControl.MessageDialog.Show(Me.GetText("JudgeMonitorMoveErr0"), Me.GetText("JudgeMonitorBtn1"))
            Exit Sub
        End If

        If IO.File.Exists(Me.MoveFileName) Then
            Select Case FZ_CustomControl.MessageDialog.Show(Me.GetText("JudgeMonitorOverwriteConfirm1") & ControlChars.CrLf & _
                                                        Me.GetText("JudgeMonitorOverwriteConfirm2"), Me.GetText("JudgeMonitorBtn1"), MessageBoxButtons.YesNo)
                ' Answering No returns without setting the flags, leaving the form open for
                ' another choice.
                Case DialogResult.No
                    Exit Sub
                Case Else

            End Select
        End If

        Me.move_image = True
        Me.cont_proc = True
        Me.Close()
    End Sub

    Private Function GetFileName(ByVal FullPath As String) As String
        Dim t() As String
        ' Takes the text after the last backslash; a name without one is returned whole.
        t = FullPath.Split("\".ToCharArray)
        Try
            Return t(t.Length - 1)
        Catch
            Return ""
        End Try

    End Function

    Private Sub JudgeMonitorForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the text data opened in the constructor, whichever way the form was closed.
        Me.CloseTextData()
    End Sub

    ''' <summary>
    ''' Reports "continue without moving": ProcContinue is true while MoveImage stays false.
    ''' </summary>
    Private Sub ImageButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoid.Click
        move_image = False
        cont_proc = True
        Me.Close()
    End Sub
End Class
