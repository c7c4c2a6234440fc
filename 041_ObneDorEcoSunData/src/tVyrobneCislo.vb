' Defines a persisted DevExpress XPO record with a code, two integer quantities, and Guid links to
' a card and to a document line. It also keeps stored copies of the card and document fields.
' Karta, Polozka and PolozkaParagon resolve those Guids lazily, either in this object's unit of
' work when RokZdroja is the current application year or in a unit of work opened for RokZdroja.
' The hidden *Ref properties read live values through these lazy links.
' AktualizujPoliaPodlaPolozky copies the same values into the stored, grid-visible columns.
' Deleting a record writes the current stack trace to Error.txt and to the application log.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<NazovTabulky("Výrobné číslo", "Výrobné čísla")>
<Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tVyrobneCislo
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _kod As String
    <Indexed()>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Kod), "Kód")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(NameOf(Kod), _kod, value)
        End Set
    End Property

    ''' <summary>
    ''' Like every stored property here, the setter goes through SetPropertyValue, which records the
    ''' change and raises OnChanged.
    ''' </summary>
    Private _prijem As Integer
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Prijem), "Príjem")>
    Public Property Prijem As Integer
        Get
            Return _prijem
        End Get
        Set(value As Integer)
            MyBase.SetPropertyValue(NameOf(Prijem), _prijem, value)
        End Set
    End Property

    Private _vydaj As Integer
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Vydaj), "Výdaj")>
    Public Property Vydaj As Integer
        Get
            Return _vydaj
        End Get
        Set(value As Integer)
            MyBase.SetPropertyValue(NameOf(Vydaj), _vydaj, value)
        End Set
    End Property

    ''' <summary>
    ''' Held only in memory and never written to the table, so each freshly loaded instance starts
    ''' as False.
    ''' </summary>
    <NonPersistent>
    Public BoloZrovnane As Boolean = False


    ''' <summary>
    ''' Stored as a bare Guid in column "Karta" rather than as an XPO reference, because the card
    ''' may live in another year's database; Karta resolves it on demand.
    ''' </summary>
    Private _kartaOid As Guid
    <Persistent("Karta")>
    <Indexed()>
    Public Property KartaOid As Guid
        Get
            Return _kartaOid
        End Get
        Set(value As Guid)
            MyBase.SetPropertyValue(NameOf(KartaOid), _kartaOid, value)
        End Set
    End Property

    Private _katalogOid As Guid
    <Indexed()>
    Public Property KatalogOid As Guid
        Get
            Return _katalogOid
        End Get
        Set(value As Guid)
            MyBase.SetPropertyValue(NameOf(KatalogOid), _katalogOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored in column "Polozka". The same Guid is used as the key for both the tPolFS lookup
    ''' (Polozka) and the tParagonPol lookup (PolozkaParagon).
    ''' </summary>
    Private _polozkaOid As Guid
    <Indexed()>
    <Persistent("Polozka")>
    Public Property PolozkaOid As Guid
        Get
            Return _polozkaOid
        End Get
        Set(value As Guid)
            MyBase.SetPropertyValue(NameOf(PolozkaOid), _polozkaOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Decides where the lazy links look. If it equals the current application year, the lookup
    ''' uses this object's own unit of work. If it is a non-calendar entry in HlavneRoky, it is
    ''' passed as text. Otherwise it is passed through CInt, so it must then be numeric.
    ''' </summary>
    Private _rokZdroja As String
    <Size(6)>
    Public Property RokZdroja As String
        Get
            Return _rokZdroja
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(NameOf(RokZdroja), _rokZdroja, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing when Karta cannot be resolved. The first read may open another year's unit
    ''' of work through Karta.
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(NazovKartyRef), "Názov karty Ref")>
    Public ReadOnly Property NazovKartyRef As String
        Get
            Return Karta?.Katalog.Nazov
        End Get
    End Property

    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(CisloKartyRef), "Číslo karty Ref")>
    Public ReadOnly Property CisloKartyRef As String
        Get
            Return Karta?.Katalog.Cislo
        End Get
    End Property



    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(SkladRef), "Sklad Ref")>
    Public ReadOnly Property SkladRef As String
        Get
            Return Karta?.Sklad.Cislo
        End Get
    End Property

    ''' <summary>
    ''' Stored copy filled by AktualizujPoliaPodlaPolozky and always shown in the grid, while
    ''' SkladRef gives the live value and is hidden.
    ''' </summary>
    Private _sklad As String
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Sklad), "Sklad")>
    Public Property Sklad As String
        Get
            Return _sklad
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(NameOf(Sklad), _sklad, value)
        End Set
    End Property


    Private _cisloKarty As String
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(CisloKarty), "Číslo karty")>
    Public Property CisloKarty As String
        Get
            Return _cisloKarty
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(NameOf(CisloKarty), _cisloKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' Limited to 250 characters in the table, while Organizacia below is unlimited.
    ''' </summary>
    Private _nazovKarty As String
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(NazovKarty), "Názov karty")>
    <Size(250)>
    Public Property NazovKarty As String
        Get
            Return _nazovKarty
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(NameOf(NazovKarty), _nazovKarty, value)
        End Set
    End Property

    Private _pohyb As eTpoh
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Pohyb), "Pohyb")>
    Public Property Pohyb As eTpoh
        Get
            Return _pohyb
        End Get
        Set(value As eTpoh)
            MyBase.SetPropertyValue(NameOf(Pohyb), _pohyb, value)
        End Set
    End Property

    Private _cisloDokl As Long
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(CisloDokl), "Číslo dokladu")>
    Public Property CisloDokl As Long
        Get
            Return _cisloDokl
        End Get
        Set(value As Long)
            MyBase.SetPropertyValue(NameOf(CisloDokl), _cisloDokl, value)
        End Set
    End Property

    Private _cisloFA As Long
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(CisloFA), "Číslo Fa")>
    Public Property CisloFA As Long
        Get
            Return _cisloFA
        End Get
        Set(value As Long)
            MyBase.SetPropertyValue(NameOf(CisloFA), _cisloFA, value)
        End Set
    End Property

    Private _datum As DateTime
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Datum), "Dátum")>
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(value As DateTime)
            MyBase.SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property

    Private _organizacia As String
    <ShowInGrid(InGrid.Vzdy)>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(Organizacia), "Organizácia")>
    Public Property Organizacia As String
        Get
            Return _organizacia
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

    Private _iCO As String
    <ShowInGrid(InGrid.Vzdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(ICO), "IČO")>
    Public Property ICO As String
        Get
            Return _iCO
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(NameOf(ICO), _iCO, value)
        End Set
    End Property

    ''' <summary>
    ''' Falls back to eTpoh.ALL when no tPolFS line is found; the neighbouring *Ref properties use 0
    ''' and DateTime.MinValue in the same case.
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(PohybRef), "Pohyb Ref")>
    Public ReadOnly Property PohybRef As eTpoh
        Get
            Return If(Polozka Is Nothing, eTpoh.ALL, Polozka.DokladFS.Tpoh)
        End Get
    End Property

    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(CisloDoklRef), "Číslo dokladu Ref")>
    Public ReadOnly Property CisloDoklRef As Long
        Get
            Return If(Polozka Is Nothing, 0L, Polozka.DokladFS.Cislo)
        End Get
    End Property

    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(CisloFARef), "Číslo FA Ref")>
    Public ReadOnly Property CisloFARef As Long
        Get
            Return If(Polozka Is Nothing, 0L, Polozka.DokladFS.CisloFa)
        End Get
    End Property

    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(DatumRef), "Dátum Ref")>
    Public ReadOnly Property DatumRef As DateTime
        Get
            Return If(Polozka Is Nothing, DateTime.MinValue, Polozka.DokladFS.Datum)
        End Get
    End Property


    ''' <summary>
    ''' Each null-conditional step yields Nothing if the line, its document or its organization is
    ''' missing.
    ''' </summary>
    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(OrganizaciaRef), "Organizácia Ref")>
    Public ReadOnly Property OrganizaciaRef As String
        Get
            Return Polozka?.DokladFS?.Organizacia?.Nazov
        End Get
    End Property

    <ShowInGrid(InGrid.Nikdy)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(ICORef), "IČO Ref")>
    Public ReadOnly Property ICORef As String
        Get
            Return Polozka?.DokladFS?.Organizacia?.ICO
        End Get
    End Property

    ''' <summary>
    ''' Limited to 8 characters and excluded from copying by the Nekopirovat attribute; Zaz_Shop
    ''' below follows the same pattern.
    ''' </summary>
    Private _zaznam As String
    <Indexed()>
    <Size(8)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(tVyrobneCislo.Zaznam), "Zaznam")>
    <GroupField("VFP")>
    <Nekopirovat>
    Public Property Zaznam As String
        Get
            Return _zaznam
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(NameOf(Zaznam), _zaznam, value)
        End Set
    End Property

    Private _zaz_Shop As String
    <Indexed()>
    <Size(8)>
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(tVyrobneCislo.Zaz_Shop), "Zaznam SHOP")>
    <GroupField("VFP")>
    <Nekopirovat>
    Public Property Zaz_Shop As String
        Get
            Return _zaz_Shop
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(NameOf(Zaz_Shop), _zaz_Shop, value)
        End Set
    End Property

    ''' <summary>
    ''' The result is cached only once it is not Nothing. A failed lookup is retried on the next
    ''' read, and each retry for another year opens a new unit of work.
    ''' </summary>
    Private _Karta As tKarta = Nothing
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(tVyrobneCislo.Karta), "Karta")>
    Public ReadOnly Property Karta As tKarta
        Get
            If _Karta Is Nothing Then

                ' Same-year records are loaded from this object's own unit of work, so the
                ' returned card shares its session.
                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then

                    _Karta = Uow.GetObjectByKey(Of tKarta)(KartaOid)

                Else

                    Dim APR As AppRok = Nothing

                    ' A year found in HlavneRoky that is not calendar-based uses the text overload
                    ' with RokZdroja as is. Any other year is converted to an integer. For
                    ' example, "2023" missing from HlavneRoky goes through CInt("2023") = 2023.
                    Dim TempUow As UnitOfWorkEcoSun =
                        If(Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, APR) AndAlso
                           (Not APR.JeKalendarny),
                           DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun, "1"),
                           DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.EcoSun, "1"))

                    ' The card belongs to TempUow, not to this record's session.
                    _Karta = TempUow.GetObjectByKey(Of tKarta)(KartaOid)

                End If

            End If

            Return _Karta

        End Get
    End Property


    ''' <summary>
    ''' Same lazy, year-aware lookup as Karta, but for a tPolFS line keyed by PolozkaOid.
    ''' </summary>
    Private _Polozka As tPolFS = Nothing
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(tVyrobneCislo.Polozka), "Položka")>
    Public ReadOnly Property Polozka As tPolFS
        Get
            If _Polozka Is Nothing Then

                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then

                    _Polozka = Uow.GetObjectByKey(Of tPolFS)(PolozkaOid)

                Else

                    Dim APR As AppRok = Nothing

                    Dim TempUow As UnitOfWorkEcoSun =
                        If(Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, APR) AndAlso
                           (Not APR.JeKalendarny),
                           DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun, "1"),
                           DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.EcoSun, "1"))

                    _Polozka = TempUow.GetObjectByKey(Of tPolFS)(PolozkaOid)

                End If

            End If

            Return _Polozka

        End Get
    End Property

    ''' <summary>
    ''' Uses PolozkaOid as a tParagonPol key. GetObjectByKey returns Nothing when the Guid belongs
    ''' to another type, so at most one of Polozka and PolozkaParagon normally resolves for a given
    ''' record.
    ''' </summary>
    Private _PolozkaParagon As tParagonPol = Nothing
    <DXDisplayName(GetType(tVyrobneCislo), "EcoSunDataRes", NameOf(tVyrobneCislo.PolozkaParagon), "PoložkaParagon")>
    Public ReadOnly Property PolozkaParagon As tParagonPol
        Get
            If _PolozkaParagon Is Nothing Then

                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then

                    _PolozkaParagon = Uow.GetObjectByKey(Of tParagonPol)(PolozkaOid)

                Else

                    Dim APR As AppRok = Nothing

                    Dim TempUow As UnitOfWorkEcoSun =
                        If(Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, APR) AndAlso
                           (Not APR.JeKalendarny),
                           DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun, "1"),
                           DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.EcoSun, "1"))

                    _PolozkaParagon = TempUow.GetObjectByKey(Of tParagonPol)(PolozkaOid)

                End If

            End If

            Return _PolozkaParagon

        End Get
    End Property


    ''' <summary>
    ''' Both branches end in MyBase.OnSaving, so switching the application logic off currently
    ''' changes nothing here.
    ''' </summary>
    Protected Overrides Sub OnSaving()

        If AplikacnaLogikaVypnuta Then

            'Logika vypnutá

            MyBase.OnSaving()

            Exit Sub

        End If

        MyBase.OnSaving()

    End Sub

    ''' <summary>
    ''' The base handler runs first, so change tracking happens even when the application logic is
    ''' off.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)

        MyBase.OnChanged(propertyName, oldValue, newValue)

        If AplikacnaLogikaVypnuta Then

            'Logika vypnutá

            Exit Sub

        End If

    End Sub


    ''' <summary>
    ''' Appends an entry to Error.txt, resolved against the current working directory, on every
    ''' delete. The entry holds a header and the full current stack trace.
    ''' </summary>
    Protected Overrides Sub OnDeleting()


        Dim Sw As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter("Error.txt", True)

        Dim popisChyby As String =
            $"Výmaz výrobných čísel:{Environment.NewLine}{Environment.StackTrace}{Environment.NewLine}End of log ----------------------------------------"

        Sw.Write(popisChyby)

        Sw.Close()
        Sw = Nothing

        ' Only the log call is guarded. Its failures are ignored so that the delete still reaches
        ' MyBase.OnDeleting.
        Try

            DataSpolFun.ZapisLog(Me.oAplikaciaData, "Chyba", "", "Výmaz tabuľky tVyrobneCislo", popisChyby, Guid.Empty)

        Catch ex As Exception

        End Try

        MyBase.OnDeleting()

    End Sub


    ''' <summary>
    ''' Identifies the record in log output by its Kod.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get

            Return Me.Kod


        End Get
    End Property

    ''' <summary>
    ''' Fills the stored copy columns from the given tPolFS line, or from the lazily resolved
    ''' Polozka when none is passed.
    ''' </summary>
    Public Sub AktualizujPoliaPodlaPolozky(Optional pPolozka As tPolFS = Nothing)

        Dim Polozka = If(pPolozka, Me.Polozka)

        ' If the line, its stock card's catalogue or warehouse, or its document is missing,
        ' nothing is changed. A Nothing line makes the whole chain Nothing and also exits.
        If Polozka?.SkladKarta?.Katalog Is Nothing OrElse
           Polozka?.SkladKarta?.Sklad Is Nothing OrElse
           Polozka?.DokladFS Is Nothing Then Exit Sub

        Me.Sklad = Polozka.SkladKarta.Sklad.Cislo
        Me.CisloKarty = Polozka.SkladKarta.Katalog.Cislo
        Me.NazovKarty = Polozka.SkladKarta.Katalog.Nazov

        Me.Pohyb = Polozka.DokladFS.Tpoh
        Me.CisloDokl = Polozka.DokladFS.Cislo
        Me.CisloFA = Polozka.DokladFS.CisloFa
        Me.Datum = Polozka.DokladFS.Datum

        ' Card and document fields are already written at this point. Without an organization,
        ' Organizacia and ICO keep their previous values.
        If Polozka.DokladFS.Organizacia Is Nothing Then Exit Sub

        Me.Organizacia = Polozka.DokladFS.Organizacia.Nazov
        Me.ICO = Polozka.DokladFS.Organizacia.ICO

    End Sub

    ''' <summary>
    ''' Receipt-line version of the update. Passing Nothing falls back to PolozkaParagon. CisloFA is
    ''' not set here and keeps its previous value.
    ''' </summary>
    Public Sub AktualizujPoliaPodlaPolozky(pPolozka As tParagonPol)

        Dim Polozka = If(pPolozka, Me.PolozkaParagon)

        If Polozka?.SkladKarta?.Katalog Is Nothing OrElse
           Polozka?.SkladKarta?.Sklad Is Nothing OrElse
           Polozka?.Paragon Is Nothing Then Exit Sub

        Me.Sklad = Polozka.SkladKarta.Sklad.Cislo
        Me.CisloKarty = Polozka.SkladKarta.Katalog.Cislo
        Me.NazovKarty = Polozka.SkladKarta.Katalog.Nazov

        Me.Pohyb = Polozka.Paragon.Tpoh
        Me.CisloDokl = Polozka.Paragon.CisloDokladu
        Me.Datum = Polozka.Paragon.Datum

        ' A receipt without an organization gets the fixed text "Predaj cez SHOP" in Organizacia,
        ' and ICO takes the receipt's DKP value instead of an organization ID.
        If Polozka.Paragon.Organizacia Is Nothing Then
            Me.Organizacia = "Predaj cez SHOP"
            Me.ICO = Polozka.Paragon.DKP
            Exit Sub
        End If

        Me.Organizacia = Polozka.Paragon.Organizacia.Nazov
        Me.ICO = Polozka.Paragon.Organizacia.ICO

    End Sub

End Class
