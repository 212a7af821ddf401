' Stores one "Data" value per caller-named section of Setting.ini. Reads fall back to "0", and the
' file path is fixed when the object is created.
Imports System.Text

Public Class clsCNGPReg
    Public Sub New()

    End Sub

    Public Function getRegStr(ByVal pSec As String) As String
        Dim tStr As New StringBuilder(255)
        ' Returned when the read call returns zero, meaning no characters were copied.
        getRegStr = "0"
        If (WinAPI.GetPrivateProfileString(pSec, "Data", 0, tStr, 255, C_C)) Then
            getRegStr = tStr.ToString()
        End If
    End Function
    Public Sub setRegStr(ByVal pSec As String, ByVal pData As String)
        WinAPI.WritePrivateProfileString(pSec, "Data", pData, C_C)
    End Sub
    ''' <summary>
    ''' Resolved once from the current directory at construction.
    ''' </summary>
    Private C_C As String = System.IO.Directory.GetCurrentDirectory + "\Setting.ini"
End Class
