' Shows memory figures and, when a USB drive check passes, a list of drive capacities with eject
' buttons for USB drives. On load it opens the text data, sets localized captions, fills the two
' memory labels and may build the drive list. The drive list is rebuilt from scratch each time,
' including after a successful eject, so the panel only holds controls from the latest rebuild.
' Closing the form releases the text data.
Imports FZ_CustomControl
Imports FZ_FormBase
Imports System.Runtime.InteropServices
Public Class CheckMemoryForm
    Inherits FZ_PanDAForm.FZ_PanDAForm


    ''' <summary>
    ''' Shell API that writes a readable size into a caller-supplied ANSI buffer; VBByRefStr passes
    ''' the string as a writable buffer.
    ''' </summary>
    <DllImport("SHLWAPI.DLL", CharSet:=CharSet.Ansi, SetLastError:=True)> _
    Private Shared Function StrFormatByteSize64A(ByVal qdw As Long, _
          <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszBuf As String, _
          ByVal uiBufSize As Integer) As Integer
    End Function
    Private Sub CheckMemoryForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Must run before any GetText call here, and is paired with CloseTextData in
            ' FormClosed.
            OpenTextData("FZ-PanDA")

            SetupMenuLabel()

            'メモリの使用率

            lblValAppMem.Text = GetMemoryInfo(MemoryInfoKind.WorkingSet).ToString
            lblValDataMem.Text = GetMemoryInfo(MemoryInfoKind.PagedSystemMemory).ToString

            ' When the check is true, the drive list takes over and the data memory row is hidden.
            If GetSystemInfo(SystemInfoKind.CheckUsbDrive) Then
                'USBドライブのコントロール生成

                editDriveCapacityList()
                lblDataMem.Visible = False
                lblValDataMem.Visible = False
                LabelEx2.Visible = False
            End If

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Catch ex2 As OutOfMemoryException
            ' Failures while handling out-of-memory or closing are swallowed so no second error is
            ' raised from the handler.
            Try
                SharedClass.ExceptionOutOfMemory(ex2, True)
                Me.Close()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Dim msgString As String = GetText("ErrorTitle")
            Dim msgString2 As String = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")
            FZ_SharedClass.ShowMsg(msgString, msgString2, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
    ''' <summary>
    ''' Shared handler for every eject button: the button Name holds a drive root such as "E:\", so
    ''' Left(...,2) passes "E:" to the eject call. On success the list is rebuilt.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ej As FZ_CustomControl.ImageButton = CType(sender, FZ_CustomControl.ImageButton)
        Dim res As Boolean
        res = FZ_SharedClass.EjectUSBDrive(Strings.Left(ej.Name, 2))
        If res Then
            MessageDialog.Show(ej.Name & GetText("EjectResultTrue"), GetText("EjectResult"), MessageBoxButtons.OK)
            editDriveCapacityList()
        Else
            MessageDialog.Show(ej.Name & GetText("EjectResultFalse"), GetText("EjectResult"), MessageBoxButtons.OK)
        End If
    End Sub
   
    ''' <summary>
    ''' The API fills the 64-char null buffer and the trailing nulls are trimmed off;
    ''' Convert.ToInt64 throws for values outside the Long range.
    ''' </summary>
    Private Function getFormatByteSize(ByVal myFileSize As Decimal) As String
        Dim buf As String = New String(ControlChars.NullChar, 64)
        Dim res As Integer = StrFormatByteSize64A(Convert.ToInt64(myFileSize), buf, buf.Length)
        Return buf.TrimEnd(ControlChars.NullChar)
    End Function
    Private Sub editDriveCapacityList()
        'ドライブ列挙
        Dim dp As Integer = 0


        Dim freeBytesAvailable As Long
        Dim totalNumberOfBytes As Long
        Dim totalNumberOfFreeBytes As Long
        Dim drvArray() As String
        Dim drvCnt As Integer
        Dim drv As String

        'ドライブリストの取得
        drvCnt = FZ_SharedClass.GetDrives.Length
        ReDim drvArray(drvCnt)
        drvArray = FZ_SharedClass.GetDrives()

        lblDriveCapacityHeader.Visible = True
        ' Runs backwards because disposing a child removes it from the collection, which would
        ' shift forward indices.
        For i As Integer = pnlDriveCapacity.Controls.Count - 1 To 0 Step -1
            pnlDriveCapacity.Controls(i).Dispose()
        Next
        pnlDriveCapacity.Controls.Clear()
        pnlDriveCapacity.Location = New Point(20, lblDriveCapacityHeader.Top + lblDriveCapacityHeader.Height)
        pnlDriveCapacity.Width = Me.Width - 40
        pnlDriveCapacity.Height = 300

        For Each drv In drvArray
            ' Exact, case-sensitive match on the root string, so only these four roots are
            ' skipped.
            If drv = "A:\" Or drv = "B:\" Or drv = "C:\" Or drv = "D:\" Then
                Continue For
            End If


            Dim rtn As Long
            rtn = FZ_SharedClass.GetDiskFreeSpaceEx(drv, freeBytesAvailable, totalNumberOfBytes, totalNumberOfFreeBytes)
            ' Zero means the query failed; such drives get no row and do not advance dp.
            If rtn <> 0 Then
                Dim lbl As New Label()
                pnlDriveCapacity.Controls.Add(lbl)
                lbl.Text = drv
                lbl.Width = 280
                ' Row dp sits at (label height + 20) * dp + 20; with a height of 23, row 0 is at y
                ' 20 and row 1 at y 63. The button below sits 15 px higher on the same row.
                lbl.Location = New Point(20, (lbl.Height + 20) * dp + 20)
                ' Shown as free space / total size.
                lbl.Text = lbl.Text & Space(12) & getFormatByteSize(totalNumberOfFreeBytes) & " / " & getFormatByteSize(totalNumberOfBytes)
                If FZ_SharedClass.IsUsbDrive(Strings.Left(drv, 2)) Then
                    Dim btn As New FZ_CustomControl.ImageButton
                    pnlDriveCapacity.Controls.Add(btn)
                    AddHandler btn.Click, AddressOf btn_Click
                    btn.Location = New Point(320, (lbl.Height + 20) * dp + 5)
                    btn.Text = GetText("EjectDrive")
                    btn.Width = 80
                    btn.Name = drv
                End If

                dp += 1
            End If
        Next drv

        ' Placeholder row when no drive was listed.
        If dp = 0 Then
            Dim lbl As New Label()
            pnlDriveCapacity.Controls.Add(lbl)
            lbl.Text = "no drive"
            lbl.Width = 280
            lbl.Location = New Point(20, (lbl.Height + 20) * dp + 20)
        End If

        ' Sizes the form to fit the panel, the close button and a 60 px margin.
        Me.Height = pnlDriveCapacity.Top + pnlDriveCapacity.Height + btnClose.Height + 60
    End Sub
    Private Sub SetupMenuLabel()
        Me.Text = GetText("CheckMemTitle")
        lblAppMem.Text = GetText("CheckMemApp")
        lblDataMem.Text = GetText("CheckMemData")
        btnClose.Text = GetText("MenuClose")
        lblDriveCapacityHeader.Text = GetText("CheckDriveCapacityHeder")
    End Sub

    Private Sub btnClose_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub CheckMemoryForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseTextData()
    End Sub
End Class
