' Single document type value; with no XmlEnum attribute, MVP00001 is serialized under its member
' name.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace mvpp2026
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/mvpp2026")>
    Public Enum MVPPTypeTypDoc

        MVP00001
    End Enum
End Namespace
