' Stand-in for the MSXML COM object Msxml2.DOMDocument, which this machine lacks: CreateObject finds
' this class by its ProgId. It hands the work on to System.Xml and holds only the members that
' frmMain calls.
<System.Runtime.InteropServices.ProgId("Msxml2.DOMDocument")> _
Public Class DOMDocument
    Private Document As New System.Xml.XmlDocument

    Public WriteOnly Property resolveExternals() As Boolean
        Set(ByVal value As Boolean)
            Document.XmlResolver = If(value, New System.Xml.XmlUrlResolver(), Nothing)
        End Set
    End Property

    ''' <summary>
    ''' Gives False, as MSXML does, when the file cannot be read or is not well-formed XML.
    ''' </summary>
    Public Function load(ByVal path As String) As Boolean
        Try
            Document.Load(path)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub save(ByVal path As String)
        Document.Save(path)
    End Sub

    Public Function selectSingleNode(ByVal xpath As String) As DOMElement
        Dim node As System.Xml.XmlElement = TryCast(Document.SelectSingleNode(xpath), System.Xml.XmlElement)
        If node Is Nothing Then Return Nothing
        Return New DOMElement(node)
    End Function

    Public Function createAttribute(ByVal name As String) As System.Xml.XmlAttribute
        Return Document.CreateAttribute(name)
    End Function
End Class

''' <summary>
''' An element selected from a DOMDocument.
''' </summary>
Public Class DOMElement
    Private Element As System.Xml.XmlElement

    Friend Sub New(ByVal element As System.Xml.XmlElement)
        Me.Element = element
    End Sub

    ''' <summary>
    ''' Gives Null (DBNull.Value), as MSXML does, when the element lacks the attribute.
    ''' </summary>
    Public Function getAttribute(ByVal name As String) As Object
        If Element.HasAttribute(name) Then Return Element.GetAttribute(name)
        Return DBNull.Value
    End Function

    ''' <summary>
    ''' Replaces an attribute of the same name.
    ''' </summary>
    Public Sub setAttributeNode(ByVal attribute As System.Xml.XmlAttribute)
        Element.SetAttributeNode(attribute)
    End Sub
End Class
