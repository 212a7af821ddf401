' Gates a program function behind an access check, falling back to a login dialog when the check
' returns zero.
Imports System.Windows.Forms

Public Class Security

    ''' <summary>
    ''' 檢查使用者是否有權限執行程式功能
    ''' </summary>
    ''' <param name="functionName">物件名稱</param>
    ''' <returns>否能執行</returns>
    Public Shared Function CheckAccessFunction(ByVal functionName As String) As Boolean
        If FZ_FormBase.FZ_FormBase.CheckAccessControl(functionName) = 0 Then
            Dim result As DialogResult = FZ_CustomControl.LoginDialog.Show(functionName)
            ' Only Cancel denies; any other dialog result, like a non-zero access check, returns
            ' True.
            If result = Windows.Forms.DialogResult.Cancel Then Return False
        End If
        Return True
    End Function

End Class
