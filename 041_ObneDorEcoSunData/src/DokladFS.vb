' Written from its caller (EcoSunXmlExportBase.NaplnDoklad): the plain XML record of one invoice or
' delivery note (tDokladFS) with its partners, addresses, totals and items (PolFS).
Public Class DokladFS
    Public Property Oid As Guid
    Public Property Tpoh As eTpoh
    Public Property FA As Boolean
    Public Property DL As Boolean
    Public Property CisloFa As Long
    Public Property Cislo As Long
    ''' <summary>
    ''' Dates are value types, so a date the export leaves unset is written to the XML as
    ''' Date.MinValue and is never omitted.
    ''' </summary>
    Public Property DatumV As Date
    Public Property Datum As Date
    Public Property DatumDanPln As Date
    Public Property DatumSplatnosti As Date
    Public Property TypDokladu As String
    Public Property Popis As String
    ''' <summary>
    ''' Organizacia and VlastnaOrganizacia share one type, and so do the two Adresa properties. Each
    ''' stays Nothing until the export sets it, and XmlSerializer then leaves that element out.
    ''' </summary>
    Public Property Organizacia As Organizacia
    Public Property VlastnaOrganizacia As Organizacia
    Public Property FakturacnaAdresa As Adresa
    Public Property AdresaDorucenia As Adresa
    Public Property FormaUhrady As eFormaUhrady
    Public Property HS As String
    Public Property Mena As String
    Public Property Kurz As Decimal
    Public Property BankovyUcet As String
    Public Property BankovyUcetVlastny As String
    Public Property Dobropis As Boolean
    Public Property Poznamka As String
    Public Property TextSpodny As String
    Public Property TextVrchny As String
    ''' <summary>
    ''' Decimal amounts default to 0, so any total the export skips still appears in the XML as 0.
    ''' </summary>
    Public Property Celkom As Decimal
    Public Property CelkomZakladna As Decimal
    Public Property CelkomZnizena As Decimal
    Public Property CelkomKorekcia As Decimal
    Public Property Zaklad As Decimal
    Public Property ZakladZakladna As Decimal
    Public Property ZakladZnizena As Decimal
    Public Property ZakladNulova As Decimal
    Public Property ZakladKorekcia As Decimal
    Public Property Dph As Decimal
    Public Property DphZakladna As Decimal
    Public Property DphZnizena As Decimal
    Public Property DphKorekcia As Decimal
    Public Property CmCelkom As Decimal
    Public Property CmCelkomZakladna As Decimal
    Public Property CmCelkomZnizena As Decimal
    Public Property CmCelkomKorekcia As Decimal
    Public Property CmZaklad As Decimal
    Public Property CmZakladZakladna As Decimal
    Public Property CmZakladZnizena As Decimal
    Public Property CmZakladNulova As Decimal
    Public Property CmDph As Decimal
    Public Property CmDphZakladna As Decimal
    Public Property CmDphZnizena As Decimal
    ''' <summary>
    ''' No constructor creates this list, unlike in DokladyFS. Polozky therefore stays Nothing until
    ''' it is assigned, and a caller adding items must create the list first.
    ''' </summary>
    Public Property Polozky As List(Of PolFS)
End Class
