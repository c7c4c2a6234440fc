' Enumerations that XmlSerializer uses to read and write fixed-value fields of the mvpp2023 XML
' namespace. Each maps its members to the text allowed in the XML. Unless an XmlEnum attribute
' gives other text, a member is written and read as its own name, so renaming a member changes the
' XML and breaks reading existing documents.
Imports System.Xml.Serialization

Namespace EcoSun.Data.Pam.spmvpp2023

    ''' <summary>
    ''' AnonymousType:=True ties this enum to a type with no schema name of its own. Its single
    ''' member means only the text MVP00001 is accepted on read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Enum MVPPTypeTypDoc

        '''<remarks/>
        MVP00001
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Enum MVPPTypeTypVykazu

        '''<remarks/>
        R
        O
    End Enum

    ''' <summary>
    ''' VB identifiers cannot start with a digit, so the XmlEnum attributes map Item0 and Item1 to
    ''' the XML text "0" and "1". Any other text fails on read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="http://socpoist.sk/xsd/mvpp2023")> _
    Public Enum PoistneZamestnancaTypeVynimkaVZ

        '''<remarks/>
        <System.Xml.Serialization.XmlEnumAttribute("0")> _
        Item0
        <System.Xml.Serialization.XmlEnumAttribute("1")> _
        Item1
    End Enum

    ''' <summary>
    ''' A named type with no XmlEnum attributes, so each of the nineteen codes appears in the XML
    ''' exactly as spelled here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://socpoist.sk/xsd/mvpp2023")> _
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

    ''' <summary>
    ''' IncludeInSchema:=False leaves this enum out of any schema exported from these types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://socpoist.sk/xsd/mvpp2023", IncludeInSchema:=False)> _
    Public Enum ItemChoiceType
        dic
        ico
        rc
    End Enum

End Namespace
