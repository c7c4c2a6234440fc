' Lists the respondent owner type codes for XML serialization; each member's XmlEnum attribute
' gives the text written and read, so Item1 to Item9 and Item0 carry the digit codes from the
' summary, and Item and Item10 map to two blank values. The declaration order differs from the
' code order, so convert by XmlEnum text, not by integer value.
Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace iscp2026
    ''' <summary>
    ''' 1 - fyzická osoba, 
    ''' 2 - právnická osoba, 
    ''' 3 - podnik zahraničnej osoby, 
    ''' 4 - štátny podnik, 
    ''' 5 - akciová spoločnosť, 
    ''' 6 - družstvo, 
    ''' 7 - obec, 
    ''' 8 - modoi, 
    ''' 9 - obchodná spoločnosť, 
    ''' 0 - účelové zariadenie
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Enum t_respondentVlastnic

        <XmlEnumAttribute("1")>
        Item1

        <XmlEnumAttribute("2")>
        Item2

        <XmlEnumAttribute("3")>
        Item3

        <XmlEnumAttribute("4")>
        Item4

        <XmlEnumAttribute("5")>
        Item5

        <XmlEnumAttribute("6")>
        Item6

        <XmlEnumAttribute("7")>
        Item7

        <XmlEnumAttribute("8")>
        Item8

        <XmlEnumAttribute("9")>
        Item9

        <XmlEnumAttribute("0")>
        Item0

        <XmlEnumAttribute("")>
        Item

        <XmlEnumAttribute(" ")>
        Item10
    End Enum
End Namespace
