Imports System.Globalization

Partial Class NormalForm

    ' The tabs of the white balance (colour cameras only), the XY calibration and the lens.
    Private Const IMAGE_SET_INS As Integer = TypeCommonMacro.NormalTabNo.WHITEBALANCE_INDEX
    Private Const IMAGE_SET_CAM As Integer = TypeCommonMacro.NormalTabNo.CALIBRATION_INDEX
    Private Const FIGURE_SET_FHV As Integer = TypeCommonMacro.NormalTabNo.FOCUS_INDEX

    ''' <summary>
    ''' Lists the calibration points the unit holds ("calibSpecifyingPoint": the count, then x, y
    ''' of the image and x, y of the actual position of each point), as btnMakeCalib_Click sends them.
    ''' </summary>
    Private Sub DataSavePoint()
        Dim ci As New CultureInfo("ja-JP")
        Dim values() As String = UnitDataS("calibSpecifyingPoint").Split(","c)
        Dim count As Integer
        lstPointSet.Items.Clear()
        If Not Integer.TryParse(values(0), count) Then Return
        For i As Integer = 0 To count - 1
            If values.Length < 5 + i * 4 Then Exit For
            Dim item As New ListViewItem(i.ToString())
            item.SubItems.Add("(" & values(1 + i * 4) & "," & values(2 + i * 4) & ")")
            item.SubItems.Add("(" & values(3 + i * 4) & "," & values(4 + i * 4) & ")")
            lstPointSet.Items.Add(item)
        Next
        btnEdit.Enabled = lstPointSet.Items.Count > 0
        btnDelete.Enabled = lstPointSet.Items.Count > 0
        btnMakeCalib.Enabled = lstPointSet.Items.Count >= 2
    End Sub

    ''' <summary>Before the camera changes: the image of the camera left is taken again with its settings.</summary>
    Private Sub CheckCameraImageStatus()
        FZ_FormBase.FZ_FormBase.ImageUpdate()
    End Sub

End Class
