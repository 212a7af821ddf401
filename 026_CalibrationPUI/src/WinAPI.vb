Imports System.Text

''' <summary>
''' The kernel32 INI calls that clsCNGPReg makes.
''' </summary>
Module WinAPI
    ''' <summary>
    ''' Ansi marshals the strings in the system code page; the result is copied into
    ''' lpReturnedString, up to nSize characters, and the count copied is returned.
    ''' </summary>
    Declare Ansi Function GetPrivateProfileString Lib "kernel32" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' This returns zero when the write fails and nonzero when it succeeds.
    ''' </summary>
    Declare Ansi Function WritePrivateProfileString Lib "kernel32" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
End Module
