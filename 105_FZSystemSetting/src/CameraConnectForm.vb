''' <summary>
''' Builds a settings page that lists each GigE camera slot, up to a maximum count, as a caption
''' label next to a label showing what is connected there. LoadSetting reads that count, rebuilds
''' both label arrays inside Panel1, then fills each connect label from GetCameraType, falling back
''' to a "not connected" text when the type is empty. Text resources are opened in the constructor
''' and closed when the form closes, so every GetText call depends on that span. Clicks on any
''' generated label go to Panel1_MouseClick, which moves focus to the panel.
''' </summary>
Public Class CameraConnectForm : Inherits FZ_SysSetFormBase
    Private lblCameras() As Label
    Private lblConnects() As Label
    Private maxCameraCount As Integer

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mustRestart = False
        ' Text resources must be open before GetText is called on the next line; they stay open
        ' until FormClosed.
        Me.OpenTextData("LORLANIA-SystemSetting")
        _pageName = GetText("CameraTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CloseTextData()
    End Sub

    Protected Overrides Sub LoadSetting()
        ' The order matters: the count sizes the arrays that InitializeLabelLoad builds, and
        ' SetupCameraConnect indexes into those arrays.
        maxCameraCount = SharedClass.GetGigECameraMaxCount()
        InitializeLabelLoad()
        SetupCameraConnect()
    End Sub
    Private Sub CameraConnectForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupMenuLabel()
    End Sub
    Private Sub Panel1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseClick
        ' フォーカスをはずしてScroll イベントを発生させる
        Me.Panel1.Focus()
    End Sub
    Friend Sub SetupMenuLabel()
        Me.Text = GetText("CameraTitle")
    End Sub
    Private Sub SetupCameraConnect()
        ' Any exception while reading camera types or writing the labels is shown as a memory
        ' error message instead of propagating.
        Try
            Dim idx As Integer
            For idx = 0 To maxCameraCount - 1
                lblConnects(idx).Text = GetCameraName(FZ_FormBase.FZ_FormBase.GetCameraType(idx, -1))
            Next idx
        Catch ex As Exception
            Dim Title As String = GetText("ErrorTitle")
            Dim MESSAGE As String = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")
            SharedClass.ShowMsg(Title, MESSAGE, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
    Private Function GetCameraName(ByVal str As String) As String
        ' An empty camera type means nothing is connected in that slot, so the localized
        ' placeholder is shown instead.
        If str = "" Then
            Return GetText("CameraNoConnect")
        End If
        Return str
    End Function

    Private Sub InitializeLabelLoad()
        ' イベントを解除
        If Not (Me.lblCameras Is Nothing) Then
            For idx As Integer = 0 To Me.lblCameras.Length - 1
                RemoveHandler Me.lblCameras(idx).MouseClick, AddressOf Me.Panel1_MouseClick
            Next idx
        End If
        If Not (Me.lblConnects Is Nothing) Then
            For idx As Integer = 0 To Me.lblConnects.Length - 1
                RemoveHandler Me.lblConnects(idx).MouseClick, AddressOf Me.Panel1_MouseClick
            Next idx
        End If

        ' The arrays keep at least one element so ReDim never receives -1; with a count of zero
        ' the loop below runs no times and that single slot stays Nothing.
        Dim baseLen As Integer = IIf(maxCameraCount <= 0, 1, maxCameraCount)
        ReDim lblCameras(baseLen - 1)
        ReDim lblConnects(baseLen - 1)
        ' コントロールの更新を一時停止する
        Me.SuspendLayout()
        For idx As Integer = 0 To maxCameraCount - 1

            lblCameras(idx) = New System.Windows.Forms.Label
            lblCameras(idx).Name = "lblCamera" & idx.ToString
            lblCameras(idx).Font = New System.Drawing.Font("MS Gothic", 10)
            lblCameras(idx).Text = GetText("Camera") & idx.ToString & ":"
            lblCameras(idx).Size = New Drawing.Size(80, 20)
            ' Rows sit 39 pixels apart starting at 30, so camera 2 is at y=108, with its connect
            ' label at x=110 on the same row.
            lblCameras(idx).Location = New System.Drawing.Point(21, 30 + idx * 39)

            ' クリック時にパネルにフォーカスを移す
            AddHandler Me.lblCameras(idx).MouseClick, AddressOf Me.Panel1_MouseClick

            lblConnects(idx) = New System.Windows.Forms.Label
            lblConnects(idx).Name = "lblConnect" & idx.ToString
            lblConnects(idx).Font = New System.Drawing.Font("MS Gothic", 10)
            ' Left blank here and filled in by SetupCameraConnect.
            lblConnects(idx).Text = ""
            lblConnects(idx).Size = New Drawing.Size(163, 20)
            lblConnects(idx).Location = New System.Drawing.Point(110, 30 + idx * 39)

            AddHandler Me.lblConnects(idx).MouseClick, AddressOf Me.Panel1_MouseClick

            Panel1.Controls.Add(lblCameras(idx))
            Panel1.Controls.Add(lblConnects(idx))
        Next idx

        ' コントロールの更新を再開する
        Me.ResumeLayout(False)
    End Sub

End Class
