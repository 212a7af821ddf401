''' <summary>
''' Shows a camera connection error message in a dialog that can be expanded to show per-channel
''' camera error details. On load it reads the hardware ID and the hardware function list to decide
''' whether the detail button appears and which of two grids (standard or CXP) to fill. It then
''' records the expanded and collapsed window sizes and starts collapsed. The detail button switches
''' between those two stored sizes. Text data opened on load is closed again when the form closes,
''' and ErrorMessage must be set before the form loads.
''' </summary>
Public Class CameraConnectErrorForm
    ''' <summary>
    ''' Copied into the label during Load, so later changes are not shown.
    ''' </summary>
    Public ErrorMessage As String = ""

    ''' <summary>
    ''' Holds the current expansion state, and the two sizes are set only in Load, before the detail
    ''' button can be clicked.
    ''' </summary>
    Private bExpansion As Boolean = False
    Private sizeShrink As Size
    Private sizeExpansion As Size
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub CameraConnectErrorForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If IsShowDetailButton() = True Then
                btnErrorDetail.Visible = True
            Else
                btnErrorDetail.Visible = False
            End If

            ' Must run before the GetText calls below, and is paired with CloseTextData in
            ' FormClosed.
            OpenTextData("FZ-PanDA")

            btnErrorDetail.Text = GetText("Detail")
            btnErrorDetail.Icon = My.Resources.Expansion

            If IsCXPBoard() = False Then
                ClientSize = New Size(472, 245)
                ' Size includes the window borders, so it is read after ClientSize is set; the
                ' collapsed size is 100 pixels shorter, which hides the lower part of the form
                ' where the grid sits.
                sizeExpansion = Size
                sizeShrink = sizeExpansion + New Size(0, -100)

                dgvErrorDetail.Visible = True
                dgvErrorDetail_CXP.Visible = False

                RefreshDetail()
            Else
                ClientSize = New Size(472, 330)
                sizeExpansion = Size
                ' The CXP grid is taller, so 182 pixels are removed to collapse it.
                sizeShrink = sizeExpansion + New Size(0, -182)

                dgvErrorDetail.Visible = False
                dgvErrorDetail_CXP.Visible = True

                RefreshDetail_CXP()
            End If

            bExpansion = False
            ' The form always opens collapsed, whatever the model.
            Size = sizeShrink

            lblErrorMessage.Text = ErrorMessage

        Catch oEx As OutOfMemoryException
            Try
                ' Only out-of-memory errors are caught here; any other exception leaves Load.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(oEx, True)
                Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    <Flags()> _
    Public Enum ControllerModel
        None = 0        '不明なコントローラーモデル
        PC = 1
        FZ_Series = 2
        FH_Series = 3
        FHV_Series = 4
        UltraFH_Series = 5
    End Enum
    ''' <summary>
    ''' Bits tested against the hardware function list in IsCXPBoard.
    ''' </summary>
    <Flags()> _
    Public Enum HardwareID
        UltraFH = &H40      '64
        CXP_Board = &H80    '128
        GigE_Board = &H100  '256
    End Enum
    Private Function IsShowDetailButton() As Boolean
        ' UltraFH shows the button only with a CXP board; PC, FZ and unmatched models return
        ' False.
        Select Case GetControllerModel()
            Case ControllerModel.FH_Series, ControllerModel.FHV_Series
                Return True
            Case ControllerModel.UltraFH_Series
                If IsCXPBoard() = True Then
                    Return True
                End If
                Exit Select
            Case Else
        End Select
        Return False
    End Function
    Private Function GetControllerModel() As ControllerModel
        ' For example, an ID of 300 gives FH_Series and 400 gives UltraFH_Series; IDs above 511
        ' leave None.
        Dim iHardwareID As Integer = GetSystemInfo(SystemInfoKind.HardwareID)
        Dim oControllerModel As ControllerModel = Nothing
        Select Case iHardwareID
            Case Is < 0 : oControllerModel = ControllerModel.PC
            Case 0 To 255 : oControllerModel = ControllerModel.FZ_Series
            Case 256 To 319 : oControllerModel = ControllerModel.FH_Series
            Case 320 To 383 : oControllerModel = ControllerModel.FHV_Series
            Case 384 To 511 : oControllerModel = ControllerModel.UltraFH_Series
        End Select
        Return oControllerModel
    End Function
    Private Function IsCXPBoard() As Boolean
        Dim iHardwareFunctionList As Integer = GetSystemInfo(SystemInfoKind.HardwareFunctionList)
        ' Both bits must be set: a list of &HC0 returns True, while &H80 alone returns False.
        Dim iCheck As Integer = iHardwareFunctionList And (HardwareID.UltraFH Or HardwareID.CXP_Board)
        If iCheck = (HardwareID.UltraFH Or HardwareID.CXP_Board) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub CameraConnectErrorForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Private Sub btnErrorDetail_Click(sender As Object, e As EventArgs) Handles btnErrorDetail.Click
        bExpansion = Not bExpansion
        If bExpansion = True Then
            Size = sizeExpansion
            btnErrorDetail.Icon = My.Resources.Shrink
        Else
            Size = sizeShrink
            btnErrorDetail.Icon = My.Resources.Expansion
        End If
    End Sub

    Private Sub RefreshDetail()
        ' One row each for CLK, LVAL/DVAL and DMA; column 0 is the label, and columns 1 to 8 are
        ' channels.
        dgvErrorDetail.Rows.Add()
        dgvErrorDetail.Rows.Add()
        dgvErrorDetail.Rows.Add()
        dgvErrorDetail.Rows(0).Cells(0).Value = "CLK"
        dgvErrorDetail.Rows(1).Cells(0).Value = "LVAL/DVAL"
        dgvErrorDetail.Rows(2).Cells(0).Value = "DMA"
        Dim sCameraError As String = ""
        ' Entries are separated by ";" as "channel:clk,lval,dma", with the LVAL/DVAL value in hex.
        ' For example, "2:0,1A,0" stores 0, 26 and 0 at index 2. An entry with one value marks the
        ' channel -1 (N/A), and unlisted channels stay 0 (OK).
        GetSystemData("CameraInfo", "cameraError", sCameraError)
        Dim data() As String
        Dim clk(7) As Integer
        Dim lval_dval(7) As Integer
        Dim dma(7) As Integer
        data = sCameraError.Split(";")
        For Each a In data
            Dim iCh As Integer
            If Integer.TryParse(a.Split(":")(0), iCh) Then
                Dim values() As String = a.Split(":")(1).Split(",")
                If values.Length > 1 Then
                    clk(iCh) = Convert.ToInt32(values(0))
                    lval_dval(iCh) = Convert.ToInt32(values(1), 16)
                    dma(iCh) = Convert.ToInt32(values(2))
                Else
                    clk(iCh) = -1
                    lval_dval(iCh) = -1
                    dma(iCh) = -1
                End If
            End If
        Next
        Dim i As Integer
        ' Array index i is shown in grid column i+1 because column 0 holds the row label.
        For i = 0 To 7 Step 1
            Dim iCh As Integer = i + 1
            dgvErrorDetail.Rows(0).Cells(iCh).Value = DisplayData(clk(i))
            dgvErrorDetail.Rows(1).Cells(iCh).Value = DisplayData(lval_dval(i))
            dgvErrorDetail.Rows(2).Cells(iCh).Value = DisplayData(dma(i))
        Next
        dgvErrorDetail.ClearSelection()
    End Sub
    Private Sub RefreshDetail_CXP()
        Dim sCameraError As String = ""
        ' Each camera entry carries 16 values as four blocks of four, one value per connection C1
        ' to C4 in each block.
        GetSystemData("CameraInfo", "cameraErrorCXP", sCameraError)

        Dim sCamera_FormatString As String = GetText("CameraNo")

        Dim data() As String
        data = sCameraError.Split(";")
        For Each a In data
            Dim iCh As Integer
            If Integer.TryParse(a.Split(":")(0), iCh) Then
                Dim values() As String = a.Split(":")(1).Split(",")
                If values.Length > 1 Then
                    Dim i As Integer
                    ' Adds four rows per camera, and only the first row shows the camera number.
                    For i = 1 To 4 Step 1
                        Dim iRowIndex As Integer = dgvErrorDetail_CXP.Rows.Add()
                        With dgvErrorDetail_CXP.Rows(iRowIndex)
                            If i = 1 Then
                                .Cells(0).Value = String.Format(sCamera_FormatString, iCh)
                            End If
                            .Cells(1).Value = String.Format("C{0}", i)
                            ' For connection i=2, this and the next three cells read values 1, 5,
                            ' 9 and 13.
                            .Cells(2).Value = DisplayData(Convert.ToInt32(values(i - 1 + 0)))
                            .Cells(3).Value = DisplayData(Convert.ToInt32(values(i - 1 + 4)))
                            .Cells(4).Value = DisplayData(Convert.ToInt32(values(i - 1 + 8)))
                            .Cells(5).Value = DisplayData(Convert.ToInt32(values(i - 1 + 12)))
                        End With
                    Next
                End If
            End If

        Next
        dgvErrorDetail_CXP.ClearSelection()
    End Sub
    Private Function DisplayData(ByVal data As Integer) As String
        ' Zero shows OK, positive values show Error, and negative values keep the N/A mark.
        Dim sData As String = GetText("MarkNA")
        Select Case data
            Case 0 : sData = GetText("MarkOK") : Exit Select
            Case Is > 0 : sData = GetText("MarkError") : Exit Select
            Case Else
        End Select
        Return sData
    End Function

    Private Sub dgvErrorDetail_CXP_SelectionChanged(sender As Object, e As EventArgs) Handles dgvErrorDetail_CXP.SelectionChanged
        ' Clearing on every selection change keeps the grid from ever showing a selection.
        dgvErrorDetail_CXP.ClearSelection()
    End Sub
End Class
