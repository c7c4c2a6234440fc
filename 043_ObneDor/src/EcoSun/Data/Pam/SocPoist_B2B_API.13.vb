' Plain data holders with no logic that describe request and response shapes as nested
' descriptors, each level a "type" string plus a "properties" object, with "ref", "format",
' "required" and an enum value where a shape needs them. Allof1 opens one chain: its Properties3
' holds one descriptor object per payout field, and each of those classes carries only its own
' "type" string. The other chains work the same way, through Properties4 to Properties7. No state
' is shared and no call order applies, since the classes only store values.
Namespace EcoSun.Data.Pam
Partial Public Class SocPoist_B2B_API
    ''' <summary>
    ''' Carries a "ref" string alongside its own "properties", so one object holds both a reference
    ''' and an inline field list.
    ''' </summary>
    Public Class Allof1
        Public Property ref As String
        Public Property type As String
        Public Property properties As Properties3
    End Class

    ''' <summary>
    ''' Each property here is a separate descriptor object, not a value, so reading a field's
    ''' declared type takes two steps, for example properties.ucetVyplaty.type.
    ''' </summary>
    Public Class Properties3
        Public Property ucetVyplaty As Ucetvyplaty
        Public Property ulicaVyplaty As Ulicavyplaty
        Public Property popisneCisloVyplaty As Popisnecislovyplaty
        Public Property orientacneCisloVyplaty As Orientacnecislovyplaty
        Public Property mestoVyplaty As Mestovyplaty
        Public Property pscVyplaty As Pscvyplaty
        Public Property poznamkaVyplaty As Poznamkavyplaty
        Public Property statVyplaty As Statvyplaty
        Public Property swiftKodBankyVyplaty As Swiftkodbankyvyplaty
        Public Property nazovBankyVyplaty As Nazovbankyvyplaty
        Public Property ulicaBankyVyplaty As Ulicabankyvyplaty
        Public Property cisloBankyVyplaty As Cislobankyvyplaty
        Public Property pscBankyVyplaty As Pscbankyvyplaty
        Public Property obecBankyVyplaty As Obecbankyvyplaty
        Public Property statBankyVyplaty As Statbankyvyplaty
        Public Property poslednyDenPrace As Poslednydenprace
        Public Property sposobVyplatyMzdy As Sposobvyplatymzdy
    End Class

    ''' <summary>
    ''' All leaf descriptors from here through Statbankyvyplaty share this one-string shape. They
    ''' stay separate classes only so that each Properties3 member has its own type.
    ''' </summary>
    Public Class Ucetvyplaty
        Public Property type As String
    End Class

    Public Class Ulicavyplaty
        Public Property type As String
    End Class

    Public Class Popisnecislovyplaty
        Public Property type As String
    End Class

    Public Class Orientacnecislovyplaty
        Public Property type As String
    End Class

    Public Class Mestovyplaty
        Public Property type As String
    End Class

    Public Class Pscvyplaty
        Public Property type As String
    End Class

    Public Class Poznamkavyplaty
        Public Property type As String
    End Class

    Public Class Statvyplaty
        Public Property type As String
    End Class

    Public Class Swiftkodbankyvyplaty
        Public Property type As String
    End Class

    Public Class Nazovbankyvyplaty
        Public Property type As String
    End Class

    Public Class Ulicabankyvyplaty
        Public Property type As String
    End Class
    Public Class Cislobankyvyplaty
        Public Property type As String
    End Class

    Public Class Pscbankyvyplaty
        Public Property type As String
    End Class

    Public Class Obecbankyvyplaty
        Public Property type As String
    End Class

    Public Class Statbankyvyplaty
        Public Property type As String
    End Class

    ''' <summary>
    ''' Adds "format" beside "type", making it the one Properties3 field descriptor that carries
    ''' more than a type string.
    ''' </summary>
    Public Class Poslednydenprace
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Sposobvyplatymzdy
        Public Property type As String
        ''' <summary>
        ''' The underscore is needed because Enum is a reserved word in Visual Basic, so the name
        ''' cannot be used bare.
        ''' </summary>
        Public Property _enum As String
    End Class

    ''' <summary>
    ''' "required" is a single String, so it holds one value and not a list of names.
    ''' </summary>
    Public Class Zalozoznamenieodpoveddto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties4
    End Class

    Public Class Properties4
        Public Property info As Info12
        Public Property code As Code
    End Class

    Public Class Info12
        Public Property ref As String
    End Class

    Public Class Code
        Public Property type As String
        Public Property format As String
    End Class

    ''' <summary>
    ''' Wraps one requestData descriptor through Properties5.
    ''' </summary>
    Public Class B2bstringrequest
        Public Property type As String
        Public Property properties As Properties5
    End Class

    Public Class Properties5
        Public Property requestData As Requestdata
    End Class

    Public Class Requestdata
        Public Property type As String
    End Class

    ''' <summary>
    ''' Points to its response data and info through "ref" strings in Properties6 instead of
    ''' describing them inline.
    ''' </summary>
    Public Class B2bgenericresponsexmlimportresponsedto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties6
    End Class

    Public Class Properties6
        Public Property responseData As Responsedata
        Public Property info As Info13
    End Class

    Public Class Responsedata
        Public Property ref As String
    End Class

    Public Class Info13
        Public Property ref As String
    End Class

    Public Class Xmlimportresponsedto
        Public Property type As String
        Public Property properties As Properties7
    End Class

    Partial Public Class Properties7
        ''' <summary>
        ''' Members of Properties7 are typed with classes named Chyby, Varovania, Pocetchyb and
        ''' Imported.
        ''' </summary>
        Public Property chyby As Chyby
        Public Property varovania As Varovania
        Public Property pocetChyb As Pocetchyb
        Public Property imported As Imported

    End Class

End Class
End Namespace
