Imports System.Xml

''' <summary>
''' Reads a settings XML file whose document element is named by the title; an element is named by
''' the path of element names below it joined with Delimiter ("DATAINFO.Line0.Camera").
''' </summary>
Public Class Serializer
    Public Const Delimiter As Char = "."c

    Private ReadOnly m_document As New XmlDocument()
    Private ReadOnly m_root As XmlElement

    Public Sub New(ByVal file As String, ByVal title As String)
        m_document.Load(file)
        m_root = m_document.DocumentElement
        If m_root Is Nothing OrElse m_root.Name <> title Then Throw New XmlException(file & ": no " & title)
    End Sub

    Public Function ElementExist(ByVal name As String) As Boolean
        Return GetElementByName(name, False) IsNot Nothing
    End Function

    ''' <summary>The names of the child elements of the element (none where it is missing).</summary>
    Public Function GetChildName(ByVal name As String) As String()
        Dim element As XmlElement = GetElementByName(name, False)
        If element Is Nothing Then Return New String() {}
        Return element.ChildNodes.OfType(Of XmlElement)().Select(Function(e) e.Name).ToArray()
    End Function

    ''' <summary>The element of the name; where it is missing, Nothing, or a new element where create is set.</summary>
    Public Function GetElementByName(ByVal name As String, ByVal create As Boolean) As XmlElement
        Dim element As XmlElement = m_root
        For Each part As String In name.Split(Delimiter)
            Dim child As XmlElement = element.ChildNodes.OfType(Of XmlElement)().FirstOrDefault(Function(e) e.Name = part)
            If child Is Nothing Then
                If Not create Then Return Nothing
                child = m_document.CreateElement(part)
                element.AppendChild(child)
            End If
            element = child
        Next
        Return element
    End Function
End Class
