''' <summary>
''' Written from its callers (tPolPDF): names the element of an XML document that a property maps to, with the
''' kind of mapping (XmlMapperKey: the property is the key that ties the object to the element).
''' </summary>
Public Class XmlMapper

    Public Enum eXmlMap
        ID
    End Enum

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public Class XmlMapperKeyAttribute
        Inherits Attribute

        Public ReadOnly Mapovanie As eXmlMap
        Public ReadOnly Element As String

        Public Sub New(pMapovanie As eXmlMap, pElement As String)
            Mapovanie = pMapovanie
            Element = pElement
        End Sub
    End Class
End Class
