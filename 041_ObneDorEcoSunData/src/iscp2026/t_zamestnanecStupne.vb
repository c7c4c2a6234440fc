Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace iscp2026
    ''' <summary>
    ''' 1 - osoba LPD lepší prístup, 
    ''' 2 - osoba LPD ostatní LPD s prerušením kontaktu s pracovným prostredím najmenej 6 mesiacov bez predchádzajúcej evidencie na UoZ ako uchádzač o zamestnanie, 
    ''' 3 - osoba s ľahkým ZP, 
    ''' 4 - osoba so stredne ťažkým ZP, 
    ''' 5 - osoba s ťažkým ZP, 
    ''' 6 - osoba s najťažším ZP, 
    ''' 0 - osoba s najťažším zdravotným postihnutím
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Enum t_zamestnanecStupne

        ''' <summary>
        ''' Code 1 is Item11. Item1 writes an empty value. Item writes a single space and is the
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

        <XmlEnumAttribute("4")>
        Item4

        <XmlEnumAttribute("5")>
        Item5

        <XmlEnumAttribute("6")>
        Item6

        <XmlEnumAttribute("0")>
        Item0
    End Enum
End Namespace
