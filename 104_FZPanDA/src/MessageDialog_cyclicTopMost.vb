''' <summary>
''' Shows an OK-only message window that can keep raising itself above other windows. Show builds
''' the form, enables timTopMost when cyclicTopMost is true, and _ShowDialog activates it through
''' Activate2 and runs it modally. Unlike MessageDialog, sizing happens in OnLoad rather than the
''' constructor, measuring with the font set in the constructor, and the window is then centred on
''' the primary screen. Each timer tick sets TopMost again for as long as the dialog is open.
''' </summary>
Public Class MessageDialog_cyclicTopMost
    Private Sub New(ByVal message As String, ByVal title As String)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ControlBox = False
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

        lblMessage.Location = New Point(9, 20)
        lblMessage.Font = New Font("ＭＳ ゴシック", 10, FontStyle.Regular)
        lblMessage.Text = message

        'タイトルの文字列
        If title = "" Then
            title = " "
        End If
        Me.Text = title
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The form is hidden while OnLoad resizes and moves it and is made visible at the end,
        ' even after an out-of-memory failure.
        Me.Visible = False

        MyBase.OnLoad(e)

        Try
            Dim min_width As Integer = 100
            Dim textSize As SizeF
            Using g As Graphics = Me.CreateGraphics()
                textSize = g.MeasureString(lblMessage.Text, lblMessage.Font)
            End Using

            textSize.Height = CType(textSize.Height * 1.1, Single)
            textSize.Width = Math.Max(min_width, textSize.Width)

            ' ToSize truncates; e.g. 60 x 16 measured becomes 100 x 17.6, then 100 x 17, giving a
            ' 120 x 107 client area and btnOK.Top of 57.
            lblMessage.Size = textSize.ToSize()

            Me.ClientSize = New Size( _
                Math.Max(min_width + 20, lblMessage.Width + 20), _
                lblMessage.Height + 40 + 50)
            btnOK.Top = Me.ClientSize.Height - 50

            btnOK.Text = "OK"

            'フォームの表示位置
            Dim r As Rectangle = Screen.PrimaryScreen.Bounds
            ' Centres the whole window, not just its client area, on the primary screen; a 1920 x
            ' 1080 screen and a 200 x 150 form give (860, 465). CType rounds the Double quotient
            ' to the nearest integer.
            Me.Location = New Point(CType((r.Width - Me.Width) / 2, Int32), CType((r.Height - Me.Height) / 2, Int32))

        Catch exa As OutOfMemoryException
            Try
                ' The shared handler is called and the form closed; any exception raised by either
                ' is swallowed so OnLoad still finishes.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(exa, True)

                Me.Close()
            Catch ex As Exception
            End Try
        End Try

        Me.Visible = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public Overloads Shared Function Show(ByVal message As String, ByVal title As String, ByVal cyclicTopMost As Boolean) As System.Windows.Forms.DialogResult
        Using frm As MessageDialog_cyclicTopMost = New MessageDialog_cyclicTopMost(message, title)
            ' The timer runs only when cyclicTopMost is true, but Activate2 sets TopMost on every
            ' call regardless.
            frm.timTopMost.Enabled = cyclicTopMost
            Return _ShowDialog(frm)
        End Using
    End Function

    Private Shared Function _ShowDialog(ByVal frm As MessageDialog_cyclicTopMost) As System.Windows.Forms.DialogResult
        frm.MinimizeBox = False
        frm.MaximizeBox = False
        frm.ControlBox = False

        Activate2(frm)

        Return frm.ShowDialog()
    End Function

    Public Declare Function AttachThreadInput Lib "user32.dll" (ByVal idAttach As Integer, ByVal idAttachTo As Integer, ByVal fAttach As Boolean) As Boolean
    Public Declare Function GetForegroundWindow Lib "user32.dll" () As IntPtr
    Public Declare Function GetWindowThreadProcessId Lib "user32.dll" (ByVal hwnd As IntPtr, ByRef lpdwProcessId As Integer) As Int32

    ''' <summary>
    ''' Uses the same thread-input attach as MessageDialog, but also turns TopMost on while the
    ''' threads are attached.
    ''' </summary>
    Private Shared Sub Activate2(ByVal frm As Form)
        Dim ownerPid As Integer = 0
        Dim ownerTid As Integer = GetWindowThreadProcessId(GetForegroundWindow, ownerPid)

        Dim ownedTid As Integer = GetWindowThreadProcessId(frm.Handle, ownerPid)

        AttachThreadInput(ownedTid, ownerTid, True)
        frm.Activate()
        frm.TopMost = True
        frm.TopMost = True
        AttachThreadInput(ownedTid, ownerTid, False)
    End Sub

    ''' <summary>
    ''' Setting TopMost again on each tick keeps pushing the window back to the front of the topmost
    ''' windows while the timer is enabled.
    ''' </summary>
    Private Sub timTopMost_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timTopMost.Tick
        Me.TopMost = True
    End Sub
End Class
