' Single document type value; VPP00001 is serialized under its member name.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace vpp2026
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://socpoist.sk/xsd/vpp2026")>
    Public Enum VPPTypeTypDoc

        VPP00001
    End Enum
End Namespace
