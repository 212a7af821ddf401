' Drives a dialog that picks up to four image files, each with a camera number and a capture
' number, and previews one of them. Load reads the file count and file names from unit data,
' enables as many image panels as the count asks, and sets each slot's capture range from its file
' type. Each file's ValueChanged handler repeats that per-slot setup when the file changes.
' IfzBfzCheck sorts a name by its last three characters; BfzGetCaptureNoMax counts captures for
' BFZ files, while IFZ limits come from stored unit data. The radio buttons and the file count
' choose which sub image imgMain shows, and the zoom is refit after each change.
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports System.IO
Partial Public Class NormalForm

    ''' <summary>
    ''' Highest camera index searched by BfzGetCaptureNoMax, so camera numbers 0 to 15, sixteen in
    ''' all, are tried for each capture.
    ''' </summary>
    Private Const MAX_CAMERANO As Integer = 15

    Private Sub NormalForm_Load(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles MyBase.Load
        'プレビュー
        imgMain.magnification = -1
        imgMain.unitNo = unitNo
        tabImage.Text = GetText("tabImage")
        'TabSwitchButtons初期化
        tsbNormal.TabControl = tcNormal

        'File初期化
        file0.Filter = GetText("dlgFileDialog")
        file1.Filter = GetText("dlgFileDialog")
        file2.Filter = GetText("dlgFileDialog")
        file3.Filter = GetText("dlgFileDialog")
        file0.RootFolder = GetFzPath(FzPathKind.FZ0PATH)
        file1.RootFolder = GetFzPath(FzPathKind.FZ0PATH)
        file2.RootFolder = GetFzPath(FzPathKind.FZ0PATH)
        file3.RootFolder = GetFzPath(FzPathKind.FZ0PATH)

        'データの読み込み
        vsFileNum.Value = Me.UnitDataN("fileNum")
        file0.FileName = Me.UnitDataS("file0")
        file1.FileName = Me.UnitDataS("file1")
        file2.FileName = Me.UnitDataS("file2")
        file3.FileName = Me.UnitDataS("file3")
        FileNumChanged()
        '各VSCameraNoは該当ファイルのカメラ台数に制限する
        vsCameraNo0.Enabled = IfzBfzCheck(file0.FileName)
        vsCameraNo1.Enabled = IfzBfzCheck(file1.FileName)
        vsCameraNo2.Enabled = IfzBfzCheck(file2.FileName)
        vsCameraNo3.Enabled = IfzBfzCheck(file3.FileName)
        vsCaptureNo0.Enabled = IfzBfzCheck(file0.FileName)
        vsCaptureNo1.Enabled = IfzBfzCheck(file1.FileName)
        vsCaptureNo2.Enabled = IfzBfzCheck(file2.FileName)
        vsCaptureNo3.Enabled = IfzBfzCheck(file3.FileName)

        ' For a BFZ file the limit comes from counting its bitmaps, and a stored capture number
        ' above the new limit falls back to 0; for example, a limit of 1 with a stored value of 3
        ' resets it to 0.
        If IfzBfzCheck(file0.FileName) = 2 Then
            vsCaptureNo0.MaxValue = BfzGetCaptureNoMax(file0.FileName)
            If vsCaptureNo0.Value > vsCaptureNo0.MaxValue Then
                vsCaptureNo0.Value = 0
            End If
        End If
        If IfzBfzCheck(file1.FileName) = 2 Then
            vsCaptureNo1.MaxValue = BfzGetCaptureNoMax(file1.FileName)
            If vsCaptureNo1.Value > vsCaptureNo1.MaxValue Then
                vsCaptureNo1.Value = 0
            End If
        End If
        If IfzBfzCheck(file2.FileName) = 2 Then
            vsCaptureNo2.MaxValue = BfzGetCaptureNoMax(file2.FileName)
            If vsCaptureNo2.Value > vsCaptureNo2.MaxValue Then
                vsCaptureNo2.Value = 0
            End If
        End If
        If IfzBfzCheck(file3.FileName) = 2 Then
            vsCaptureNo3.MaxValue = BfzGetCaptureNoMax(file3.FileName)
            If vsCaptureNo3.Value > vsCaptureNo3.MaxValue Then
                vsCaptureNo3.Value = 0
            End If
        End If
        ' IFZ files take their limit from unit data keys ifzCaptureNoMax0 to 3 rather than from
        ' the file; only one of the two blocks can apply per slot because the check returns a
        ' single value.
        If IfzBfzCheck(file0.FileName) = 1 Then
            vsCaptureNo0.MaxValue = Me.UnitDataN("ifzCaptureNoMax0")
            If vsCaptureNo0.Value > vsCaptureNo0.MaxValue Then
                vsCaptureNo0.Value = 0
            End If
        End If
        If IfzBfzCheck(file1.FileName) = 1 Then
            vsCaptureNo1.MaxValue = Me.UnitDataN("ifzCaptureNoMax1")
            If vsCaptureNo1.Value > vsCaptureNo1.MaxValue Then
                vsCaptureNo1.Value = 0
            End If
        End If
        If IfzBfzCheck(file2.FileName) = 1 Then
            vsCaptureNo2.MaxValue = Me.UnitDataN("ifzCaptureNoMax2")
            If vsCaptureNo2.Value > vsCaptureNo2.MaxValue Then
                vsCaptureNo2.Value = 0
            End If
        End If
        If IfzBfzCheck(file3.FileName) = 1 Then
            vsCaptureNo3.MaxValue = Me.UnitDataN("ifzCaptureNoMax3")
            If vsCaptureNo3.Value > vsCaptureNo3.MaxValue Then
                vsCaptureNo3.Value = 0
            End If
        End If

        ' Done after every selector has its limits, so the preview starts on sub image 0 through
        ' the shared radio button handler.
        rdoImage0.Checked = True
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'ダイアログ終了
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'ダイアログ終了
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        'ヘルプファイル表示
        ShowHelp(GetText("HelpFile"))

    End Sub

    'タブページにコントロールボタン(OK/Cancel/Help)を設置
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim selectedTab As Integer
        selectedTab = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no tab is selected, and the guard keeps it out of TabPages.
        ' Adding a control to another Controls collection takes it from its old parent, so OK,
        ' Cancel and Help move onto whichever tab is showing.
        If selectedTab >= 0 Then
            tcNormal.TabPages(selectedTab).Controls.Add(btnOK)
            tcNormal.TabPages(selectedTab).Controls.Add(btnCancel)
            tcNormal.TabPages(selectedTab).Controls.Add(btnHelp)
        End If
    End Sub

    '*************
    '* 【画像数】 *
    '*************
    Private Sub vsFileNum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vsFileNum.ValueChanged
        ' Panels are updated first. Select Case True then takes the first checked radio button; if
        ' none is checked, subNo keeps its previous value.
        Call FileNumChanged()

        Select Case True
            Case rdoImage0.Checked = True
                imgMain.subNo = 0
            Case rdoImage1.Checked = True
                imgMain.subNo = 1
            Case rdoImage2.Checked = True
                imgMain.subNo = 2
            Case rdoImage3.Checked = True
                imgMain.subNo = 3
        End Select

        'ズームフィット
        imgMain.SetZoomFit()
        ' The zoom control is given imgMain again after the fit, as rdoImage_CheckedChanged also
        ' does.
        zoomMain.ImageWindow = imgMain
    End Sub

    Private Sub FileNumChanged()
        ' Enables panels 0 through count minus 1; a count of 3 enables pnlImage0 to pnlImage2 and
        ' disables pnlImage3. Values outside 1 to 4 match no case and leave the panels unchanged.
        Select Case vsFileNum.Value
            Case 1
                pnlImage0.Enabled = True
                pnlImage1.Enabled = False
                pnlImage2.Enabled = False
                pnlImage3.Enabled = False
            Case 2
                pnlImage0.Enabled = True
                pnlImage1.Enabled = True
                pnlImage2.Enabled = False
                pnlImage3.Enabled = False
            Case 3
                pnlImage0.Enabled = True
                pnlImage1.Enabled = True
                pnlImage2.Enabled = True
                pnlImage3.Enabled = False
            Case 4
                pnlImage0.Enabled = True
                pnlImage1.Enabled = True
                pnlImage2.Enabled = True
                pnlImage3.Enabled = True
        End Select
    End Sub

    'FileNameがIFZの場合は1、BFZの場合は2、その他の場合は0を返します。
    Private Function IfzBfzCheck(ByVal filename As String) As Integer

        ' Names shorter than three characters return 0 before Substring could go out of range.
        If filename.Length < 3 Then
            Return 0
        Else
            ' Compares the last three characters after ToUpper, so case is ignored and no dot is
            ' required: "scene.ifz" and "SCENEIFZ" both give 1, and "a.BFZ" gives 2.
            If filename.ToUpper.Substring(filename.Length - 3, 3) = "IFZ" Then
                Return 1
            ElseIf filename.ToUpper.Substring(filename.Length - 3, 3) = "BFZ" Then
                Return 2
            Else
                Return 0
            End If
        End If

    End Function

    ''' <summary>
    ''' Repeats the slot 0 setup from NormalForm_Load whenever the file changes, then refits the
    ''' zoom.
    ''' </summary>
    Private Sub file0_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles file0.ValueChanged
        'fileに応じて、該当カメラ台数の制限
        vsCameraNo0.Enabled = IfzBfzCheck(file0.FileName)
        vsCaptureNo0.Enabled = IfzBfzCheck(file0.FileName)

        If IfzBfzCheck(file0.FileName) = 2 Then
            vsCaptureNo0.MaxValue = BfzGetCaptureNoMax(file0.FileName)
            If vsCaptureNo0.Value > vsCaptureNo0.MaxValue Then
                vsCaptureNo0.Value = 0
            End If
        End If

        If IfzBfzCheck(file0.FileName) = 1 Then
            vsCaptureNo0.MaxValue = Me.UnitDataN("ifzCaptureNoMax0")
            If vsCaptureNo0.Value > vsCaptureNo0.MaxValue Then
                vsCaptureNo0.Value = 0
            End If
        End If

        'ズームフィット
        zoomMain.FitImage()

    End Sub


    ''' <summary>
    ''' Slot 1 version of file0_ValueChanged; the IFZ limit comes from ifzCaptureNoMax1.
    ''' </summary>
    Private Sub file1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles file1.ValueChanged
        'fileに応じて、該当カメラ台数の制限
        vsCameraNo1.Enabled = IfzBfzCheck(file1.FileName)
        vsCaptureNo1.Enabled = IfzBfzCheck(file1.FileName)

        If IfzBfzCheck(file1.FileName) = 2 Then
            vsCaptureNo1.MaxValue = BfzGetCaptureNoMax(file1.FileName)
            If vsCaptureNo1.Value > vsCaptureNo1.MaxValue Then
                vsCaptureNo1.Value = 0
            End If
        End If

        If IfzBfzCheck(file1.FileName) = 1 Then
            vsCaptureNo1.MaxValue = Me.UnitDataN("ifzCaptureNoMax1")
            If vsCaptureNo1.Value > vsCaptureNo1.MaxValue Then
                vsCaptureNo1.Value = 0
            End If
        End If

        'ズームフィット
        zoomMain.FitImage()

    End Sub

    ''' <summary>
    ''' Slot 2 version of file0_ValueChanged; the IFZ limit comes from ifzCaptureNoMax2.
    ''' </summary>
    Private Sub file2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles file2.ValueChanged
        'fileに応じて、該当カメラ台数の制限
        vsCameraNo2.Enabled = IfzBfzCheck(file2.FileName)
        vsCaptureNo2.Enabled = IfzBfzCheck(file2.FileName)

        If IfzBfzCheck(file2.FileName) = 2 Then
            vsCaptureNo2.MaxValue = BfzGetCaptureNoMax(file2.FileName)
            If vsCaptureNo2.Value > vsCaptureNo2.MaxValue Then
                vsCaptureNo2.Value = 0
            End If
        End If

        If IfzBfzCheck(file2.FileName) = 1 Then
            vsCaptureNo2.MaxValue = Me.UnitDataN("ifzCaptureNoMax2")
            If vsCaptureNo2.Value > vsCaptureNo2.MaxValue Then
                vsCaptureNo2.Value = 0
            End If
        End If

        'ズームフィット
        zoomMain.FitImage()

    End Sub

    ''' <summary>
    ''' Slot 3 version of file0_ValueChanged; the IFZ limit comes from ifzCaptureNoMax3.
    ''' </summary>
    Private Sub file3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles file3.ValueChanged
        'fileに応じて、該当カメラ台数の制限
        vsCameraNo3.Enabled = IfzBfzCheck(file3.FileName)
        vsCaptureNo3.Enabled = IfzBfzCheck(file3.FileName)

        If IfzBfzCheck(file3.FileName) = 2 Then
            vsCaptureNo3.MaxValue = BfzGetCaptureNoMax(file3.FileName)
            If vsCaptureNo3.Value > vsCaptureNo3.MaxValue Then
                vsCaptureNo3.Value = 0
            End If
        End If

        If IfzBfzCheck(file3.FileName) = 1 Then
            vsCaptureNo3.MaxValue = Me.UnitDataN("ifzCaptureNoMax3")
            If vsCaptureNo3.Value > vsCaptureNo3.MaxValue Then
                vsCaptureNo3.Value = 0
            End If
        End If

        'ズームフィット
        zoomMain.FitImage()
    End Sub

    'ラジオボタンチェックイベント
    Private Sub rdoImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoImage0.CheckedChanged, rdoImage1.CheckedChanged, _
            rdoImage2.CheckedChanged, rdoImage3.CheckedChanged

        Dim rdo As RadioButtonEx
        ' All four radio buttons share this handler. The cast expects sender to be a
        ' RadioButtonEx, and its Value becomes the sub image number.
        rdo = CType(sender, RadioButtonEx)

        ' Unchecked senders are ignored, so the preview follows only the button that became
        ' checked.
        If rdo.Checked = True Then
            imgMain.subNo = rdo.Value
            'ズームフィット
            imgMain.SetZoomFit()
            zoomMain.ImageWindow = imgMain
        End If
    End Sub

    'BfzのCaptureNo最大数
    Private Function BfzGetCaptureNoMax(ByVal filePath As String) As Integer
        'BfzのBitMapファイルの数-bitMapファイルの数(カメラ分)=該当カメラ数撮像のあった数
        'name=CaptureNO_Camera0～Camera15をカウントしていき、既定の枚数に達した場合は終了
        'カットされた数を返す(※ファイル名及び内容は確認出来ないので破損している場合不正検出する可能性あり)

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim bitMapFiles() As String = Nothing
        Dim bitMapFilesTmp() As String = Nothing

        Dim countBfz As Integer = 0
        Dim countCaptureNo As Integer = 0


        'file情報
        GetFileList(Path.Combine(filePath, "*.bmp"), 1, bitMapFiles)
        'bitMap総数
        countBfz = bitMapFiles.Length
        ' With no bitmaps the limit is 0.
        If countBfz = 0 Then
            Return 0
        End If

        'Captureを取り出し
        Dim captureNoFiles(countBfz - 1) As String
        ' Only the text before the first backslash of each entry is kept, so entries are compared
        ' by their leading segment.
        For i = 0 To countBfz - 1
            bitMapFilesTmp = bitMapFiles(i).Split("\"c)
            captureNoFiles(i) = bitMapFilesTmp(0)
        Next

        ' Both counters start at -1. cameraCount is never reset, so it is a running total of
        ' matches over all captures so far, and captureCount holds that total as it stood after
        ' the previous capture.
        Dim captureCount As Integer = -1
        Dim cameraCount As Integer = -1
        For j = 0 To countBfz - 1 'Captureの総数分ループ
            'j番目のCaptureの個数を数える
            For k = 0 To MAX_CAMERANO
                For i = 0 To countBfz - 1
                    ' Capture j is searched for Input{j}_Camera{k}.bmp with k from 0 to
                    ' MAX_CAMERANO; duplicate entries in the list each count.
                    If captureNoFiles(i) = "Input" & j.ToString & "_Camera" & k.ToString & ".bmp" Then
                        cameraCount += 1
                    End If
                Next
            Next
            '今回のCapture個数が前回のcapture個数を下回った場合
            If captureCount >= cameraCount Then
                Exit For
            End If
            '個数の受け渡し
            countCaptureNo += 1
            captureCount = cameraCount
        Next
        ' Caps the count at 10000 captures, so at most 9999 is returned.
        If countCaptureNo > 10000 Then
            countCaptureNo = 10000
        End If
        ' Returns the highest capture index, one less than the count. That is 1 in the example
        ' above, and -1 when capture 0 is missing, in which case callers reset their capture value
        ' to 0.
        Return countCaptureNo - 1

    End Function

End Class
