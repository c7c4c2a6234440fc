Namespace EcoSun.Win.Pam.rlfo2026
''' <remarks/>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlType(AnonymousType:=true, [Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Enum spRegListZecTypeTypDoc
    
    '''<remarks/>
    RLZEC0001
End Enum

'''<remarks/>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlType([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Enum TypRLType
    
    '''<remarks/>
    PA
    
    '''<remarks/>
    OD
    
    '''<remarks/>
    ZM
    
    '''<remarks/>
    PE
    
    '''<remarks/>
    ZP
End Enum

'''<remarks/>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlType([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Enum SposobVyplatyType
    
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
 Global.System.Xml.Serialization.XmlType([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Enum ZecPomerType
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("1")>  _
    Item1
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("2")>  _
    Item2
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("3")>  _
    Item3
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("4")>  _
    Item4
End Enum

'''<remarks/>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlType([Namespace]:="http://socpoist.sk/xsd/rlzec2026", IncludeInSchema:=false)>  _
Public Enum ItemChoiceType
    
    '''<remarks/>
    dic
    
    '''<remarks/>
    ico
End Enum

'''<remarks/>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlType([Namespace]:="http://socpoist.sk/xsd/rlzec2026", IncludeInSchema:=false)>  _
Public Enum ItemsChoiceType

    '''<remarks/>
    oCislo

    '''<remarks/>
    obec

    '''<remarks/>
    psc

    '''<remarks/>
    stat

    '''<remarks/>
    supCislo

    '''<remarks/>
    ulica
End Enum


'''<remarks/>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Xml.Serialization.XmlType([Namespace]:="http://socpoist.sk/xsd/rlzec2026")>  _
Public Enum PohlavieType
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("0")>  _
    Item0
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("1")>  _
    Item1
    
    '''<remarks/>
    <Global.System.Xml.Serialization.XmlEnumAttribute("2")>  _
    Item2
End Enum
End Namespace
