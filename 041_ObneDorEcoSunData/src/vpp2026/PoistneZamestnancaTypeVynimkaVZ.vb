' Employee insurance exception flag: Item0 and Item1 serialize as "0" and "1", and their integer
' values are also 0 and 1.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace vpp2026
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026")>
    Public Enum PoistneZamestnancaTypeVynimkaVZ

        <XmlEnumAttribute("0")>
        Item0

        <XmlEnumAttribute("1")>
        Item1
    End Enum
End Namespace
