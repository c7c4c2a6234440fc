' Models a schema description of a notification's fields and of a generic response wrapper as
' plain classes. Properties12 groups one holder per field. Each holder keeps only schema
' attributes as strings: the JSON type name, plus either a format or an enum entry for some
' fields. B2bgenericresponseliststring nests Properties13, which holds the response data and info
' descriptors, so reading a response schema walks from type and required down through properties
' to each holder. None of these classes validates or converts values; they only carry text.
Namespace EcoSun.Data.Pam.spapi
    Partial Public Class SocPoist_B2B_API

        ''' <summary>
        ''' Each property points to the holder describing the field of the same name. A property
        ''' left as Nothing means that field has no description, since nothing here creates default
        ''' holders.
        ''' </summary>
        Public Class Properties12
            Public Property identifikatorOznamenia As Identifikatoroznamenia2
            Public Property datumPodania As Datumpodania2
            Public Property potvrdenieDpn As Potvrdeniedpn2
            Public Property identifikatorPn As Identifikatorpn1
            Public Property typOznamenia As Typoznamenia4
            Public Property ucetVyplaty As Ucetvyplaty1
            Public Property ulicaVyplaty As Ulicavyplaty1
            Public Property popisneCisloVyplaty As Popisnecislovyplaty1
            Public Property orientacneCisloVyplaty As Orientacnecislovyplaty1
            Public Property mestoVyplaty As Mestovyplaty1
            Public Property pscVyplaty As Pscvyplaty1
            Public Property poznamkaVyplaty As Poznamkavyplaty1
            Public Property statVyplaty As Statvyplaty1
            Public Property swiftKodBankyVyplaty As Swiftkodbankyvyplaty1
            Public Property nazovBankyVyplaty As Nazovbankyvyplaty1
            Public Property ulicaBankyVyplaty As Ulicabankyvyplaty1
            Public Property cisloBankyVyplaty As Cislobankyvyplaty1
            Public Property pscBankyVyplaty As Pscbankyvyplaty1
            Public Property obecBankyVyplaty As Obecbankyvyplaty1
            Public Property statBankyVyplaty As Statbankyvyplaty1
            Public Property poslednyDenPrace As Poslednydenprace1
            Public Property sposobVyplatyMzdy As Sposobvyplatymzdy1
            Public Property obdobieOd As Obdobieod1
            Public Property obdobieDo As Obdobiedo1
            Public Property vyplatenaNahradaPrijmu As Vyplatenanahradaprijmu1
        End Class

        ''' <summary>
        ''' A holder with only type describes a field whose schema gives no format or allowed
        ''' values, so the type string alone says what the field may contain.
        ''' </summary>
        Public Class Identifikatoroznamenia2
            Public Property type As String
        End Class

        ''' <summary>
        ''' Here format refines how a value of the given type is written. It stays Nothing when the
        ''' schema omits it, so readers must not assume every holder of this shape has one.
        ''' </summary>
        Public Class Datumpodania2
            Public Property type As String
            Public Property format As String
        End Class

        Public Class Potvrdeniedpn2
            Public Property type As String
            Public Property format As String
        End Class

        Public Class Identifikatorpn1
            Public Property type As String
        End Class

        Public Class Typoznamenia4
            Public Property type As String
            ''' <summary>
            ''' The name is _enum because Enum is a reserved word in Visual Basic. It holds the
            ''' allowed-values entry as one string rather than a list, so any split into separate
            ''' values has to happen where it is read.
            ''' </summary>
            Public Property _enum As String
        End Class

        Public Class Ucetvyplaty1
            Public Property type As String
        End Class

        Public Class Ulicavyplaty1
            Public Property type As String
        End Class

        Public Class Popisnecislovyplaty1
            Public Property type As String
        End Class

        Public Class Orientacnecislovyplaty1
            Public Property type As String
        End Class

        Public Class Mestovyplaty1
            Public Property type As String
        End Class

        Public Class Pscvyplaty1
            Public Property type As String
        End Class

        Public Class Poznamkavyplaty1
            Public Property type As String
        End Class

        Public Class Statvyplaty1
            Public Property type As String
        End Class

        Public Class Swiftkodbankyvyplaty1
            Public Property type As String
        End Class

        Public Class Nazovbankyvyplaty1
            Public Property type As String
        End Class

        Public Class Ulicabankyvyplaty1
            Public Property type As String
        End Class

        Public Class Cislobankyvyplaty1
            Public Property type As String
        End Class

        Public Class Pscbankyvyplaty1
            Public Property type As String
        End Class

        Public Class Obecbankyvyplaty1
            Public Property type As String
        End Class

        Public Class Statbankyvyplaty1
            Public Property type As String
        End Class

        Public Class Poslednydenprace1
            Public Property type As String
            Public Property format As String
        End Class

        Public Class Sposobvyplatymzdy1
            Public Property type As String
            ''' <summary>
            ''' This field uses the same single-string enum entry as Typoznamenia4.
            ''' </summary>
            Public Property _enum As String
        End Class

        Public Class Obdobieod1
            Public Property type As String
            Public Property format As String
        End Class

        Public Class Obdobiedo1
            Public Property type As String
            Public Property format As String
        End Class

        Public Class Vyplatenanahradaprijmu1
            Public Property type As String
        End Class

        Public Class B2bgenericresponseliststring
            ''' <summary>
            ''' required is kept as one string, so any list of required field names inside it is
            ''' left unparsed here.
            ''' </summary>
            Public Property required As String
            Public Property type As String
            ''' <summary>
            ''' properties leads to the descriptors that make up the response body.
            ''' </summary>
            Public Property properties As Properties13
        End Class

        Public Class Properties13
            ''' <summary>
            ''' responseData and info are the two descriptors this wrapper exposes; info's shape
            ''' comes from Info16.
            ''' </summary>
            Public Property responseData As Responsedata5
            Public Property info As Info16
        End Class

        Partial Public Class Responsedata5
            Public Property type As String
        End Class

    End Class
End Namespace
