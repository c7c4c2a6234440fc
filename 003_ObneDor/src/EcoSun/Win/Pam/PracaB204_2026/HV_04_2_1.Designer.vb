Namespace EcoSun.Win.Pam.PracaB204_2026
    ''' <summary>
    '''Iden-tifikačný kód zamestnávateľa, ktorý pridelil ŠÚSR. Ak hlásim 4 čísla, tak je tam AddCode. Ak hlásim 5-číselný kód, tak identifier_type
    ''' </summary>
    Public Enum ItemsChoiceType

        '''<remarks/>
        addCode

        '''<remarks/>
        identifier

        '''<remarks/>
        reportingUnitCode
    End Enum

    ''' <summary>
    '''Štvrťročné obdobie: 1=1.štvrťrok, 2=1.polrok, 3=1-3 štvrťrok, 4=1-4 štvrťrok
    ''' </summary>
    Public Enum period_4

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnum("1")>
        Item1

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnum("2")>
        Item2

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnum("3")>
        Item3

        '''<remarks/>
        <Global.System.Xml.Serialization.XmlEnum("4")>
        Item4
    End Enum

End Namespace
