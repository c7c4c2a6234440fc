' Twenty-five employee category codes, serialized by member name; this set adds ZECD, ZECDNSDP,
' ZECD1NB, ZECD1NV, ZECD2NB and ZECD2NV to the mvpp2026 list, so integer values differ between the
' two enums.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace vpp2026
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute([Namespace]:="http://socpoist.sk/xsd/vpp2026")>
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

        ZECD

        ZECDN

        ZECDNSDP

        ZECNRO

        ZECD1B

        ZECD1V

        ZECD1NB

        ZECD1NV

        ZECD2B

        ZECD2V

        ZECD2NB

        ZECD2NV

        ZECDVSP
    End Enum
End Namespace
