' Stand-in for the controller's platform: VariableManager's description of a processing item's
' settings (an XML node of the item's UI definition, and the item's parameter definitions).
Imports System.Xml

Namespace VariableManager

    ''' <summary>One node of a processing item's UI definition (XML).</summary>
    Partial Public Class XmlNodeInfo

        Private ReadOnly m_node As XmlElement

        Public Sub New(ByVal node As XmlElement)
            m_node = node
        End Sub

        ''' <summary>The attribute's value; "" where the node lacks it.</summary>
        Public Function GetAttribute(ByVal name As String) As String
            If m_node Is Nothing Then Return ""
            Return m_node.GetAttribute(name)
        End Function

    End Class

    ''' <summary>The parameter definitions of a processing item.</summary>
    Partial Public Class ParamDefinitionCollection
    End Class

End Namespace
