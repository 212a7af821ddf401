Imports System.IO
Imports System.Xml

''' <summary>
''' The UI definition of a processing item: the XML file named after the item's ident
''' (&lt;ItemIdent&gt;.xml) in the program folder.
''' </summary>
Public NotInheritable Class ProcItemUiFactory

    ''' <summary>The root node of the unit's item's UI definition; an empty node where there is none.</summary>
    Public Shared Function CreateProcItemUiInfo(ByVal unitNo As Integer) As VariableManager.XmlNodeInfo
        Dim file As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo) & ".xml")
        If Not System.IO.File.Exists(file) Then Return New VariableManager.XmlNodeInfo(Nothing)
        Dim doc As New XmlDocument
        doc.Load(file)
        Return New VariableManager.XmlNodeInfo(doc.DocumentElement)
    End Function

End Class
