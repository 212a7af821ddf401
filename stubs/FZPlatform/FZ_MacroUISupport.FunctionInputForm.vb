' Stand-in for the controller's platform: FZ_MacroUISupport.FunctionInputForm, the editor of one
' function of a macro. It edits the text of the file MacroTempFile (UTF-8) and writes it back on OK.
Namespace FZ_MacroUISupport

    Partial Public Class FunctionInputForm
        Inherits Form

        Private WithEvents txtCode As New TextBox()
        Private lblLine As New Label()
        Private WithEvents btnOK As New Button()
        Private btnCancel As New Button()
        Private m_ident As String

        ''' <summary>The file whose text is edited.</summary>
        Public Property MacroTempFile As String = ""
        ''' <summary>The number, in the whole macro, of the first line edited.</summary>
        Public Property FirstLineNum As Integer = 1
        Public Property UnitNo As Integer = -1

        Public Sub New(ByVal ident As String)
            m_ident = ident
            Size = New Size(640, 480)
            StartPosition = FormStartPosition.CenterParent
            lblLine.Dock = DockStyle.Top
            txtCode.Name = "txtCode"
            txtCode.Multiline = True
            txtCode.ScrollBars = ScrollBars.Both
            txtCode.WordWrap = False
            txtCode.AcceptsReturn = True
            txtCode.AcceptsTab = True
            txtCode.Dock = DockStyle.Fill
            Dim buttons As New FlowLayoutPanel()
            buttons.Dock = DockStyle.Bottom
            buttons.FlowDirection = FlowDirection.RightToLeft
            buttons.Height = 34
            btnOK.Name = "btnOK"
            btnOK.Text = "OK"
            btnCancel.Name = "btnCancel"
            btnCancel.Text = "Cancel"
            btnCancel.DialogResult = DialogResult.Cancel
            buttons.Controls.Add(btnCancel)
            buttons.Controls.Add(btnOK)
            Controls.Add(txtCode)
            Controls.Add(lblLine)
            Controls.Add(buttons)
            CancelButton = btnCancel
        End Sub

        ''' <summary>The most characters the code may hold.</summary>
        Public Property MaxCharNum As Integer
            Get
                Return txtCode.MaxLength
            End Get
            Set(ByVal value As Integer)
                txtCode.MaxLength = value
            End Set
        End Property

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            lblLine.Text = "Line " & FirstLineNum.ToString()
            If File.Exists(MacroTempFile) Then txtCode.Text = File.ReadAllText(MacroTempFile, System.Text.Encoding.UTF8)
            txtCode.Select(0, 0)
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            File.WriteAllText(MacroTempFile, txtCode.Text, New System.Text.UTF8Encoding(True))
            DialogResult = DialogResult.OK
        End Sub

    End Class

End Namespace
