' Defines an XPO business object for an organization in the ecosun application. It holds the name,
' categorization lookups, contact and address references, web access data, turnover figures, notes
' and delivery route fields, and each property setter goes through SetPropertyValue so XPO tracks
' changes and raises OnChanged. Because the class is marked NonPersistent, XPO maps no table for
' it; its persistent members are stored with the classes that inherit from it. Priloha and
' NazovSidlo are computed by XPO from PersistentAlias expressions, while TelefonneCislaPreTlac,
' Mailingy and Aktivity are built in code on every read. OnChanged and SetNazov work together so
' that, under certain application settings, a new natural-person record takes its name from its
' main person. The nested FieldsClass, reached through the shared Fields property, supplies typed
' criteria operands for queries on these members.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel


''' <summary>
''' NonPersistent keeps XPO from creating a table for this class itself. The Aplikacia attribute
''' tags the class with eAplikaciaTyp.ecosun.
''' </summary>
<NonPersistent(), Aplikacia(eAplikaciaTyp.ecosun)>
Public Class tOrganizaciaBase
    Inherits XpoEcoSun

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun or a type derived from it. For any other Session type
    ''' CType throws InvalidCastException, so objects of this class can only be created inside that
    ''' unit of work type.
    ''' </summary>
    Sub New(session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))

    End Sub
#Region "Pomocné property"
    ''' <summary>
    ''' XPO evaluates the expression "Prilohy.Count&gt;0", so this is true when the related Prilohy
    ''' collection holds at least one item. Because it is an alias, it can also be used in criteria
    ''' and grid filters like a stored column.
    ''' </summary>
    <PersistentAlias("Prilohy.Count>0"), ShowInGrid(InGrid.Default), GroupField("Doplnkové polia"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Priloha", "Príloha")>
    Public ReadOnly Property Priloha As Boolean
        Get
            ' EvaluateAlias returns the expression result as Object, and Convert.ToBoolean turns
            ' it into a Boolean. A Nothing result becomes False.
            Return Convert.ToBoolean(EvaluateAlias("Priloha"))
        End Get
    End Property



#End Region

#Region "Základné údaje"

    Private _popis As String
    ''' <summary>
    ''' Size(75) limits the stored column to 75 characters.
    ''' </summary>
    <Size(75), ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property


    ''' <summary>
    ''' Initialized to an empty string, so a new object reports an empty name rather than Nothing
    ''' before anything is assigned. Size(200) and Indexed set the column length and add a database
    ''' index for lookups by name.
    ''' </summary>
    Private _Nazov As String = String.Empty
    <Size(200), Indexed(), ShowInGrid(InGrid.Id), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue raises OnChanged with the name "Nazov". That call is the only
            ' trigger for the automatic renaming of new natural-person records further down.
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    Private _SkratenyNazov As String
    <Size(50), ShowInGrid(InGrid.Id), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "SkratenyNazov", "Skr.názov")>
    Public Property SkratenyNazov() As String
        Get
            Return _SkratenyNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("SkratenyNazov", _SkratenyNazov, value)
        End Set
    End Property

    Private _EAN As String
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "EAN", "EAN")>
    Public Property EAN() As String
        Get
            Return _EAN
        End Get
        Set(ByVal value As String)
            SetPropertyValue("EAN", _EAN, value)
        End Set
    End Property
    ''' <summary>
    ''' Until a value is assigned, this holds the Date default, 1 January 0001, rather than Nothing.
    ''' DatumZrusenia behaves the same way.
    ''' </summary>
    Private _datumVzniku As Date
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "DatumVzniku", "Dátum vzniku")>
    Public Property DatumVzniku() As Date
        Get
            Return _datumVzniku
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumVzniku", _datumVzniku, value)
        End Set
    End Property
    Private _datumZrusenia As Date
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "DatumZrusenia", "Dátum zrušenia")>
    Public Property DatumZrusenia() As Date
        Get
            Return _datumZrusenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumZrusenia", _datumZrusenia, value)
        End Set
    End Property


    ''' <summary>
    ''' The first three category references, Dolezitost and Partner share the "Kategorizácia" group.
    ''' HromadnaZmenaPovolena receives "Nazov" on the three categories and on Dolezitost, but
    ''' Kategoria4 and TypOrganizacie carry no such attribute.
    ''' </summary>
    Private _Kategoria1 As tKategoriaKontaktu1
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Kategoria1", "Kat1"), GroupField("Kategorizácia"), HromadnaZmenaPovolena("Nazov")>
    Public Property Kategoria1() As tKategoriaKontaktu1
        Get
            Return _Kategoria1

        End Get
        Set(ByVal value As tKategoriaKontaktu1)
            SetPropertyValue("Kategoria1", _Kategoria1, value)

        End Set
    End Property


    Private _Kategoria2 As tKategoriaKontaktu2
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Kategoria2", "Kat2"), GroupField("Kategorizácia"), HromadnaZmenaPovolena("Nazov")>
    Public Property Kategoria2() As tKategoriaKontaktu2
        Get
            Return _Kategoria2

        End Get
        Set(ByVal value As tKategoriaKontaktu2)
            SetPropertyValue("Kategoria2", _Kategoria2, value)

        End Set
    End Property


    Private _Kategoria3 As tKategoriaKontaktu3
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Kategoria3", "Kat3"), GroupField("Kategorizácia"), HromadnaZmenaPovolena("Nazov")>
    Public Property Kategoria3() As tKategoriaKontaktu3
        Get
            Return _Kategoria3

        End Get
        Set(ByVal value As tKategoriaKontaktu3)
            SetPropertyValue("Kategoria3", _Kategoria3, value)

        End Set
    End Property
    Private _Kategoria4 As tKategoriaKontaktu4
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Kategoria4", "Kat4"), GroupField("Kategorizácia")>
    Public Property Kategoria4() As tKategoriaKontaktu4
        Get
            Return _Kategoria4

        End Get
        Set(ByVal value As tKategoriaKontaktu4)
            SetPropertyValue("Kategoria4", _Kategoria4, value)
        End Set
    End Property

    Private _TypOrganizacie As tTypOrganizacie
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "TypOrganizacie", "Typ"), GroupField("Kategorizácia")>
    Public Property TypOrganizacie() As tTypOrganizacie
        Get
            Return _TypOrganizacie

        End Get
        Set(ByVal value As tTypOrganizacie)
            SetPropertyValue("TypOrganizacie", _TypOrganizacie, value)
        End Set
    End Property


    Private _Stav As tStavKontaktu
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Stav", "Stav"), GroupField("Kategorizácia"), HromadnaZmenaPovolena("Stav")>
    Public Property Stav() As tStavKontaktu
        Get
            Return _Stav

        End Get
        Set(ByVal value As tStavKontaktu)
            SetPropertyValue("Stav", _Stav, value)

        End Set
    End Property


    Private _ZdrojKontaktu As tZdrojKontaktu
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "ZdrojKontaktu", "Zdroj"), GroupField("Kategorizácia"), HromadnaZmenaPovolena("Zdroj")>
    Public Property ZdrojKontaktu() As tZdrojKontaktu
        Get
            Return _ZdrojKontaktu

        End Get
        Set(ByVal value As tZdrojKontaktu)
            SetPropertyValue("ZdrojKontaktu", _ZdrojKontaktu, value)

        End Set
    End Property

    Private _Dolezitost As tDolezitostKontaktu
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Dolezitost", "Dôležitosť"), GroupField("Kategorizácia"), HromadnaZmenaPovolena("Nazov")>
    Public Property Dolezitost() As tDolezitostKontaktu
        Get
            Return _Dolezitost

        End Get
        Set(ByVal value As tDolezitostKontaktu)
            SetPropertyValue("Dolezitost", _Dolezitost, value)

        End Set
    End Property

    Private _Priradeny As tUzivatel
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Priradeny", "Priradený"), GroupField("Kategorizácia"), HromadnaZmenaPovolena("LoginMeno")>
    Public Property Priradeny() As tUzivatel
        Get
            Return _Priradeny

        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Priradeny", _Priradeny, value)

        End Set
    End Property
    ''' <summary>
    ''' Partner references a record of the concrete tOrganizacia type, so one organization can point
    ''' at another.
    ''' </summary>
    Private _Partner As tOrganizacia
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Partner", "Partner"), GroupField("Kategorizácia")>
    Public Property Partner() As tOrganizacia
        Get
            Return _Partner

        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue("Partner", _Partner, value)

        End Set
    End Property

    ''' <summary>
    ''' Text for printed output: either the explicit override in TelefonneCislaPreTlaczDokladu or a
    ''' comma-separated list built from the Mobil and Telefon numbers. Fax and Mail are never
    ''' included.
    ''' </summary>
    <ShowInGrid(InGrid.Id)>
    Public ReadOnly Property TelefonneCislaPreTlac As String
        Get
            ' An explicit value placed in the public field always wins over anything computed from
            ' Mobil and Telefon.
            If TelefonneCislaPreTlaczDokladu.IsNotEmpty Then
                Return TelefonneCislaPreTlaczDokladu
            Else
                ' Null-conditional access gives Nothing when the reference or its Cislo is
                ' missing. Trimming both numbers here means " 0900 " and "0900" compare as equal
                ' in the duplicate check below.
                Dim mobilCislo As String = Mobil?.Cislo?.Trim()
                Dim telefonCislo As String = Telefon?.Cislo?.Trim()
                Dim telefonneCisla As String = String.Empty
                ' The mobile number, when present, always comes first in the list.
                If mobilCislo.IsNotEmpty Then telefonneCisla = mobilCislo
                ' Telefon is added only when it differs from the mobile number, compared
                ' ordinally, that is character by character. For example, Mobil "0900 111" and
                ' Telefon "02 222" give "0900 111, 02 222", while two identical numbers give "0900
                ' 111" once.
                If telefonCislo.IsNotEmpty AndAlso telefonCislo.Equals(mobilCislo, StringComparison.Ordinal) = False Then
                    ' The separator is added only when a mobile number is already in the list, so
                    ' a lone Telefon "02 222" yields "02 222" without a leading comma.
                    If telefonneCisla.IsNotEmpty Then
                        telefonneCisla &= ", "
                    End If
                    telefonneCisla &= telefonCislo
                End If
                ' Strips any leading or trailing spaces and commas, for instance when a stored
                ' number itself ends in a comma. When neither check above passes, the result stays
                ' the empty string it started as.
                telefonneCisla = telefonneCisla.Trim(" "c, ","c)
                Return telefonneCisla
            End If
        End Get
    End Property
    ''' <summary>
    ''' A plain public field that is not stored in the database and raises no change notification
    ''' when assigned. Setting it to non-empty text replaces the computed phone list for this
    ''' instance only.
    ''' </summary>
    <NonPersistent>
    Public TelefonneCislaPreTlaczDokladu As String

    ''' <summary>
    ''' Nekopirovat is applied here, to the other communication-number references, to both addresses
    ''' and to HlavnaOsoba.
    ''' </summary>
    Private _Telefon As tKomunikacneCislo
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Telefon", "Telefón"), GroupField("Kontaktné údaje"), Nekopirovat()>
    Public Property Telefon() As tKomunikacneCislo
        Get
            Return _Telefon
        End Get
        Set(ByVal value As tKomunikacneCislo)
            SetPropertyValue("Telefon", _Telefon, value)
        End Set
    End Property
    Private _Mobil As tKomunikacneCislo
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Mobil", "Mobil"), GroupField("Kontaktné údaje"), Nekopirovat()>
    Public Property Mobil() As tKomunikacneCislo
        Get
            Return _Mobil
        End Get
        Set(ByVal value As tKomunikacneCislo)
            SetPropertyValue("Mobil", _Mobil, value)
        End Set
    End Property
    Private _Fax As tKomunikacneCislo
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Fax", "Fax"), GroupField("Kontaktné údaje"), Nekopirovat()>
    Public Property Fax() As tKomunikacneCislo
        Get
            Return _Fax
        End Get
        Set(ByVal value As tKomunikacneCislo)
            SetPropertyValue("Fax", _Fax, value)
        End Set
    End Property
    Private _Mail As tKomunikacneCislo
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Mail", "Mail"), GroupField("Kontaktné údaje"), Nekopirovat()>
    Public Property Mail() As tKomunikacneCislo
        Get
            Return _Mail
        End Get
        Set(ByVal value As tKomunikacneCislo)
            SetPropertyValue("Mail", _Mail, value)
        End Set
    End Property

    Private _webBlokovane As Boolean
    <DXDisplayName(GetType(tExternyPristup), "EcoSunDataRes", "WebBlokovane", "Web blokované")>
    Public Property WebBlokovane() As Boolean
        Get
            Return _webBlokovane

        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("WebBlokovane", _webBlokovane, value)

        End Set
    End Property

    ''' <summary>
    ''' Size(15) caps the stored web login name at 15 characters.
    ''' </summary>
    Private _WebMeno As String
    <Size(15), ShowInGrid(InGrid.Default), GroupField("Doplnkové polia"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "WebMeno", "WebMeno")>
    Public Property WebMeno() As String
        Get
            Return _WebMeno
        End Get
        Set(ByVal value As String)
            SetPropertyValue("WebMeno", _WebMeno, value)
        End Set
    End Property
    Private _WebHeslo As String
    <Size(100), GroupField("Doplnkové polia"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "WebHeslo", "WebHeslo")>
    Public Property WebHeslo() As String
        Get
            Return _WebHeslo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("WebHeslo", _WebHeslo, value)
        End Set
    End Property

    Private _webBlokDovod As String
    <Size(100), GroupField("Doplnkové polia"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "WebBlokDovod", "Dôvod blokovania web prístupu")>
    Public Property WebBlokDovod() As String
        Get
            Return _webBlokDovod

        End Get
        Set(ByVal value As String)
            SetPropertyValue("WebBlokDovod", _webBlokDovod, value)

        End Set
    End Property

    ''' <summary>
    ''' Indexed adds a database index on the invalid flag. HromadnaZmenaPovolena is used here
    ''' without an argument, as it is on TypPartnera, PravnySubjekt and AktualizujDodod.
    ''' </summary>
    Private _Neplatny As Boolean
    <ShowInGrid(InGrid.Default), Indexed(), HromadnaZmenaPovolena()>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Neplatny", "Neplatný")>
    Public Property Neplatny() As Boolean
        Get
            Return _Neplatny

        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Neplatny", _Neplatny, value)

        End Set
    End Property

    ''' <summary>
    ''' The turnover and overdue receivable figures are Decimal values that default to 0 when never
    ''' set, so a stored zero cannot be told apart from a value that was never filled in.
    ''' </summary>
    Private _ObratRocny As Decimal
    <ShowInGrid(InGrid.Default), GroupField("OASIS"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "ObratRocny", "Obrat ročný")>
    Public Property ObratRocny() As Decimal
        Get
            Return _ObratRocny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ObratRocny", _ObratRocny, value)

        End Set
    End Property

    Private _obratMinRocny As Decimal
    <ShowInGrid(InGrid.Default), GroupField("OASIS"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "ObratMinRocny", "Obrat minuloročný")>
    Public Property ObratMinRocny() As Decimal
        Get
            Return _obratMinRocny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ObratMinRocny", _obratMinRocny, value)
        End Set
    End Property
    Private _obratPredMinRocny As Decimal
    <ShowInGrid(InGrid.Default), GroupField("OASIS"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "ObratPredMinRocny", "Obrat pred minuloročný")>
    Public Property ObratPredMinRocny() As Decimal
        Get
            Return _obratPredMinRocny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ObratPredMinRocny", _obratPredMinRocny, value)
        End Set
    End Property
    Private _PohladavkyPoSplatnosti As Decimal
    <ShowInGrid(InGrid.Default), GroupField("OASIS"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "PohladavkyPoSplatnosti", "Pohľadávky po spl.")>
    Public Property PohladavkyPoSplatnosti() As Decimal
        Get
            Return _PohladavkyPoSplatnosti
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PohladavkyPoSplatnosti", _PohladavkyPoSplatnosti, value)
        End Set
    End Property


    ''' <summary>
    ''' Holder for a delayed property: XPO loads the stored note only when Value is first read, so
    ''' queries that load many organizations do not fetch this unlimited-size text.
    ''' </summary>
    Private PoznamkaData As New XPDelayedProperty()
    ''' <summary>
    ''' Delayed("PoznamkaData") names the holder field above. RtfObsah marks the content as RTF,
    ''' while the plain-text copy lives in PoznamkaText.
    ''' </summary>
    <Delayed("PoznamkaData"), Size(SizeAttribute.Unlimited), RtfObsah(), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka() As String
        Get
            ' Reading Value loads the delayed note on first access, and CStr converts it to
            ' String.
            Return CStr(PoznamkaData.Value)
        End Get
        Set(ByVal value As String)
            ' The RTF goes into the delayed holder first. SetRtfText is then called with the name
            ' "PoznamkaText" and the same RTF value, so setting Poznamka also passes the note on
            ' for its text counterpart.
            PoznamkaData.Value = value
            SetRtfText("PoznamkaText", value)
        End Set
    End Property

    Private PoznamkaDataText As New XPDelayedProperty()
    <Delayed("PoznamkaDataText"), Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText() As String
        Get
            Return CStr(PoznamkaDataText.Value)
        End Get
        Set(ByVal value As String)
            ' Only the plain-text holder changes here; writing PoznamkaText directly leaves the
            ' RTF note in Poznamka as it was.
            PoznamkaDataText.Value = value
        End Set
    End Property

    Private _PostovaAdresa As tAdresa
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "PostovaAdresa", "Pošt.adresa"), GroupField("Kontaktné údaje"), ClearReference(), Nekopirovat()>
    Public Property PostovaAdresa() As tAdresa
        Get
            Return _PostovaAdresa
        End Get
        Set(ByVal value As tAdresa)
            SetPropertyValue("PostovaAdresa", _PostovaAdresa, value)
        End Set
    End Property

    Private _FakturacnaAdresa As tAdresa
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "FakturacnaAdresa", "Fakt.adresa"), GroupField("Kontaktné údaje"), ClearReference(), Nekopirovat()>
    Public Property FakturacnaAdresa() As tAdresa 'Aj sídlo
        Get
            Return _FakturacnaAdresa
        End Get
        Set(ByVal value As tAdresa)
            SetPropertyValue("FakturacnaAdresa", _FakturacnaAdresa, value)
        End Set
    End Property

    ''' <summary>
    ''' Computed by XPO. When the billing address's CelaAdresa is null or empty, the result is the
    ''' name alone; otherwise it is the name, a comma and a space, then the full address. For
    ''' example, Nazov "A" with CelaAdresa "B" gives "A, B", and a missing FakturacnaAdresa
    ''' reference makes CelaAdresa evaluate to null, so the result is just "A".
    ''' </summary>
    <PersistentAlias("IIf(IsNullOrEmpty(FakturacnaAdresa.CelaAdresa), Nazov,Nazov+', '+FakturacnaAdresa.CelaAdresa)")>
    <ShowInGrid(InGrid.Id)>
    <DXDisplayName(GetType(tAdresa), "EcoSunDataRes", "NazovSidlo", "Sídlo firmy")>
    Public ReadOnly Property NazovSidlo As String
        Get
            ' CStr converts the object returned by EvaluateAlias to String.
            Return CStr(EvaluateAlias("NazovSidlo"))
        End Get

    End Property

    Private _ucet As tUcetAnalytika
    <GroupField("OASIS")>
    Public Property Ucet() As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue("Ucet", _ucet, value)
        End Set
    End Property

    Private _hS As tHS
    <GroupField("OASIS")>
    Public Property HS() As tHS
        Get
            Return _hS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue("HS", _hS, value)
        End Set
    End Property

    Private _OrganizacnaJednotka As tOrganizacnaJednotka
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "OrganizacnaJednotka", "Organizačná jednotka"), GroupField("Kategorizácia"), HromadnaZmenaPovolena("OrgJed")>
    Public Property OrganizacnaJednotka() As tOrganizacnaJednotka
        Get
            Return _OrganizacnaJednotka
        End Get
        Set(ByVal value As tOrganizacnaJednotka)
            SetPropertyValue("OrganizacnaJednotka", _OrganizacnaJednotka, value)
        End Set
    End Property


    Private _SkupinaPartnerov As tSkupinaPartnerov
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "SkupinaPartnerov", "Skupina partnerov"), GroupField("Kategorizácia"), HromadnaZmenaPovolena("SkupOd")>
    Public Property SkupinaPartnerov() As tSkupinaPartnerov
        Get
            Return _SkupinaPartnerov
        End Get
        Set(ByVal value As tSkupinaPartnerov)
            SetPropertyValue("SkupinaPartnerov", _SkupinaPartnerov, value)
        End Set
    End Property

    Private _TypPartnera As EnumTypPartnera
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "TypPartnera", "Typ partnera"), GroupField("Kategorizácia"), HromadnaZmenaPovolena()>
    Public Property TypPartnera() As EnumTypPartnera
        Get
            Return _TypPartnera
        End Get
        Set(ByVal value As EnumTypPartnera)
            SetPropertyValue("TypPartnera", _TypPartnera, value)
        End Set
    End Property
    ''' <summary>
    ''' Only the value EnumPravnySubjekt.Fyzický lets OnChanged rebuild the name from HlavnaOsoba.
    ''' </summary>
    Private _PravnySubjekt As EnumPravnySubjekt
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "PravnySubjekt", "Právny subjekt"), GroupField("Kategorizácia"), HromadnaZmenaPovolena()>
    Public Property PravnySubjekt() As EnumPravnySubjekt
        Get
            Return _PravnySubjekt
        End Get
        Set(ByVal value As EnumPravnySubjekt)
            SetPropertyValue("PravnySubjekt", _PravnySubjekt, value)
        End Set
    End Property

    Private _PravnaForma As tPravnaForma
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "PravnaForma", "Právna forma"), GroupField("Kategorizácia")>
    Public Property PravnaForma() As tPravnaForma
        Get
            Return _PravnaForma
        End Get
        Set(ByVal value As tPravnaForma)
            SetPropertyValue("PravnaForma", _PravnaForma, value)
        End Set
    End Property
    ''' <summary>
    ''' Source of the generated name in SetNazov. Changing HlavnaOsoba alone does not rename the
    ''' record, because OnChanged reacts only to changes of Nazov.
    ''' </summary>
    Private _HlavnaOsoba As tOsoba
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "HlavnaOsoba", "Hl.osoba"), GroupField("Kontaktné údaje"), Nekopirovat()>
    Public Property HlavnaOsoba() As tOsoba
        Get
            Return _HlavnaOsoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue("HlavnaOsoba", _HlavnaOsoba, value)
        End Set
    End Property
    Private _HlavnyUcet As tBankovyUcet
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "HlavnyUcet", "Hl.účet"), GroupField("OASIS")>
    Public Property HlavnyUcet() As tBankovyUcet
        Get
            Return _HlavnyUcet
        End Get
        Set(ByVal value As tBankovyUcet)
            SetPropertyValue("HlavnyUcet", _HlavnyUcet, value)
        End Set
    End Property


    Private _DeleteDodod As Boolean
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "DeleteDodod", "Zrušený v OASIS"), GroupField("OASIS")>
    Public Property DeleteDodod() As Boolean
        Get
            Return _DeleteDodod

        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("DeleteDodod", _DeleteDodod, value)

        End Set
    End Property


    Private _AktualizujDodod As Boolean
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "AktualizujDodod", "AktualizujDodod"), GroupField("OASIS"), HromadnaZmenaPovolena()>
    Public Property AktualizujDodod() As Boolean
        Get
            Return _AktualizujDodod

        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("AktualizujDodod", _AktualizujDodod, value)

        End Set
    End Property

    ''' <summary>
    ''' Because this field is not persisted, it starts as False on every newly created or loaded
    ''' instance and has to be set again on each instance that needs it.
    ''' </summary>
    <NonPersistent()>
    Public NeaktualizovatDodod As Boolean = False 'POUŽÍVA SA PRI IMPORTE ZO SUN OASIS ABY NEPOSIELAL zmenu na export

    Private _tag1 As String
    <Size(50), ShowInGrid(InGrid.Id), GroupField("Doplnkové polia"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Tag1", "Značka1")>
    Public Property Tag1() As String
        Get
            Return _tag1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Tag1", _tag1, value)
        End Set
    End Property
    ''' <summary>
    ''' Overrides the base log text to return an empty string for every organization.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _web As String
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Web", "Web"), GroupField("Kontaktné údaje")>
    Public Property Web() As String
        Get
            Return _web
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Web", _web, value)
        End Set
    End Property

    Private _oasis As Boolean
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Oasis", "Oasis"), GroupField("OASIS")>
    Public Property Oasis() As Boolean
        Get
            Return _oasis
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Oasis", _oasis, value)
        End Set
    End Property
    ''' <summary>
    ''' OznacVx allows up to 100 characters while OznacX below is limited by Size(1) to a single
    ''' character. Both are indexed for filtering.
    ''' </summary>
    Private _OznacVx As String
    <Size(100), ShowInGrid(InGrid.Id), GroupField("Príznaky"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "OznacVx", "Označ V"), Indexed()>
    Public Property OznacVx() As String
        Get
            Return _OznacVx
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OznacVx", _OznacVx, value)
        End Set
    End Property


    Private _oznacX As String
    <Size(1), ShowInGrid(InGrid.Id), GroupField("Príznaky"), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "OznacX", "Označ X"), Indexed()>
    Public Property OznacX() As String
        Get
            Return _oznacX
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("OznacX", _oznacX, Value)
        End Set
    End Property


    ''' <summary>
    ''' Each read builds a new XPCollectionSun with the criterion "MailKontakt.Organizacia.Oid = ?"
    ''' bound to this object's Oid, so it lists the mail entries whose contact belongs to this
    ''' organization. Repeated reads create separate collections, so a caller that loops over it can
    ''' keep one instance.
    ''' </summary>
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Mailingy", "Mailingy")>
    Public ReadOnly Property Mailingy As XPCollectionSun(Of tMailZoznam)
        Get
            Return New XPCollectionSun(Of tMailZoznam)(Session, DevExpress.Data.Filtering.CriteriaOperator.Parse("MailKontakt.Organizacia.Oid = ?", Oid))
        End Get
    End Property

    ''' <summary>
    ''' V prípade že je v nazve aj osoba tak organizáciu je možné zakladať aj cez formulár osoby a priameho vzniku organizácie
    ''' </summary>

    Private MenimNaozv As Boolean

    ''' <summary>
    ''' Hooks property changes to rename new natural-person organizations after their main person
    ''' when application settings ask for it. Every other change passes straight to the base
    ''' implementation.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' When application logic is switched off, only the base notification runs and the renaming
        ' below is skipped entirely.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
        Else

            If propertyName = "Nazov" Then
                ' A new name of Nothing, or one equal to the old value, leaves the name alone.
                ' This equality check is also what ends the chain when SetNazov writes a name that
                ' is already set.
                If newValue IsNot Nothing AndAlso Not newValue.Equals(oldValue) Then
                    ' Renaming applies only when at least one of three switches is on: Pravnik or
                    ' Bukna in the shared application data, or the global setting
                    ' CrmOrgPriamyZapisOsoby.
                    If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik = True = True Or CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Bukna = True Or CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmOrgPriamyZapisOsoby = True Then
                        ' It also requires a natural-person legal subject and a record that has
                        ' not been saved yet, so existing records keep a manually edited name.
                        If PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                            If NovyZaznam Then
                                ' MenimNaozv guards against recursion. SetNazov assigns Nazov,
                                ' which calls OnChanged again for "Nazov", and the flag makes that
                                ' inner call fall through to the base notification instead of
                                ' starting another rename.
                                If MenimNaozv = False Then
                                    MenimNaozv = True
                                    ' The typed name is replaced by one built from HlavnaOsoba. As
                                    ' a result, the base notification for the built name fires
                                    ' before the notification for the name that was typed.
                                    SetNazov()
                                    MenimNaozv = False
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Runs after any renaming, with the old and new values of the change that started this
            ' call.
            MyBase.OnChanged(propertyName, oldValue, newValue)
        End If
    End Sub
    ''' <summary>
    ''' Builds "Priezvisko, Meno, Titul" from the main person, dropping empty parts together with
    ''' their commas, and writes the result to Nazov. With no HlavnaOsoba, the name is left
    ''' untouched.
    ''' </summary>
    Public Sub SetNazov()
        If HlavnaOsoba Is Nothing Then Exit Sub
        Dim s As String = String.Empty
        If Not String.IsNullOrEmpty(HlavnaOsoba.Priezvisko) Then s &= HlavnaOsoba.Priezvisko
        ' The first comma is added only when both surname and first name are present.
        If (Not String.IsNullOrEmpty(HlavnaOsoba.Priezvisko)) And (Not String.IsNullOrEmpty(HlavnaOsoba.Meno)) Then s &= ", "
        If Not String.IsNullOrEmpty(HlavnaOsoba.Meno) Then s &= HlavnaOsoba.Meno
        ' The comma before the title needs a Titul reference and at least one of the two names.
        ' For example, surname "X" with no first name and title "Z" gives "X, Z", while a title
        ' alone gives "Z" with no comma.
        If Not IsNothing(HlavnaOsoba.Titul) And (Not String.IsNullOrEmpty(HlavnaOsoba.Priezvisko) Or (Not String.IsNullOrEmpty(HlavnaOsoba.Meno))) Then s &= ", "
        If Not IsNothing(HlavnaOsoba.Titul) Then s &= HlavnaOsoba.Titul.Titul
        ' This assignment passes through OnChanged. When SetNazov is called directly, the renaming
        ' check there may run SetNazov once more, which produces the same name and then stops at
        ' the equality check.
        Nazov = s
    End Sub
    ''' <summary>
    ''' Delivery variant A is stored as two texts of up to 100 characters (RozvozVarA and LinkaVarA)
    ''' plus PoradieVarA, a Decimal order value that defaults to 0.
    ''' </summary>
    Private _rozvozVarA As String
    <Size(100), ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "RozvozVarA", "Rozvoz var. A")>
    Public Property RozvozVarA() As String
        Get
            Return _rozvozVarA

        End Get
        Set(ByVal Value As String)
            SetPropertyValue("RozvozVarA", _rozvozVarA, Value)

        End Set
    End Property
    Private _linkaVarA As String
    <Size(100), ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "LinkaVarA", "Linka var. A")>
    Public Property LinkaVarA() As String
        Get
            Return _linkaVarA

        End Get
        Set(ByVal Value As String)
            SetPropertyValue("LinkaVarA", _linkaVarA, Value)

        End Set
    End Property


    Private _poradieVarA As Decimal
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "PoradieVarA", "Poradie var. A")>
    Public Property PoradieVarA() As Decimal
        Get
            Return _poradieVarA
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("PoradieVarA", _poradieVarA, Value)
        End Set
    End Property

    Private _webObchod As Boolean
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "WebObchod", "Webový obchod")>
    Public Property WebObchod() As Boolean
        Get
            Return _webObchod

        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("WebObchod", _webObchod, value)

        End Set
    End Property

    Private _nekontrolovatICO As Boolean
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "NekontrolovatICO", "Nekontrolovať IČO na právny subjekt")>
    Public Property NekontrolovatICO() As Boolean
        Get
            Return _nekontrolovatICO

        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NekontrolovatICO", _nekontrolovatICO, value)

        End Set
    End Property

    ''' <summary>
    ''' Size(SizeAttribute.Unlimited) maps to a column without a length limit. The list of web shops
    ''' is kept as one string whose format this class does not interpret.
    ''' </summary>
    Private _webObchody As String
    <Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "WebObchody", "Zoznam webových obchodov")>
    Public Property WebObchody() As String
        Get
            Return _webObchody

        End Get
        Set(ByVal value As String)
            SetPropertyValue("WebObchody", _webObchody, value)

        End Set
    End Property
    <DXDisplayName(GetType(tOrganizaciaBase), "EcoSunDataRes", "Aktivity", "Aktivity")>
    Public ReadOnly Property Aktivity As XPCollectionSun(Of tUloha)
        Get
            ' Like Mailingy, each read runs a fresh query, here for tUloha records whose
            ' Organizacia has this object's Oid.
            Return New XPCollectionSun(Of tUloha)(Session, DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Oid = ?", Oid))
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Typed criteria helpers. Each member wraps a property path either in an OperandProperty or in
    ''' the referenced type's own FieldsClass, so queries can be composed without writing string
    ''' paths by hand.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Sub New()
        End Sub
        ''' <summary>
        ''' Passing a property name makes GetNestedName prefix every path with it. For example, an
        ''' instance created for "Partner" returns the path "Partner.Nazov" from its Nazov member.
        ''' </summary>
        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Priloha is an alias, so this operand lets criteria filter on the attachment flag the
        ''' same way as on a stored column.
        ''' </summary>
        Public ReadOnly Property Priloha As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Priloha"))
            End Get
        End Property
        ''' <summary>
        ''' The FieldName constants hold the bare property name as a string, while the matching
        ''' property returns the operand with any nested prefix applied.
        ''' </summary>
        Public Const PopisFieldName As String = "Popis"
        ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Nazov
        ''' </summary>
        Public Const NazovFieldName As String = "Nazov"
        ReadOnly Property Nazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public Const SkratenyNazovFieldName As String = "SkratenyNazov"
        ReadOnly Property SkratenyNazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SkratenyNazovFieldName))
            End Get
        End Property


        ''' <summary>
        ''' Reference members return the referenced class's FieldsClass with this path as the
        ''' prefix, so criteria can reach that class's members. For example, Fields.Kategoria1
        ''' starts every path it produces with "Kategoria1.".
        ''' </summary>
        ReadOnly Property Kategoria1 As tKategoriaKontaktu1.FieldsClass
            Get
                Return New tKategoriaKontaktu1.FieldsClass(GetNestedName("Kategoria1"))
            End Get
        End Property

        ReadOnly Property Kategoria2 As tKategoriaKontaktu2.FieldsClass
            Get
                Return New tKategoriaKontaktu2.FieldsClass(GetNestedName("Kategoria2"))
            End Get
        End Property

        ReadOnly Property Kategoria3 As tKategoriaKontaktu3.FieldsClass
            Get
                Return New tKategoriaKontaktu3.FieldsClass(GetNestedName("Kategoria3"))
            End Get
        End Property
        ''' <summary>
        ''' TypOrganizacie, Ucet, OrganizacnaJednotka and SkupinaPartnerov use the generic
        ''' XPObjectBase.FieldsClass, so only its base members can be reached through them.
        ''' </summary>
        ReadOnly Property TypOrganizacie As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("TypOrganizacie"))
            End Get
        End Property

        ReadOnly Property Stav As tStavKontaktu.FieldsClass
            Get
                Return New tStavKontaktu.FieldsClass(GetNestedName("Stav"))
            End Get
        End Property

        ReadOnly Property ZdrojKontaktu As tZdrojKontaktu.FieldsClass
            Get
                Return New tZdrojKontaktu.FieldsClass(GetNestedName("ZdrojKontaktu"))
            End Get
        End Property

        ReadOnly Property Dolezitost As tDolezitostKontaktu.FieldsClass
            Get
                Return New tDolezitostKontaktu.FieldsClass(GetNestedName("Dolezitost"))
            End Get
        End Property

        ReadOnly Property Priradeny As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Priradeny"))
            End Get
        End Property

        ReadOnly Property Partner As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("Partner"))
            End Get
        End Property

        ReadOnly Property Telefon As tKomunikacneCislo.FieldsClass
            Get
                Return New tKomunikacneCislo.FieldsClass(GetNestedName("Telefon"))
            End Get
        End Property

        ReadOnly Property Mobil As tKomunikacneCislo.FieldsClass
            Get
                Return New tKomunikacneCislo.FieldsClass(GetNestedName("Mobil"))
            End Get
        End Property

        ReadOnly Property Fax As tKomunikacneCislo.FieldsClass
            Get
                Return New tKomunikacneCislo.FieldsClass(GetNestedName("Fax"))
            End Get
        End Property

        ReadOnly Property Mail As tKomunikacneCislo.FieldsClass
            Get
                Return New tKomunikacneCislo.FieldsClass(GetNestedName("Mail"))
            End Get
        End Property

        Public Const WebMenoFieldName As String = "WebMeno"
        ReadOnly Property WebMeno As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebMenoFieldName))
            End Get
        End Property

        Public Const WebHesloFieldName As String = "WebHeslo"
        ReadOnly Property WebHeslo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebHesloFieldName))
            End Get
        End Property

        ReadOnly Property Neplatny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Neplatny"))
            End Get
        End Property


        ReadOnly Property ObratRocny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ObratRocny"))
            End Get
        End Property
        ReadOnly Property ObratMinRocny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ObratMinRocny"))
            End Get
        End Property
        ReadOnly Property ObratPredMinRocny As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ObratPredMinRocny"))
            End Get
        End Property
        ReadOnly Property PohladavkyPoSplatnosti As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PohladavkyPoSplatnosti"))
            End Get
        End Property

        Public Const PoznamkaFieldName As String = "Poznamka"
        ReadOnly Property Poznamka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PoznamkaFieldName))
            End Get
        End Property

        ReadOnly Property PostovaAdresa As tAdresa.FieldsClass
            Get
                Return New tAdresa.FieldsClass(GetNestedName("PostovaAdresa"))
            End Get
        End Property

        ReadOnly Property FakturacnaAdresa As tAdresa.FieldsClass
            Get
                Return New tAdresa.FieldsClass(GetNestedName("FakturacnaAdresa"))
            End Get
        End Property

        ReadOnly Property Ucet As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Ucet"))
            End Get
        End Property


        ReadOnly Property HS As tHS.FieldsClass
            Get
                Return New tHS.FieldsClass(GetNestedName("HS"))
            End Get
        End Property


        ReadOnly Property OrganizacnaJednotka As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("OrganizacnaJednotka"))
            End Get
        End Property


        ReadOnly Property SkupinaPartnerov As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("SkupinaPartnerov"))
            End Get
        End Property

        ReadOnly Property TypPartnera As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypPartnera"))
            End Get
        End Property
        ReadOnly Property PravnySubjekt As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PravnySubjekt"))
            End Get
        End Property
        ReadOnly Property PravnaForma As tPravnaForma.FieldsClass
            Get
                Return New tPravnaForma.FieldsClass(GetNestedName("PravnaForma"))
            End Get
        End Property
        ReadOnly Property HlavnaOsoba As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName("HlavnaOsoba"))
            End Get
        End Property
        ReadOnly Property HlavnyUcet As tBankovyUcet.FieldsClass
            Get
                Return New tBankovyUcet.FieldsClass(GetNestedName("HlavnyUcet"))
            End Get
        End Property

        ReadOnly Property DeleteDodod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DeleteDodod"))
            End Get
        End Property


        ReadOnly Property AktualizujDodod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("AktualizujDodod"))
            End Get
        End Property

        Public Const Tag1FieldName As String = "Tag1"
        ReadOnly Property Tag1 As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(Tag1FieldName))
            End Get
        End Property

        Public Const LogStringFieldName As String = "LogString"
        ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

        Public Const WebFieldName As String = "Web"
        ReadOnly Property Web As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(WebFieldName))
            End Get
        End Property

        ReadOnly Property Oasis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Oasis"))
            End Get
        End Property


        Public Const MailingyFieldName As String = "Mailingy"
        ReadOnly Property Mailingy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MailingyFieldName))
            End Get
        End Property

        Public Const PripadyFieldName As String = "Pripady"
        ReadOnly Property Pripady As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PripadyFieldName))
            End Get
        End Property

        Public Const ZariadeniaFieldName As String = "Zariadenia"
        ReadOnly Property Zariadenia As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZariadeniaFieldName))
            End Get
        End Property

        Public Const UlohyFieldName As String = "Ulohy"
        ReadOnly Property Ulohy As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(UlohyFieldName))
            End Get
        End Property

        Public Const AktivityFieldName As String = "Aktivity"
        ReadOnly Property Aktivity As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(AktivityFieldName))
            End Get
        End Property


    End Class

    ''' <summary>
    ''' Shared cache for the root FieldsClass, which has no prefix, so its paths are plain property
    ''' names.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first read and returned unchanged by every later read.
            If _Fields Is Nothing Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
End Class
