''' <summary>
''' The text tables read by handle, as Program reads them: those of FZ_FormBase. FZ_PanDAForm, which
''' Program imports too, holds a window's own tables under the same names.
''' </summary>
Friend Module TextData

    Friend Function OpenTextData(ByVal ident As String, ByVal lang As Integer) As IntPtr
        Return FZ_FormBase.FZ_FormBase.OpenTextData(ident, lang)
    End Function

    Friend Function GetText(ByVal handle As IntPtr, ByVal key As String) As String
        Return FZ_FormBase.FZ_FormBase.GetText(handle, key)
    End Function

    Friend Sub CloseTextData(ByVal handle As IntPtr)
        FZ_FormBase.FZ_FormBase.CloseTextData(handle)
    End Sub

End Module
