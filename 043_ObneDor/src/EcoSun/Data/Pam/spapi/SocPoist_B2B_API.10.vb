' Plain data classes, nested inside SocPoist_B2B_API, describe fields of request and response
' structures; they hold only auto-implemented properties and no methods, so values go in and out
' only through property setters and getters. Container classes such as Properties2 through
' Properties5 hold one property per described field, each typed as a small descriptor class with
' keyword-like strings such as type, format and ref. Instances share no state and need no call
' order. Option Strict Off permits implicit narrowing conversions and late binding across these
' classes.
Option Strict Off
Option Explicit On

Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    Partial Public Class Properties2
        ''' <summary>
        ''' Each property holds a separate descriptor object that starts as Nothing, so reading,
        ''' say, mestoVyplaty.type before assigning mestoVyplaty throws a NullReferenceException.
        ''' </summary>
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
        Public Property typOznamenia As Typoznamenia2


    End Class

    ''' <summary>
    ''' Unlike most descriptors here, this one pairs type with a format string that further
    ''' qualifies the type.
    ''' </summary>
    Public Class Potvrdeniedpn1
        Public Property type As String
        Public Property format As String
    End Class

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

    Public Class Poslednydenprace
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Sposobvyplatymzdy
        Public Property type As String
        ''' <summary>
        ''' Enum is a reserved word in Visual Basic, so the leading underscore makes the identifier
        ''' legal; it holds a single String rather than a collection of allowed values.
        ''' </summary>
        Public Property _enum As String
    End Class

    Public Class Typoznamenia2

        Public Property type As String

    End Class


    Public Class B2bgenericresponseepnoznameniedto
        ''' <summary>
        ''' required is typed as a single String here, as in Infodto below, rather than as a list.
        ''' </summary>
        Public Property required As String
        Public Property type As String
        ''' <summary>
        ''' The nested Properties3 leads to two descriptors that each carry only a ref string, not
        ''' the object it names, so following the reference is left to the caller.
        ''' </summary>
        Public Property properties As Properties3
    End Class

    Public Class Properties3
        Public Property responseData As Responsedata1
        Public Property info As Info12
    End Class

    Public Class Responsedata1
        Public Property ref As String
    End Class

    Public Class Info12
        Public Property ref As String
    End Class

    Public Class Epnoznameniedto
        Public Property type As String
        Public Property properties As Properties4
    End Class

    Public Class Properties4
        ''' <summary>
        ''' Datumpodania carries a format next to its type, while Identifikatoroznamenia carries
        ''' type only.
        ''' </summary>
        Public Property datumPodania As Datumpodania
        Public Property identifikatorOznamenia As Identifikatoroznamenia
    End Class

    Public Class Datumpodania
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Identifikatoroznamenia
        Public Property type As String
    End Class

    Public Class Infodto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties5
        ''' <summary>
        ''' ReadOnly is a Visual Basic keyword, hence the underscore; as a Boolean it defaults to
        ''' False, so an unassigned value cannot be told apart from an explicit False.
        ''' </summary>
        Public Property _readOnly As Boolean
    End Class

    Public Class Properties5
        Public Property statusKod As Statuskod
        Public Property trvanieMs As Trvaniems
        Public Property errorKod As Errorkod
        Public Property errorSprava As Errorsprava
    End Class

    Public Class Statuskod
        Public Property type As String
        Public Property description As String
        Public Property format As String
        ''' <summary>
        ''' An Integer example defaults to 0 when never assigned, the same as an explicit example of
        ''' 0; Trvaniems behaves the same way.
        ''' </summary>
        Public Property example As Integer
    End Class

    Public Class Trvaniems
        Public Property type As String
        Public Property description As String
        Public Property format As String
        Public Property example As Integer
    End Class

    Public Class Errorkod
        ''' <summary>
        ''' Both length bounds default to 0 when unassigned, so an unset descriptor reports
        ''' maxLength 0 and minLength 0, matching explicit zeros.
        ''' </summary>
        Public Property maxLength As Integer
        Public Property minLength As Integer
        Public Property type As String
        Public Property description As String
        ''' <summary>
        ''' Here example is a String, unlike the Integer example on Statuskod and Trvaniems.
        ''' </summary>
        Public Property example As String
    End Class

    Public Class Errorsprava
        Public Property maxLength As Integer
        Public Property minLength As Integer
        Public Property type As String
        Public Property description As String
        Public Property example As String
    End Class
End Class
End Namespace
