''' <summary>
''' Two-member enum for XML service data; XmlSerializer writes and reads Item1 as the text "1" and
''' Item2 as "2", not by position.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"),
    System.SerializableAttribute(),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:ec.europa.eu:taxud:vies:services:checkVat:types")>
Public Enum matchCode

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("1")>
    Item1

    '''<remarks/>
    <System.Xml.Serialization.XmlEnumAttribute("2")>
    Item2
End Enum
