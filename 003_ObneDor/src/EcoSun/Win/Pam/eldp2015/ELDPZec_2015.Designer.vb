Imports System.Xml.Serialization

Namespace EcoSun.Win.Pam.eldp2015

    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Xml.Serialization.XmlType(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/eldpzec")>  _
    Public Enum ELDPZecTypePoistVztahTrva

       '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1
    End Enum

    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Xml.Serialization.XmlType(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/eldpzec")>  _
    Public Enum ELDPZecTypeOpravny

       '''<remarks/>
       <Global.System.Xml.Serialization.XmlEnumAttribute("0")>  _
       Item0

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnumAttribute("1")>  _
        Item1
    End Enum

    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Xml.Serialization.XmlType([Namespace]:="http://socpoist.sk/xsd/eldpzec")>  _
    Public Enum ZnakPoistType

       '''<remarks/>
       A

       '''<remarks/>
       C

       '''<remarks/>
       S

       '''<remarks/>
       MD

       '''<remarks/>
       RD

       '''<remarks/>
       VS

       '''<remarks/>
       CS

       '''<remarks/>
       SZ
    End Enum

    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
     Global.System.SerializableAttribute(),  _
     Global.System.Xml.Serialization.XmlType([Namespace]:="http://socpoist.sk/xsd/eldpzec", IncludeInSchema:=false)>  _
    Public Enum ItemChoiceType
       
       '''<remarks/>
       dic
       
       '''<remarks/>
       ico
    End Enum
End Namespace
