Namespace EcoSun.Win.Pam.PracaA204_2026
    ''' <summary>
    '''Ak hlásim 4 čísla, tak je tam AddCode. Ak hlásim 5-číselný kód, tak identifier_type
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlType(IncludeInSchema:=False)> _
    Public Enum ItemsChoiceType

        '''<remarks/>
        addCode

        '''<remarks/>
        identifier

        '''<remarks/>
        reportingUnitCode
    End Enum

    '''<remarks/>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1590.0"), _
     Global.System.Serializable()> _
    Public Enum period_4

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnum("1")> _
        Item1

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnum("2")> _
        Item2

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnum("3")> _
        Item3

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnum("4")> _
        Item4
    End Enum

End Namespace
