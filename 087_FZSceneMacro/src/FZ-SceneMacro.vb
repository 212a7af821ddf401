' Lets a user edit a scene macro in a dialog and then load the result back into the scene. Main
' rejects remote operation, checks access and reads the scene's macroEnabled flag before LoadData
' prepares a working temp file and a backup. The form edits the temp file, and its validate event
' loads that file into the scene or loads the template instead. On OK the temp file is loaded
' again, on Cancel the backup is loaded, and both files are deleted at the end; the module-level
' paths and _macroEnableState are shared by every routine.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_PanDASupport
Imports FZ_PanDASupport.FZ_SharedClass
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl
Imports FZ_MacroUISupport

Module Program
    Private SCENE_MACRO_TEMPLATE As String = GetCoreRAPath() & "FZ-SceneMacroTemplate.mcr"
    Private LINE_NO As Integer = GetCoreRANo()
    ''' <summary>
    ''' The temp and backup names include the GetCoreRANo value, so each value gets its own pair of
    ''' working files.
    ''' </summary>
    Private TEMP_MACRO As String = GetCoreRAPath() & "$$SceneMacroCode" & LINE_NO.ToString & ".mcr"
    Private BAK_MACRO As String = GetCoreRAPath() & "$$BackSceneMacroCode" & LINE_NO.ToString & ".mcr"
    Private MACRO_IDENT As String = "SceneMacro"
    Private WithEvents _form As FunctionInputForm = Nothing

    ''' <summary>
    ''' Passed to the form as MaxCharNum, capping the macro at 4,000,000 characters.
    ''' </summary>
    Private CharacterCount As Integer = 4000000
    ''' <summary>
    ''' Only "1" and "0" set the form's MacroEnabled; any other value leaves the form's own default.
    ''' </summary>
    Private _macroEnableState As String = ""

    <STAThread>
    Sub Main(cmdArgs() As String)
        Dim UpdateResult As Integer

        If IsRemoteOperation() = 1 Then
            Dim textId As IntPtr = OpenTextData("FZ-SceneMacro", 0)
            ShowMsg(GetText(textId, "ErrorTitle"), GetText(textId, "ErrorRemote"), ConfirmForm.BUTTON_TYPE.BT_OK, False)
            CloseTextData(textId)
            Exit Sub
        End If

        If Not Security.CheckAccessFunction("\\FZ-SceneMacro") Then Exit Sub

        ' Must be read before LoadData, which chooses between saving the scene macro and copying
        ' the template based on this flag.
        GetSceneData("macroEnabled", _macroEnableState)

        UpdateResult = LoadData()
        ' A nonzero result means the working files could not be prepared, so the dialog is never
        ' shown.
        If UpdateResult <> 0 Then Exit Sub

        _form = New FunctionInputForm(MACRO_IDENT)

        If _macroEnableState = "1" Then
            _form.MacroEnabled = True
        ElseIf _macroEnableState = "0" Then
            _form.MacroEnabled = False
        End If
        _form.MacroTempFile = TEMP_MACRO
        _form.FirstLineNum = 1
        _form.SaveCheck = True
        Dim strTextId As IntPtr = OpenTextData("FZ-SceneMacro", 0)
        Dim strTitle As String = GetText(strTextId, "Title")
        CloseTextData(strTextId)
        _form.Text = strTitle
        _form.MaxCharNum = CharacterCount

        UpdateResult = _form.ShowDialog()

        ' Nothing is loaded here when the flag was not "1", since only the validate handler loads
        ' anything in that case.
        If UpdateResult = System.Windows.Forms.DialogResult.OK Then
            If _macroEnableState = "1" Then
                SetSceneData("Load", "/NoVariableClear " & TEMP_MACRO)
            End If
        ElseIf UpdateResult = System.Windows.Forms.DialogResult.Cancel Then
            If _macroEnableState = "1" Then
                ' The backup holds the macro saved before editing, so Cancel undoes any loads the
                ' validate handler made.
                SetSceneData("Load", "/NoVariableClear " & BAK_MACRO)
            End If
        End If
        DeleteData()
    End Sub

    ''' <summary>
    ''' Returns 0 on success. Scene save codes are ORed, so any failed save gives nonzero. An empty
    ''' temp file, or a disabled macro, is filled from the template, and a missing template gives
    ''' -1.
    ''' </summary>
    Private Function LoadData() As Integer
        Dim ret As Integer = 0

        Try
            If _macroEnableState = "1" Then
                ret = SetSceneData("Save", TEMP_MACRO)
                ret = ret Or SetSceneData("Save", BAK_MACRO)
                If File.Exists(TEMP_MACRO) Then
                    Dim ts As StreamReader = File.OpenText(TEMP_MACRO)
                    Dim strScript As String = ts.ReadToEnd()
                    ts.Close()
                    If strScript = "" Then
                        If IsInitTemplate() = False Then
                            ret = -1
                            ErrTemplateException()
                        End If
                    End If
                End If
                If ret <> 0 Then
                    ErrException()
                    Return ret
                End If
            Else
                If IsInitTemplate() = False Then
                    ret = -1
                    ErrTemplateException()
                End If
            End If
        Catch ex As Exception
            ret = -1
            DeleteData()
        End Try

        Return ret
    End Function

    Private Sub DeleteData()
        Try
            If File.Exists(TEMP_MACRO) = True Then File.Delete(TEMP_MACRO)
            If File.Exists(BAK_MACRO) = True Then File.Delete(BAK_MACRO)
        Catch ex As Exception
            ErrException()
        End Try
    End Sub

    Private Sub ErrException()
        Dim ErrorText As IntPtr = OpenTextData("FZ-SceneMacro", 0)
        Dim strMessage1 As String = GetText(ErrorText, "ErrorAccess1")
        Dim strMessage2 As String = GetText(ErrorText, "ErrorAccess2")
        Dim strTitle As String = GetText(ErrorText, "ErrorTitle")
        CloseTextData(ErrorText)
        ' Chr(&HD) & Chr(&HA) is CR LF, putting the two messages on separate lines.
        ShowMsg(strTitle, strMessage1 & Chr(&HD) & Chr(&HA) & strMessage2, ConfirmForm.BUTTON_TYPE.BT_OK, False)
    End Sub

    Private Sub ErrTemplateException()
        Dim textId As IntPtr = OpenTextData("FZ-SceneMacro", 0)
        Dim strMessage As String = GetText(textId, "ErrorFailedFileLoad")
        Dim strTitle As String = GetText(textId, "ErrorTitle")
        CloseTextData(textId)
        ShowMsg(strTitle, strMessage, ConfirmForm.BUTTON_TYPE.BT_OK, False)
    End Sub

    ''' <summary>
    ''' With the macro enabled, result is True only when loading the temp file returns 0. When
    ''' disabled, the template is loaded and result keeps its incoming value.
    ''' </summary>
    Private Sub _form_SceneMacroCodeValidate(macroCode As String, ByRef result As Boolean, macEnabled As Boolean) Handles _form.SceneMacroCodeValidate
        If macEnabled Then
            SetSceneData("macroEnabled", "1")
            If SetSceneData("Load", "/NoVariableClear " & TEMP_MACRO) <> 0 Then
                result = False
                Exit Sub
            End If
            result = True
        Else
            SetSceneData("macroEnabled", "0")
            SetSceneData("Load", SCENE_MACRO_TEMPLATE)
        End If
    End Sub

    Private Sub _form_RestoreTemplateSceneMacro() Handles _form.RestoreTemplateSceneMacro
        Try
            ' Overwrites the temp file with the template as UTF-8, and any read or write error
            ' shows the load-failure message.
            Dim ts As StreamReader = File.OpenText(SCENE_MACRO_TEMPLATE)
            Dim strScript As String = ts.ReadToEnd()
            ts.Close()

            With New StreamWriter(TEMP_MACRO, False, Encoding.UTF8)
                .Write(strScript)
                .Close()
            End With
        Catch ex As Exception
            ErrTemplateException()
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the template file is missing. Read or write exceptions reach the
    ''' caller.
    ''' </summary>
    Private Function IsInitTemplate() As Boolean
        If File.Exists(SCENE_MACRO_TEMPLATE) = True Then
            Dim ts As StreamReader = File.OpenText(SCENE_MACRO_TEMPLATE)
            Dim strScript As String = ts.ReadToEnd()
            ts.Close()

            With New StreamWriter(TEMP_MACRO, False, Encoding.UTF8)
                .Write(strScript)
                .Close()
            End With
        Else
            Return False
        End If

        Return True
    End Function

End Module

Public Class Security
    ''' <summary>
    ''' Access is refused only when CheckAccessControl returns 0 and the login dialog is cancelled.
    ''' Any other result allows access.
    ''' </summary>
    Public Shared Function CheckAccessFunction(ByVal functionName As String) As Boolean
        If CheckAccessControl(functionName) = 0 Then
            Dim dret As DialogResult = LoginDialog.Show(functionName)
            If dret = DialogResult.Cancel Then
                Return False
            End If
        End If
        Return True
    End Function
End Class
