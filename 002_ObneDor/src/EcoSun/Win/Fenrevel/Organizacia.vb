' Plain data holders with auto-implemented properties and no logic. Organizacia refers to two
' Adresa objects, OrganizaciaRelacia wraps one Organizacia with two strings, and Sklad and
' ColnySadzobnik stand alone.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class Sklad
    Property Oid As Guid
    Property Cislo As String
    Property Nazov As String
End Class
Public Class Organizacia
    Property Oid As Guid
    Property ICO As String
    Property DIC As String
    Property IdOrganizacie As String
    Property PravnySubjekt As EnumPravnySubjekt
    ''' <summary>
    ''' Nothing here keeps this string in step with PravnySubjekt, so each must be set separately.
    ''' </summary>
    Property PravnySubjektString As String
    Property Nazov As String
    Property ICDPH As String
    Property Telefon As String
    Property Mobil As String
    Property Mail As String
    ''' <summary>
    ''' Both address properties stay Nothing until assigned, so check them before reading their
    ''' fields.
    ''' </summary>
    Property FakturacnaAdresa As Adresa
    Property PostovaAdresa As Adresa

End Class

Public Class Adresa
    Property Oid As Guid
    Property Ulica As String
    Property PSC As String
    Property Mesto As String
    Property Stat As String
End Class

Public Class OrganizaciaRelacia
    Property Organizacia As Organizacia
    Property KatalogoveCislo As String
    Property KatalogCislo As String
End Class

Public Class ColnySadzobnik
    Property Oid As Guid
    Property Kod As String

    Property Komodita As Boolean
    Property BRILETOR As Boolean
End Class

End Namespace
