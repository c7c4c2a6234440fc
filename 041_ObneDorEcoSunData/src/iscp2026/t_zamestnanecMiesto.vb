Imports System.CodeDom.Compiler
Imports System.Xml.Serialization

Namespace iscp2026
    ''' <summary>
    ''' 1 - osobné pomáhajúca nepostihnutým, 
    ''' 2 - technická pomáhajúca nepostihnutým, 
    ''' 3 - osobné pomáhajúca postihnutým, 
    ''' 4 - technická pomáhajúca postihnutým, 
    ''' 5 - chránené dielne, 
    ''' 6 - chránené pracoviská, 
    ''' 0 - pracovisko, na ktorom sa zamestnancovi poskytujú rehabilitačné služby, a pracovisko, kde sa pracovný pomer vykonáva v období materskej dovolenky nadväzujúcej na rodičovskú dovolenku v trvaní maximálne šieť rokov odo dňa nástupu na materskú dovolenku alebo v mieste trvalého bydliska zamestnanca v prípade, že zamestnanec robotu vykonáva doma
    ''' </summary>
    <GeneratedCodeAttribute("xsd", "4.6.1590.0"), SerializableAttribute(), XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.trexima.sk/xsd/iscp/1")>
    Public Enum t_zamestnanecMiesto

        ''' <summary>
        ''' The first member has value 0, so an unset field writes "1". Item writes an empty value
        ''' and Item0 writes "0". Item7 writes a single space, not "7".
        ''' </summary>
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

        <XmlEnumAttribute("")>
        Item

        <XmlEnumAttribute("0")>
        Item0

        <XmlEnumAttribute(" ")>
        Item7
    End Enum
End Namespace
