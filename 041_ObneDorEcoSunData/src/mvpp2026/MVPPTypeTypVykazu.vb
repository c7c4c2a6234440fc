' Report type with two values, R and O, serialized under their member names since no XmlEnum
' attribute renames them.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace mvpp2026
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>
    Public Enum MVPPTypeTypVykazu

        R

        O
    End Enum
End Namespace
