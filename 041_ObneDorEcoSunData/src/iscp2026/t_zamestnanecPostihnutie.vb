Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace iscp2026
    ''' <summary>
    ''' 1 - osoba ZPS s príspevkom FP nad 50%, 
    ''' 2 - osoba ZPS s príspevkom FP 40-50% len osoba s ochorením Hep.B, Hep.C, HIV, do 40% , 
    ''' 3 - osoba ZPS poberajúca rehab.príspevok od zamest. s prispevkom FP
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Enum t_zamestnanecPostihnutie

        ''' <summary>
        ''' Code 1 is Item11. Item1 writes an empty value, and Item writes a single space and is the
        ''' default.
        ''' </summary>
        <XmlEnumAttribute(" ")>
        Item

        <XmlEnumAttribute("")>
        Item1

        <XmlEnumAttribute("1")>
        Item11

        <XmlEnumAttribute("2")>
        Item2

        <XmlEnumAttribute("3")>
        Item3
    End Enum
End Namespace
