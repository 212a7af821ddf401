' Sets the camera delay count and transfer speed for eight cameras, read from and written to the
' "CameraControl" system data. SetupCount fills listCamera with one row per camera. The row's
' sub-item Tags hold the working values: sub-item 1 holds the raw delay count and sub-item 2 holds
' the speed combo index. Selecting a row copies those Tags into numCount and cmbSpeed. Editing
' either control writes back into the focused row's Tags. SaveCameraSettingData then persists the
' Tags.
Imports FZ_FormBase
Imports FZ_CustomControl
Public Class CameraSettingForm
    Inherits FZ_SysSetFormBase
    ''' <summary>
    ''' Maps a speed combo index to the stored transfer rate: index 0 stores 0 and index 1 stores 2.
    ''' SetupCount applies the reverse mapping when loading.
    ''' </summary>
    Private cameraTransferRateValue() As Integer = {0,2}


    Public Sub New()
        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mustRestart = False
        ' Opens the text data that GetText reads from; it is closed again in Form_FormClosed.
        OpenTextData("FZ-SystemSetting")
        _pageName = GetText("DelayTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()

    End Sub

    Protected Overrides Sub InitializeSetting()

    End Sub

    Protected Overrides Sub LoadSetting()
        Try
            ' A non-numeric stored delay makes CDbl throw inside SetupCount, which lands here and
            ' shows the memory error message.
            SetupCount()
        Catch ex As Exception
            ShowMsg(GetText("ErrorTitle"), GetText("ErrorMemory1") + vbNewLine + GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)
        End Try

    End Sub

    Public Overrides Sub SaveSetting()
        ' The camera values are written before the base save runs.
        SaveCameraSettingData()
        MyBase.SaveSetting()
    End Sub

    Private Sub CameraSettingForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetupMenuLabel()
        ' This assumes the list has already been filled; on an empty list, Items(0) throws.
        listCamera.Focus()
        listCamera.Items(0).Focused = True
        listCamera.Items(0).Selected = True
    End Sub

    Private Sub listCamera_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listCamera.SelectedIndexChanged
        Try
            ' The row is taken from FocusedItem, and any failure here, such as having no focused
            ' item, is silently ignored.
            Dim real_index As Integer = listCamera.FocusedItem.Index

            gplCameraSetting.TitleText = listCamera.Items(real_index).SubItems(0).Text

            ' The handler is detached so that loading the row's value does not rewrite its Tag or
            ' mark the settings as changed.
            RemoveHandler numCount.ValueChanged, AddressOf numCount_ValueChanged
            numCount.Value = CDbl(listCamera.Items(real_index).SubItems(1).Tag)
            AddHandler numCount.ValueChanged, AddressOf numCount_ValueChanged
            LblTimeValue.Text = TimeCalculation(numCount.Value)


            RemoveHandler cmbSpeed.SelectedIndexChanged, AddressOf cmbSpeed_SelectedIndexChanged
            cmbSpeed.SelectedIndex = CInt(listCamera.Items(real_index).SubItems(2).Tag)
            AddHandler cmbSpeed.SelectedIndexChanged, AddressOf cmbSpeed_SelectedIndexChanged


        Catch ex As Exception

        End Try
    End Sub

    Private Sub numCount_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numCount.ValueChanged
        Dim real_index As Integer = listCamera.FocusedItem.Index
        ' The count is kept as a string, which is the form SaveCameraSettingData writes back.
        listCamera.Items(real_index).SubItems(1).Tag = numCount.Measurement.ToString
        listCamera.Items(real_index).SubItems(1).Text = TimeCalculation(numCount.Measurement)
        LblTimeValue.Text = TimeCalculation(numCount.Measurement)
        SetChangeSetting()
    End Sub

    Private Sub cmbSpeed_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSpeed.SelectedIndexChanged
        Dim real_index As Integer = listCamera.FocusedItem.Index
        listCamera.Items(real_index).SubItems(2).Tag = cmbSpeed.SelectedIndex
        listCamera.Items(real_index).SubItems(2).Text = cmbSpeed.Items(cmbSpeed.SelectedIndex).ToString
        SetChangeSetting()
    End Sub

    Friend Sub SetupMenuLabel()
        Text = GetText("DelayTitle")
        btnUpdate.Text = GetText("MenuUpdate")
        lblDelay.Text = GetText("DelayStep")
        lblCountTitle.Text = GetText("DelayCount2")
        lblSpeed.Text = GetText("CameraSpeed")
        listCamera.Columns(0).Text = GetText("DelayCameraNo")
        listCamera.Columns(1).Text = GetText("DelayStep")
        listCamera.Columns(2).Text = GetText("CameraSpeed")
        cmbSpeed.Items.Add(GetText("CameraSpeedStandard"))
        cmbSpeed.Items.Add(GetText("CameraSpeedHigh"))
        lblRangeNotice.Text = GetText("DelayNotice").Replace(";", vbNewLine)
    End Sub

    Friend Sub SetupCount()
        Dim tmp_str As String = ""
        ' Reads the keys "cameraDelay0" to "cameraDelay7" and "transferRate0" to "transferRate7".
        For cnt As Integer = 0 To 7 Step 1
            Dim list_view As New ListViewItem
            list_view.Text = GetText("Camera") + cnt.ToString
            GetSystemData("CameraControl", "cameraDelay" + cnt.ToString, tmp_str)
            list_view.Tag = tmp_str
            list_view.SubItems.Add(TimeCalculation(CDbl(tmp_str)))
            list_view.SubItems(1).Tag = tmp_str

            GetSystemData("CameraControl", "transferRate" + cnt.ToString, tmp_str)
            ' A rate of 2 shows High with Tag 1. A rate of 0, any other number, or a non-numeric
            ' value falls back to Standard with Tag 0.
            If IsNumeric(tmp_str) Then
                If CInt(tmp_str) = 0 Then
                    list_view.SubItems.Add(GetText("CameraSpeedStandard"))
                    list_view.SubItems(2).Tag = 0
                ElseIf CInt(tmp_str) = 2 Then
                    list_view.SubItems.Add(GetText("CameraSpeedHigh"))
                    list_view.SubItems(2).Tag = 1
                Else
                    list_view.SubItems.Add(GetText("CameraSpeedStandard"))
                    list_view.SubItems(2).Tag = 0
                End If
            Else
                list_view.SubItems.Add(GetText("CameraSpeedStandard"))
                list_view.SubItems(2).Tag = 0
            End If

            listCamera.Items.Add(list_view)
        Next
    End Sub

    Friend Function TimeCalculation(ByVal Count As Double) As String
        ' Each count step is 0.00003 seconds, shown in milliseconds. For example, a count of 1000
        ' gives 1000 × 0.00003 × 1000 = 30, formatted as "30.000 [ms]".
        Dim Time_sec As Double = Count * 0.00003 * 1000

        TimeCalculation = Format(Time_sec, "0.000 [ms]")

    End Function

    Friend Sub SaveCameraSettingData()
        For cnt As Integer = 0 To 7 Step 1
            SetSystemData("CameraControl", "cameraDelay" + cnt.ToString, CStr(listCamera.Items(cnt).SubItems(1).Tag))
            ' The Tag (0 or 1) indexes cameraTransferRateValue, so the stored rate is either 0 or
            ' 2.
            SetSystemData("CameraControl", "transferRate" + cnt.ToString, CStr(cameraTransferRateValue(CInt(listCamera.Items(cnt).SubItems(2).Tag))))
        Next
    End Sub
End Class
