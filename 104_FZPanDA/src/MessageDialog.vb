''' <summary>
''' Shows a fixed-size, OK-only message window sized to fit its text. The private constructor
''' measures the message, sizes the label and client area, and places the OK button 50 pixels above
''' the bottom. Show(message, title), Show(message, title, cyclicTopMost) and both ShowCenterScreen
''' overloads each build one instance, optionally centre it or set TopMost, and pass it to
''' _ShowDialog. _ShowDialog hides the window buttons and taskbar entry, brings the form forward
''' through Activate2, runs it modally and returns its result. The remaining Show overloads create
''' no form of this class and return whatever FZ_CustomControl.MessageDialog.Show returns.
''' </summary>
Public Class MessageDialog

    Private Sub New(ByVal message As String, ByVal title As String)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ControlBox = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        Dim min_width As Integer = 100
        Dim textSize As SizeF
        Using g As Graphics = Me.CreateGraphics()

            ' GetLanguageString picks a value from this backslash-separated list. The Select below
            ' measures with the label's own font for "japanese", with Arial one point smaller for
            ' "Arial", and otherwise uses the returned value as a font family at the label's size.
            Dim lstr As String = GetLanguageString("\jpn\japanese\chs\NSimSun\cht\MingLiu\kor\GulimChe\eng\Arial\")
            Select Case lstr
                Case "japanese"
                    textSize = g.MeasureString(message, lblMessage.Font)
                Case "Arial"
                    Using ft As New Font(lstr, lblMessage.Font.Size - 1, lblMessage.Font.Style)
                        textSize = g.MeasureString(message, ft)
                    End Using
                Case Else
                    Using ft As New Font(lstr, lblMessage.Font.Size, lblMessage.Font.Style)
                        textSize = g.MeasureString(message, ft)
                    End Using
            End Select
            ' Height gets 10% headroom and width a 100-pixel floor; e.g. a 60 x 16 measurement
            ' becomes 100 x 17.6, which Size.Round turns into 100 x 18.
            textSize.Height = CType(textSize.Height * 1.1F, Single)
            textSize.Width = Math.Max(min_width, textSize.Width)
        End Using

        lblMessage.Size = Size.Round(textSize)

        ' Width adds 20 pixels and height adds 90, of which the bottom 50 hold the button; a 100 x
        ' 18 label gives a 120 x 108 client area and btnOK.Top of 58.
        Me.ClientSize = New Size( _
            Math.Max(min_width + 20, lblMessage.Width + 20), _
            lblMessage.Height + 40 + 50)
        btnOK.Top = Me.ClientSize.Height - 50

        lblMessage.Location = New Point(9, 20)
        ' The label font is replaced only after measuring, so the size above comes from the font
        ' chosen by the language branch, not from this one.
        lblMessage.Font = New Font("ＭＳ ゴシック", 10, FontStyle.Regular)
        btnOK.Text = "OK"

        lblMessage.Text = message

        'タイトルの文字列
        If title = "" Then
            title = " "
        End If
        Me.Text = title
    End Sub

    ''' <summary>
    ''' The DialogResult set here is what ShowDialog hands back to the Show callers.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public Overloads Shared Function Show(ByVal message As String, ByVal title As String) As System.Windows.Forms.DialogResult
        ' Using disposes the form after ShowDialog returns, because closing a modal form hides it
        ' rather than disposing it.
        Using frm As MessageDialog = New MessageDialog(message, title)
            Return _ShowDialog(frm)
        End Using
    End Function

    Public Overloads Shared Function ShowCenterScreen(ByVal message As String, ByVal title As String) As System.Windows.Forms.DialogResult
        Using frm As MessageDialog = New MessageDialog(message, title)
            ' The location from SetCenterScreen is assigned before _ShowDialog shows the form.
            frm.Location = FZ_CustomControl.ControlBase.SetCenterScreen(frm)

            Return _ShowDialog(frm)
        End Using
    End Function

    Public Overloads Shared Function Show(ByVal message As String, ByVal title As String, ByVal cyclicTopMost As Boolean) As System.Windows.Forms.DialogResult
        Using frm As MessageDialog = New MessageDialog(message, title)
            frm.TopMost = cyclicTopMost
            Return _ShowDialog(frm)
        End Using
    End Function

    Public Overloads Shared Function ShowCenterScreen(ByVal message As String, ByVal title As String, ByVal cyclicTopMost As Boolean) As System.Windows.Forms.DialogResult
        Using frm As MessageDialog = New MessageDialog(message, title)
            frm.Location = FZ_CustomControl.ControlBase.SetCenterScreen(frm)
            frm.TopMost = cyclicTopMost
            Return _ShowDialog(frm)
        End Using
    End Function

    ' The shapes of FZ_CustomControl.MessageDialog.Show that the program's windows call under this
    ' class's name go to that dialog.
    Public Overloads Shared Function Show(ByVal message As String) As System.Windows.Forms.DialogResult
        Return FZ_CustomControl.MessageDialog.Show(message)
    End Function

    Public Overloads Shared Function Show(ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons) As System.Windows.Forms.DialogResult
        Return FZ_CustomControl.MessageDialog.Show(message, title, buttons)
    End Function

    Public Overloads Shared Function Show(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal topMost As Boolean) As System.Windows.Forms.DialogResult
        Return FZ_CustomControl.MessageDialog.Show(owner, message, title, topMost)
    End Function

    Public Overloads Shared Function Show(ByVal owner As IWin32Window, ByVal message As String, ByVal title As String, ByVal buttons As MessageBoxButtons, ByVal topMost As Boolean) As System.Windows.Forms.DialogResult
        Return FZ_CustomControl.MessageDialog.Show(owner, message, title, buttons, topMost)
    End Function

    ''' <summary>
    ''' Strips the minimize, maximize and control boxes and the taskbar button before the form is
    ''' shown, so each caller gets the same bare window.
    ''' </summary>
    Private Shared Function _ShowDialog(ByVal frm As MessageDialog) As System.Windows.Forms.DialogResult
        frm.MinimizeBox = False
        frm.MaximizeBox = False
        frm.ControlBox = False
        frm.ShowInTaskbar = False

        Activate2(frm)

        ' ShowDialog blocks until the form closes; on the OK-button path the result is OK.
        Return frm.ShowDialog()
    End Function

    Public Declare Function AttachThreadInput Lib "user32.dll" (ByVal idAttach As Integer, ByVal idAttachTo As Integer, ByVal fAttach As Boolean) As Boolean
    Public Declare Function GetForegroundWindow Lib "user32.dll" () As IntPtr
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Integer

    ''' <summary>
    ''' Reading frm.Handle creates the window handle if it does not exist yet, so this works before
    ''' ShowDialog. Attaching the form's thread input to the foreground window's thread lets
    ''' Activate bring this form forward when the foreground belongs to another thread; detaching
    ''' right after separates the input queues again.
    ''' </summary>
    Private Shared Sub Activate2(ByVal frm As Form)
        Dim ownerPid As Integer = 0
        Dim ownerTid As Integer = GetWindowThreadProcessId(GetForegroundWindow, ownerPid)

        Dim ownedTid As Integer = GetWindowThreadProcessId(frm.Handle, ownerPid)

        AttachThreadInput(ownedTid, ownerTid, True)
        frm.Activate()
        AttachThreadInput(ownedTid, ownerTid, False)
    End Sub
End Class
