''' <summary>
''' Shows the free and total space of each drive on the machine and lets the user eject USB drives.
''' On load it opens the "FZ-PanDA" text data and sets the captions. If the DriveInfo system setting
''' is on, it builds one row per drive inside a panel. Each eject button stores its drive path in
''' its Name, and its click handler reads it back and rebuilds the list after a successful eject. On
''' close, the text data opened at load is closed again.
''' </summary>
Public Class DriveInfoForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Shell API call that writes a byte count into the caller's buffer as readable text, such as
    ''' "1.50 GB".
    ''' </summary>
    Private Declare Function StrFormatByteSize64A Lib "SHLWAPI.DLL" _
       (ByVal qdw As Long, _
       ByVal pszBuf As String, _
       ByVal uiBufSize As Integer) As Integer

    ''' <summary>
    ''' OpenTextData must run before SetupMenuLabel and any GetText call, because the captions are
    ''' read from that data. Out-of-memory errors are passed to the shared handler and the form
    ''' closes; other errors only show a message.
    ''' </summary>
    Private Sub CheckMemoryForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' フロント画面のUnitNo取得処理
            Me.OpenTextData("FZ-PanDA")
            Call SetupMenuLabel()

            If FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.DriveInfo) Then
                Call editDriveCapacityList()
            End If

            Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Catch exOM As OutOfMemoryException
            Try
                Call FZ_CustomControl.SharedClass.ExceptionOutOfMemory(exOM, True)
                Me.Close()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Call FZ_SharedClass.ShowMsg(Me.GetText("ErrorTitle"), Me.GetText("ErrorMemory1") & vbCrLf & Me.GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
    Private Sub btn_Click(sender As Object, e As EventArgs)
        Dim btn As FZ_CustomControl.ImageButton = CType(sender, FZ_CustomControl.ImageButton)
        ' Taking the first two characters of the drive path, "E:\" becomes "E:".
        Dim ret As Boolean = FZ_SharedClass.EjectUSBDrive(Strings.Left(btn.Name, 2))
        If ret = True Then
            FZ_CustomControl.MessageDialog.Show(btn.Name & Me.GetText("EjectResultTrue"), Me.GetText("EjectResult"), MessageBoxButtons.OK)
            ' Rebuilding after a successful eject drops the ejected drive from the list.
            Call editDriveCapacityList()
        Else
            FZ_CustomControl.MessageDialog.Show(btn.Name & Me.GetText("EjectResultFalse"), Me.GetText("EjectResult"), MessageBoxButtons.OK)
        End If
    End Sub
    Private Function getFormatByteSize(myFileSize As Decimal) As String

        Dim ret As Integer
        ' The 64-character buffer is filled with nulls, so trimming trailing nulls leaves only the
        ' formatted text; the API's return value is ignored.
        Dim szBuf As String = New String(vbNullChar, 64)

        ret = StrFormatByteSize64A(Convert.ToInt64(myFileSize), szBuf, szBuf.Length)

        Return szBuf.TrimEnd(New Char() {vbNullChar})
    End Function

    Private Sub editDriveCapacityList()

        Dim i As Integer = 0
        Dim iMaxDrive As Integer = FZ_SharedClass.GetDrives.Length
        Dim myDrives(iMaxDrive) As String

        myDrives = FZ_SharedClass.GetDrives

        Dim x As Long
        Dim FreeBytesAvailableToCaller As Long
        Dim TotalNumberOfBytes As Long
        Dim TotalNumberOfFreeBytes As Long
        Dim lb As Windows.Forms.Label
        Dim btn As FZ_CustomControl.ImageButton

        lblDriveCapacityHeader.Visible = True
        ' Disposing a control removes it from its parent's collection, so going from the end keeps
        ' the remaining indexes valid.
        For index As Integer = pnlDriveCapacity.Controls.Count - 1 To 0 Step -1
            pnlDriveCapacity.Controls(index).Dispose()
        Next
        pnlDriveCapacity.Controls.Clear()
        pnlDriveCapacity.Location = New Point(20, lblDriveCapacityHeader.Top + lblDriveCapacityHeader.Height)
        pnlDriveCapacity.Width = Me.Width - 40
        pnlDriveCapacity.Height = 300
        For Each s In myDrives
            ' Drives A to D are never listed, so only other drive letters can appear.
            If s = "A:\" Or s = "B:\" Or s = "C:\" Or s = "D:\" Then
                Continue For
            End If
            x = FZ_SharedClass.GetDiskFreeSpaceEx(s, FreeBytesAvailableToCaller, TotalNumberOfBytes, TotalNumberOfFreeBytes)
            ' Only drives for which the space query returns nonzero get a row, and only those rows
            ' advance i.
            If x <> 0 Then
                lb = New Windows.Forms.Label
                pnlDriveCapacity.Controls.Add(lb)
                lb.Text = s
                lb.Width = 280
                ' Rows are spaced by label height plus 20. With a height of 23, row 0 sits at y=20
                ' and row 1 at y=63.
                lb.Location = New Point(20, (lb.Height + 20) * i + 20)
                lb.Text = lb.Text & Space(12) & getFormatByteSize(CType(TotalNumberOfFreeBytes, Decimal)) & " / " & getFormatByteSize(CType(TotalNumberOfBytes, Decimal))
                If FZ_SharedClass.IsUsbDrive(Strings.Left(s, 2)) Then
                    btn = New FZ_CustomControl.ImageButton
                    pnlDriveCapacity.Controls.Add(btn)
                    AddHandler btn.Click, AddressOf btn_Click
                    ' The button sits 15 pixels above its label's top, next to the label.
                    btn.Location = New Point(320, (lb.Height + 20) * i + 5)
                    btn.Text = Me.GetText("EjectDrive")
                    btn.Width = 80
                    ' The click handler reads the drive path back from this Name.
                    btn.Name = s
                End If
                i += 1
            End If
        Next
        ' With no listed drive, a single "no drive" row is shown instead.
        If i = 0 Then
            lb = New Label
            pnlDriveCapacity.Controls.Add(lb)
            lb.Text = "no drive"
            lb.Width = 280
            lb.Location = New Point(20, (lb.Height + 20) * i + 20)

        End If
        ' The panel height is fixed at 300, so the form height does not depend on how many rows
        ' there are.
        Me.Height = pnlDriveCapacity.Top + pnlDriveCapacity.Height + btnClose.Height + 60

    End Sub

    Private Sub SetupMenuLabel()
        Me.Text = Me.GetText("DriveInfoTitle")
        Me.btnClose.Text = Me.GetText("MenuClose")
        Me.lblDriveCapacityHeader.Text = Me.GetText("CheckDriveCapacityHeder")
    End Sub

    Private Sub btnClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This call is paired with OpenTextData in the load handler.
    ''' </summary>
    Private Sub CheckMemoryForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.CloseTextData()
    End Sub

End Class
