' Two plain classes of auto-implemented properties with no logic of their own: DokladFS carries
' one document's header, parties, dates, payment details, notes and totals, and PolFS carries one
' of its lines, held in the document's Polozky list. Nothing here fills, checks or links the
' values, so whoever builds a DokladFS must set every property it needs. Polozky stays Nothing
' until a list is assigned, so readers must not assume it exists.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s15g002p: written from its callers ExportToXmlEcoSun (ExportToXml.v.vb) and ImportIneXmlEcosunPE: the older data
' version's XML record of one invoice/delivery note, beside its partner, address, warehouse and catalogue records
' (Organizacia.vb, Katalog.vb); its notes travel as plain text (PoznamkaText, TextSpodnyText, TextVrchnyText).
Public Class DokladFS
    Public Property Oid As Guid
    Public Property Tpoh As eTpoh
    Public Property FA As Boolean
    Public Property DL As Boolean
    Public Property CisloFa As Long
    Public Property Cislo As Long
    Public Property DatumV As Date
    Public Property Datum As Date
    Public Property DatumDanPln As Date
    Public Property DatumSplatnosti As Date
    Public Property TypDokladu As String
    Public Property Popis As String
    Public Property Organizacia As Organizacia
    Public Property VlastnaOrganizacia As Organizacia
    Public Property AdresaDorucenia As Adresa
    Public Property FormaUhrady As eFormaUhrady
    Public Property HS As String
    Public Property VS As String
    Public Property BankovyUcet As String
    Public Property BankovyUcetVlastny As String
    Public Property Dobropis As Boolean
    Public Property PoznamkaText As String
    Public Property TextSpodnyText As String
    Public Property TextVrchnyText As String
    ''' <summary>
    ''' The totals come split into Zakladna, Znizena and Korekcia parts, with an extra Nulova part
    ''' for the base only; no code here checks that the parts add up to Celkom, Zaklad or Dph.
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
    ''' <summary>
    ''' The Cm set repeats the totals above but has no ZakladKorekcia or DphKorekcia counterpart, so
    ''' those two values cannot be carried in it.
    ''' </summary>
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
    Public Property Polozky As List(Of PolFS)
End Class

' s15g002p: the older data version's XML record of one document item (see DokladFS above).
Public Class PolFS
    Public Property Oid As Guid
    ''' <summary>
    ''' Poradie is a Decimal rather than an integer, so a line position may hold a fraction.
    ''' </summary>
    Public Property Poradie As Decimal
    Public Property Cislo As String
    Public Property Nazov As String
    Public Property MJ As String
    ''' <summary>
    ''' Issue and receipt quantities are kept side by side, each with its own _mj figure; nothing
    ''' here keeps them consistent.
    ''' </summary>
    Public Property Vydaj As Decimal
    Public Property Vydaj_mj As Decimal
    Public Property Prijem As Decimal
    Public Property Prijem_mj As Decimal
    Public Property CenaBezDPH As Decimal
    Public Property CenaDPH As Decimal
    Public Property Cena_mj As Decimal
    Public Property CmCenaBezDPH As Decimal
    Public Property CmCenaDPH As Decimal
    Public Property PercentoDPH As Decimal
    Public Property DphPlnenie As String
    Public Property Katalog As Katalog
    Public Property Sklad As Sklad
    Public Property TuzSamozdanenie As Boolean
    Public Property PoznamkaText As String
End Class
End Namespace
