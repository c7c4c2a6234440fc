' Nineteen employee category codes, serialized by member name. It lacks ZECD, ZECDNSDP and four
' ZECD1N/ZECD2N variants of the vpp2026 enum, so integers don't match: ZECDN is 12 here, 13 there.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace mvpp2026
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/mvpp2026")>
    Public Enum ZamestnanecType

        ZEC

        ZECN

        ZECD1

        ZECD1N

        ZECD2

        ZECD2N

        ZECD3

        ZECD3V

        ZECD3N

        ZECD3NV

        ZECD4

        ZECD4N

        ZECDN

        ZECNRO

        ZECD1B

        ZECD1V

        ZECD2B

        ZECD2V

        ZECDVSP
    End Enum
End Namespace
