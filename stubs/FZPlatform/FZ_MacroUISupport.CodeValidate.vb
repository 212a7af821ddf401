' Stand-in for the controller's platform: what FunctionInputForm offers the IO macro (011) and the
' scene macro (087) editors. OK hands the code to MacroCodeValidate, or with the "enabled" check box
' to SceneMacroCodeValidate, and the window stays open where the code is refused; "Template" raises
' RestoreTemplateSceneMacro and shows the file it wrote; with SaveCheck, Cancel after an edit asks
' first.
Namespace FZ_MacroUISupport

    Partial Public Class FunctionInputForm

        Public Event MacroCodeValidate(ByVal macroCode As String, ByRef result As Boolean)
        Public Event SceneMacroCodeValidate(ByVal macroCode As String, ByRef result As Boolean, ByVal macroEnabled As Boolean)
        Public Event RestoreTemplateSceneMacro()

        Private chkMacroEnabled As New CheckBox()
        Private WithEvents btnTemplate As New Button()
        Private m_loadedCode As String = ""

        ''' <summary>Whether the scene macro runs (the "enabled" check box of the scene macro editor).</summary>
        Public Property MacroEnabled As Boolean
            Get
                Return chkMacroEnabled.Checked
            End Get
            Set(ByVal value As Boolean)
                chkMacroEnabled.Checked = value
            End Set
        End Property

        ''' <summary>Cancel asks before an edited code is dropped.</summary>
        Public Property SaveCheck As Boolean

        Private Sub FunctionInputForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If SceneMacroCodeValidateEvent IsNot Nothing Then
                chkMacroEnabled.Name = "chkMacroEnabled"
                chkMacroEnabled.Text = "Enabled"
                btnTemplate.Name = "btnTemplate"
                btnTemplate.Text = "Template"
                btnOK.Parent.Controls.Add(btnTemplate)
                btnOK.Parent.Controls.Add(chkMacroEnabled)
            End If
            m_loadedCode = txtCode.Text
        End Sub

        Private Sub btnTemplate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTemplate.Click
            RaiseEvent RestoreTemplateSceneMacro()
            If File.Exists(MacroTempFile) Then txtCode.Text = File.ReadAllText(MacroTempFile, System.Text.Encoding.UTF8)
        End Sub

        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            If DialogResult = DialogResult.OK Then
                Dim result As Boolean = True
                If SceneMacroCodeValidateEvent IsNot Nothing Then
                    RaiseEvent SceneMacroCodeValidate(txtCode.Text, result, MacroEnabled)
                Else
                    RaiseEvent MacroCodeValidate(txtCode.Text, result)
                End If
                e.Cancel = Not result
            ElseIf SaveCheck AndAlso txtCode.Text <> m_loadedCode Then
                e.Cancel = MessageBox.Show(Me, "Discard the changes?", Text, MessageBoxButtons.OKCancel) <> DialogResult.OK
            End If
            MyBase.OnFormClosing(e)
        End Sub

    End Class

End Namespace
