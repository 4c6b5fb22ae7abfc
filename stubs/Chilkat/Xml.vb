' Stands in for the Chilkat library's Xml class, which no registry here serves: only the members
' that tordaNo calls, on System.Xml. An Xml object is one element of a loaded document.
Imports System.Xml

Public Class Xml
    Private node As XmlElement

    Public Sub New()
    End Sub

    Private Sub New(ByVal element As XmlElement)
        node = element
    End Sub

    Private Shared Function Wrap(ByVal element As XmlNode) As Xml
        If element Is Nothing Then Return Nothing
        Return New Xml(CType(element, XmlElement))
    End Function

    ' Loads the file; this object becomes its root element. False when the file can't be read.
    Public Function LoadXmlFile(ByVal path As String) As Boolean
        Dim document As New XmlDocument
        Try
            document.Load(path)
        Catch ex As Exception
            Return False
        End Try
        node = document.DocumentElement
        Return True
    End Function

    Public ReadOnly Property NumChildren() As Integer
        Get
            Return node.SelectNodes("*").Count
        End Get
    End Property

    Public Function GetChild(ByVal index As Integer) As Xml
        Return Wrap(node.SelectNodes("*")(index))
    End Function

    Public Function FirstChild() As Xml
        Return Wrap(node.SelectSingleNode("*"))
    End Function

    Public Function NextSibling() As Xml
        Return Wrap(node.SelectSingleNode("following-sibling::*"))
    End Function

    Public Function GetChildWithTag(ByVal tag As String) As Xml
        Return Wrap(node(tag))
    End Function

    ' The text of the first child with this tag, or Nothing when there is none.
    Public Function GetChildContent(ByVal tag As String) As String
        If node(tag) Is Nothing Then Return Nothing
        Return node(tag).InnerText
    End Function

    Public ReadOnly Property Content() As String
        Get
            Return node.InnerText
        End Get
    End Property

    Public Function GetAttributeValue(ByVal index As Integer) As String
        Return node.Attributes(index).Value
    End Function

    ' Setting the tag renames the element in its document: a new element with the same
    ' attributes and children takes its place, so its siblings and position stay.
    Public Property Tag() As String
        Get
            Return node.Name
        End Get
        Set(ByVal value As String)
            Dim renamed As XmlElement = node.OwnerDocument.CreateElement(value)
            For Each attribute As XmlAttribute In node.Attributes
                renamed.SetAttribute(attribute.Name, attribute.Value)
            Next
            Do While node.HasChildNodes
                renamed.AppendChild(node.FirstChild)
            Loop
            node.ParentNode.ReplaceChild(renamed, node)
            node = renamed
        End Set
    End Property
End Class
