' Nested classes that mirror a schema description rather than data values: each leaf class carries
' the type string of one field, plus a format string where the field needs one, and each
' properties class groups those leaves. The two generic response classes describe a list wrapper.
' In each, responseData has a type and an items entry, and info is a single ref string, so the
' shape of each list element is named by reference rather than nested. Icpvitemdto and
' Prehladeldpdto give element shapes directly through their own properties classes. No class holds
' behaviour or shared state; all are plain property bags.
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API

    ''' <summary>
    ''' Each member describes one field's schema entry, not the field's value, so a document parsed
    ''' into this class yields type and format strings only.
    ''' </summary>
    Public Class Properties26
        Public Property cislo_dokumentu_ezu As Cislo_Dokumentu_Ezu1
        Public Property cas_prijatia_ezu As Cas_Prijatia_Ezu
        Public Property stav_akceptovania As Stav_Akceptovania1
        Public Property stav_spracovania As Stav_Spracovania1
        Public Property user_prijatia_ezu As User_Prijatia_Ezu
        Public Property owner As Owner
    End Class

    ''' <summary>
    ''' Carries only type, whereas Cas_Prijatia_Ezu and both stav classes also carry format.
    ''' </summary>
    Public Class Cislo_Dokumentu_Ezu1
        Public Property type As String
    End Class

    Public Class Cas_Prijatia_Ezu
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Stav_Akceptovania1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Stav_Spracovania1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class User_Prijatia_Ezu
        Public Property type As String
    End Class

    Public Class Owner
        Public Property type As String
    End Class

    ''' <summary>
    ''' required is typed as a single String, not a collection.
    ''' </summary>
    Public Class B2bgenericresponselisticpvitemdto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties27
    End Class

    Public Class Properties27
        Public Property responseData As Responsedata11
        Public Property info As Info22
    End Class

    ''' <summary>
    ''' items is a class holding one ref string, so the element type is identified only by that
    ''' reference.
    ''' </summary>
    Public Class Responsedata11
        Public Property type As String
        Public Property items As Items10
    End Class

    Public Class Items10
        Public Property ref As String
    End Class

    Public Class Info22
        Public Property ref As String
    End Class

    ''' <summary>
    ''' Same type-plus-properties layout as the other Dto classes, with no required member.
    ''' </summary>
    Public Class Icpvitemdto
        Public Property type As String
        Public Property properties As Properties28
    End Class

    ''' <summary>
    ''' Eight field descriptors; only id and the two date descriptors carry format alongside type.
    ''' </summary>
    Public Class Properties28
        Public Property id As Id
        Public Property typ_roly As Typ_Roly1
        Public Property datum_ukoncenia As Datum_Ukoncenia1
        Public Property datum_zaciatku As Datum_Zaciatku1
        Public Property icz_rola_suvis As Icz_Rola_Suvis
        Public Property kurzarbeit As Kurzarbeit
        Public Property rodne_cislo As Rodne_Cislo
        Public Property icpv As Icpv1
    End Class

    Public Class Id
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Typ_Roly1
        Public Property type As String
    End Class

    Public Class Datum_Ukoncenia1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Datum_Zaciatku1
        Public Property type As String
        Public Property format As String
    End Class

    Public Class Icz_Rola_Suvis
        Public Property type As String
    End Class

    Public Class Kurzarbeit
        Public Property type As String
    End Class

    Public Class Rodne_Cislo
        Public Property type As String
    End Class

    Public Class Icpv1
        Public Property type As String
    End Class

    ''' <summary>
    ''' Same layout as B2bgenericresponselisticpvitemdto but built from its own numbered classes, so
    ''' changing one wrapper's classes leaves the other untouched.
    ''' </summary>
    Public Class B2bgenericresponselistprehladeldpdto
        Public Property required As String
        Public Property type As String
        Public Property properties As Properties29
    End Class

    Public Class Properties29
        Public Property responseData As Responsedata12
        Public Property info As Info23
    End Class

    Public Class Responsedata12
        Public Property type As String
        Public Property items As Items11
    End Class

    Public Class Items11
        Public Property ref As String
    End Class

    Public Class Info23
        Public Property ref As String
    End Class

    Public Class Prehladeldpdto
        Public Property type As String
        Public Property properties As Properties30
    End Class

    Partial Public Class Properties30
        ''' <summary>
        ''' Uses Cislo_Dokumentu_Ezu2, a class separate from the Cislo_Dokumentu_Ezu1 used by
        ''' Properties26.
        ''' </summary>
        Public Property cislo_dokumentu_ezu As Cislo_Dokumentu_Ezu2
        Public Property datum_vzniku_pp As Datum_Vzniku_Pp
        Public Property datum_zaniku_pp As Datum_Zaniku_Pp
        Public Property typ_eldp As Typ_Eldp
        Public Property rodne_cislo As Rodne_Cislo1
        Public Property datum_prijatia_ezu As Datum_Prijatia_Ezu1
        Public Property vstup As Vstup1
    End Class

End Class
End Namespace
