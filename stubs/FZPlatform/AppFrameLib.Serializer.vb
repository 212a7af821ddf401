' Stand-in for the controller's platform: AppFrameLib's Serializer, the reader of the application frame's XML settings files (such as CustomDialog.xml), as the operator program (104) reads them.
Imports System.Xml

Namespace AppFrameLib

    ''' <summary>
    ''' An XML settings file under a root element. An element is named by its path from the root,
    ''' the names joined by Delimiter ("DialogSetting.DialogList"); a value is the text of its child
    ''' element, or its attribute, of that name.
    ''' </summary>
    Partial Public Class Serializer

        Public Const Delimiter As Char = "."c

        Private ReadOnly m_document As New XmlDocument
        Private ReadOnly m_root As XmlElement

        ''' <summary>Reads file; where it is missing or unreadable and create is True, starts an empty document under root.</summary>
        Public Sub New(ByVal file As String, ByVal root As String, ByVal create As Boolean)
            Dim path As String = FZ_FormBase.FZ_FormBase.LocalPath(file)
            Try
                m_document.Load(path)
                m_root = m_document.DocumentElement
            Catch ex As Exception
                If Not create Then Throw
            End Try
            If m_root Is Nothing OrElse m_root.Name <> root Then
                m_document.RemoveAll()
                m_root = m_document.CreateElement(root)
                m_document.AppendChild(m_root)
            End If
        End Sub

        Private Function FindElement(ByVal elementPath As String) As XmlElement
            Dim node As XmlElement = m_root
            If String.IsNullOrEmpty(elementPath) Then Return node
            For Each name As String In elementPath.Split(Delimiter)
                node = TryCast(node.Item(name), XmlElement)
                If node Is Nothing Then Return Nothing
            Next
            Return node
        End Function

        ''' <summary>Reads a value as type into value; -1 (value unchanged) where the element or the value is missing or not of that type.</summary>
        Public Function GetValue(ByVal elementPath As String, ByVal name As String, ByVal type As Type, ByRef value As Object) As Integer
            Dim element As XmlElement = FindElement(elementPath)
            If element Is Nothing Then Return -1
            Dim text As String
            If element.Item(name) IsNot Nothing Then
                text = element.Item(name).InnerText
            ElseIf element.HasAttribute(name) Then
                text = element.GetAttribute(name)
            Else
                Return -1
            End If
            Try
                value = Convert.ChangeType(text, type, Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
                Return -1
            End Try
            Return 0
        End Function

    End Class

End Namespace
