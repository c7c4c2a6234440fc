' Holds the single allowed survey name; ISCPMPSVRSR104 serializes to the spaced text in its
' XmlEnum attribute, not to its member name.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace iscp2026

    ''' <summary>
    ''' Názov štatistického zisťovania
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Enum t_suborZistovanie

        <XmlEnumAttribute("ISCP (MPSVR SR) 1-04")>
        ISCPMPSVRSR104
    End Enum
End Namespace
