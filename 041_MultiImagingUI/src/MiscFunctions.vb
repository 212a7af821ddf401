' Copies an entire DataGridView to the system clipboard by selecting every cell first.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic
Imports System.IO.Compression
Imports System.Security.Cryptography.X509Certificates
Imports System.ComponentModel
Imports Microsoft.Win32


Public Module MiscFunctions
    Public Sub CopyDataGridToClipboard(ByRef DataGrid As DataGridView)
        'Copy to clipboard
        DataGrid.SelectAll()
        Dim DataObj As DataObject = DataGrid.GetClipboardContent()
        ' When no cells are selected, GetClipboardContent returns Nothing, and the clipboard is
        ' left untouched.
        If (Not DataObj Is Nothing) Then
            Clipboard.SetDataObject(DataObj)
        End If
    End Sub
End Module
