' Tags telling which of dic, ico or rc a choice element holds; IncludeInSchema False keeps the
' type out of the XML schema.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace vpp2026
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(IncludeInSchema:=False, [Namespace]:="http://socpoist.sk/xsd/vpp2026")>
    Public Enum ItemChoiceType

        dic

        ico

        rc
    End Enum
End Namespace
