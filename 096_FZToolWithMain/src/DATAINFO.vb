''' <summary>
''' One entry of FZ-LineMaintenance_DataDef.xml: its dotted name (NameIdent, e.g. "DATAINFO.Line0.Camera")
''' and, for a leaf, the attributes that say where its files are and how they are copied and cleared.
''' </summary>
Public Structure DATAINFO
    Public NameIdent As String
    Public DestinationDirectory As String
    Public CopyMode As String
    Public DeleteFiles As String
    Public HideFlag As String
End Structure
