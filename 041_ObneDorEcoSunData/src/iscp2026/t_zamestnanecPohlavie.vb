' Gender codes for XML: Item1 and Item2 are written as "1" and "2", Item as a blank value, so
' integer value 0 (Item1) writes "1".
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace iscp2026
    ''' <summary>
    ''' 1 - žena, 2 - muž
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Enum t_zamestnanecPohlavie

        <XmlEnumAttribute("1")>
        Item1

        <XmlEnumAttribute("2")>
        Item2
        <XmlEnumAttribute("")>
        Item
    End Enum
End Namespace
