' Base dialog for settings windows: on load it fixes the border, captions the OK and Cancel
' buttons from the FZ-PanDA text resource, then calls the SetMessageText and LoadSettingData hooks
' that derived forms override. OK closes with DialogResult.OK only when SaveSettingData returns
' True, while Cancel always closes with Cancel. GetMainForm and GetMacro_UI read the main window
' from Tag, so whoever opens the dialog must set Tag first.
Imports FZ_CustomControl.SharedClass
Imports System.Windows.Forms
Public Class FZ_PanDA_MDIBase_Setting
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Public SettingData As String = ""
    Public OwnerForm As FZ_PanDA_MDIBase
    ''' <summary>
    ''' Tag must hold a MainWindow, since it is converted to that type on return.
    ''' </summary>
    Protected Function GetMainForm() As MainWindow
        Return Tag
    End Function

    Protected Overridable Sub LoadSettingData()
    End Sub

    ''' <summary>
    ''' Returns False unless overridden, so the OK button leaves the dialog open.
    ''' </summary>
    Protected Overridable Function SaveSettingData() As Boolean
    End Function
    Protected Overridable Sub SetMessageText()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If SaveSettingData() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Dim hText As IntPtr
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            If Me.DesignMode Then Return
            hText = OpenTextData("FZ-PanDA", 0)

            btnOK.Text = GetText(hText, "MenuOK")
            btnCancel.Text = GetText(hText, "MenuCancel")
            CloseTextData(hText)
            hText = IntPtr.Zero

            ' The hooks run before MyBase.OnLoad, so Load event handlers already see the loaded
            ' settings.
            Call SetMessageText()

            Call LoadSettingData()

            MyBase.OnLoad(e)

        Catch ex As System.OutOfMemoryException
            Try
                If hText <> IntPtr.Zero Then
                    CloseTextData(hText)
                    hText = IntPtr.Zero
                End If
                ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex1 As Exception
            End Try
        End Try
    End Sub

    Public ReadOnly Property GetMacro_UI() As FZ_FormBase.Macro_UI
        Get
            Return GetMainForm.MacroProgram
        End Get
    End Property

End Class
