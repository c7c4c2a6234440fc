' Defines tPolFS, the persisted XPO line item of invoice and warehouse documents, built on tPol
' and tied to its owning tDokladFS through DokladFS, which also backs DokladFenrevel,
' DokladFenrevelShop and four typed document fields. OnChanged reacts to edits of quantities,
' prices, card and catalog by refreshing Intrastat data, purchase selections,
' NastavNakupnaCenaZCennika prices and collecting-document prices, and marks documents for
' recalculation. Many read-only members are PersistentAlias expressions read through
' EvaluateAlias. Lazy properties find or create per-card state records, while OnSavingDokladu and
' OnDeleting keep position rows, serial numbers and linked records in step.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Imports ObneDor.Fw.Base

Imports ObneDor.Fw.Base.Retazce

Imports ObneDor.Fw.Data.ConvertPropertyValue
Imports System.Text

''' <summary>
''' Položky faktúrových a skladových dokladov
''' </summary>
<NazovTabulkyAttribute("Položka faktúry/sklad.dokladu", "Položky faktúr/sklad.dokladov"), AplikaciaAttribute(eAplikaciaTyp.EcoSun), VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.KarneVX)>
Public Class tPolFS
    Inherits tPol

    ''' <summary>
    ''' Not persisted and not copied. While this list is not Nothing, every change of Prijem_mj or
    ''' Vydaj_mj hands the item to NakupySluzba.PrisposobVyberNakupov. Reassigning the list is
    ''' itself in OnChanged's set of members that mark DokladFS modified while NakupySluzba is on.
    ''' </summary>
    <NonPersistentAttribute, ComponentModel.BrowsableAttribute(False), NekopirovatAttribute, ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "VyberNakupov", "Výber nákupov")>
    Public Property VyberNakupov As List(Of NakupnyVyber)
        Get
            Return _VyberNakupov
        End Get
        Set(value As List(Of NakupnyVyber))
            SetPropertyValue(NameOf(VyberNakupov), _VyberNakupov, value)
        End Set
    End Property
    Private _VyberNakupov As List(Of NakupnyVyber)

    ''' <summary>
    ''' Aggregated tPolFsNakup entries of the PolFS-Nakupy association, so they are deleted together
    ''' with the item. MarzaZNakupnejRezervacie reads Vydaj_mj and Nakup.NakupnaCena_mj from them
    ''' and leaves out entries whose Nakup is null.
    ''' </summary>
    <NekopirovatAttribute, Aggregated, Association("PolFS-Nakupy", GetType(tPolFsNakup)), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Nakupy", "Rozpis nákupov")>
    Public ReadOnly Property Nakupy() As XPCollectionSun
        Get
            Return CType(Me.GetCollection("Nakupy"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' The alias yields 0 unless DokladFS.Tpoh is 200; otherwise it is SpoluBezDPH minus the sum of
    ''' Vydaj_mj times Nakup.NakupnaCena_mj over Nakupy. Example: SpoluBezDPH 100 with entries 2 at
    ''' 20 and 1 at 30 gives 100 - 70 = 30. With no qualifying entries IsNull turns the empty sum
    ''' into 0, so the result equals SpoluBezDPH.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "MarzaZNakupnejRezervacie", "Marža z nákupnej rezervácie"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu"), PersistentAliasAttribute("iif(DokladFS.Tpoh<>200,0m,SpoluBezDPH-IsNull([Nakupy][not IsNull(Nakup)].Sum(Vydaj_mj*Nakup.NakupnaCena_mj),0m))")>
    Public ReadOnly Property MarzaZNakupnejRezervacie() As Decimal
        Get
            Return CType(EvaluateAlias("MarzaZNakupnejRezervacie"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh array of member names on each read, so a caller that changes the returned
    ''' array does not affect later reads. The two branches list the same members and differ only by
    ''' Zakazka, which is included only when the SpolocneAppData flag tested here is false.
    ''' </summary>
    Public Overrides ReadOnly Property ZakazanePoliaZauct() As String()
        Get
            If AplikaciaDataEcoSun.SpolocneAppData.Alderio Then
                Return New String() {
                    "SkladKarta",
                    "CenaBezDph", "CenaDph", "CmCenaBezDph", "CmCenaDph",
                    "DphPlnenie", "DphSadzba", "PomernyOdpocet", "BezKrateniaZakladu",
                    "Koeficient", "Prijem", "Prijem_mj", "Vydaj", "Vydaj_mj",
                    "MJ", "MJPV",
                    "HsFaPol", "HsSklDL", "HsSklMD",
                    "UcetFaPol", "UcetSklDL", "UcetSklMD"
                }
            Else
                Return New String() {
                    "SkladKarta",
                    "CenaBezDph", "CenaDph", "CmCenaBezDph", "CmCenaDph",
                    "DphPlnenie", "DphSadzba", "PomernyOdpocet", "BezKrateniaZakladu",
                    "Koeficient", "Prijem", "Prijem_mj", "Vydaj", "Vydaj_mj",
                    "MJ", "MJPV",
                    "HsFaPol", "HsSklDL", "HsSklMD",
                    "UcetFaPol", "UcetSklDL", "UcetSklMD",
                    "Zakazka"
                }
            End If
        End Get
    End Property
    <NonPersistentAttribute>
    Friend NakupyVratenaUzavierka As Boolean 'pomocná premenná pri vrátení položky z uzávierkou
    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun; AfterConstruction casts MyBase.Session to it and the
    ''' lazy state lookups work through Uow on that basis.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Group captions for GroupFieldAttribute. STR_ON is also referenced as tPolFS.STR_ON on ON1
    ''' and ON2, so changing a constant regroups every member that uses it.
    ''' </summary>
    Public Const STR_ON As String = "Obstarávacie náklady"
    Public Const STR_Uct As String = "Účtovanie"
    Public Const STR_Intrastat As String = "Intrastat"

    ''' <summary>
    ''' Holds the tPolFifo that AfterConstruction creates for new items only when the global
    ''' valuation method is FIFO. Loaded items keep the stored reference, and items created with
    ''' application logic off get none.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Fifo", "Fifo"), GroupFieldAttribute("Príjem a výdaj")>
    Public Property Fifo() As tPolFifo
        Get
            Return _Fifo
        End Get
        Set(value As tPolFifo)
            SetPropertyValue(NameOf(Fifo), _Fifo, value)
        End Set
    End Property
    Private _Fifo As tPolFifo

    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "FifoCena", "Fifo cena"), GroupFieldAttribute("Ceny a zľavy|Pomocné ceny")>
    Public Property FifoCena() As Decimal
        Get
            Return _fifoCena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(FifoCena), _fifoCena, value)
        End Set
    End Property
    Private _fifoCena As Decimal

    ''' <summary>
    ''' Joins the Kod of this item's VyrobneCisla and then of ZbernaPolozka's, each followed by a
    ''' comma and a space, and picks the prefix by count. Example: codes A1 and B2 here plus C3 on
    ''' the collecting item give 'Výrobné čísla: A1, B2, C3'; a single code gets the singular
    ''' prefix, and no codes give an empty string.
    ''' </summary>
    <ShowInGridAttribute(), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "VyrobneCislaPreTlac", "Výrobné čísla pre tlač")>
    Public ReadOnly Property VyrobneCislaPreTlac() As String
        Get
            Dim xVysledok As String = String.Empty
            Dim xPocet As Integer
            For Each xVyrobneCislo As tVyrobneCislo In VyrobneCisla
                xPocet += 1
                xVysledok &= String.Format("{0}, ", xVyrobneCislo.Kod)
            Next
            If ZbernaPolozka IsNot Nothing Then
                For Each xVyrobneCislo As tVyrobneCislo In ZbernaPolozka.VyrobneCisla
                    xPocet += 1
                    xVysledok &= String.Format("{0}, ", xVyrobneCislo.Kod)
                Next
            End If
            ' Trims spaces and commas at both ends, which removes the last separator but also any
            ' such characters at the start of the first code or the end of the last one.
            xVysledok = xVysledok.Trim(" "c, ","c)
            Select Case xPocet
                Case 1
                    xVysledok = String.Format("Výrobné číslo: {0}", xVysledok)
                Case Is > 1
                    xVysledok = String.Format("Výrobné čísla: {0}", xVysledok)
            End Select
            Return xVysledok
        End Get
    End Property

    <NonPersistentAttribute>
    Public Property DataPreTlacPrijemky() As tPolDataPreTlacPrijemky
        Get
            Return _dataPreTlacPrijemky
        End Get
        Set(value As tPolDataPreTlacPrijemky)
            SetPropertyValue(NameOf(DataPreTlacPrijemky), _dataPreTlacPrijemky, value)
        End Set
    End Property
    Private _dataPreTlacPrijemky As tPolDataPreTlacPrijemky

    ''' <summary>
    ''' Builds one space-separated line in which each field after the first starts with a literal
    ''' '{', because '{{' in the format string produces '{'. The fields are, in order: catalog
    ''' Nazov, Vydaj, the fixed unit PCE, a fixed token, the date, another fixed token, order
    ''' numbers, invoice number and a composite key.
    ''' </summary>
    <ShowInGridAttribute()>
    Public ReadOnly Property DataPreQRKod() As String
        Get
            Dim xVysledok As String = String.Empty
            ' The date is eight digits in yyyyMMdd form, or six in yyMMdd form when the
            ' SpolocneAppDataEcoSun flag tested below is set. The same text is used both as its
            ' own field and as the start of the key.
            Dim xDatum As String = DokladFS?.DatumV.ToString("yyyyMMdd")
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Elektrosystemy Then
                xDatum = DokladFS?.DatumV.ToString("yyMMdd")
            End If
            ' '#.###' prints up to three decimals and has no forced digit, so 12.5 becomes '12.5'
            ' and 0 becomes an empty string. The decimal separator follows the current culture.
            Dim xMnozstvo As String = Vydaj.ToString("#.###")
            Dim xJednotka As String = "PCE"
            ' Order numbers and invoice number both fall back to 'N/A'; the invoice number does so
            ' when it is 0 or converts to empty text.
            Dim xObjednavky As String = If(String.IsNullOrEmpty(DokladFS?.CislaObjednavokPreTlac), "N/A", DokladFS?.CislaObjednavokPreTlac)
            Dim xCisloFa As String = If(DokladFS?.CisloFa = 0 Or String.IsNullOrEmpty(CStr(DokladFS?.CisloFa)), "N/A", CStr(DokladFS?.CisloFa))
            Dim xCisloDokladu As String = DokladFS?.Cislo.ToString
            ' Keeps the last three characters of the document number. Example: Cislo 51017 and
            ' PoradieRiadku 4 contribute '017' and '004', so the key is the date digits followed
            ' by '017004'.
            xCisloDokladu = xCisloDokladu.Substring(xCisloDokladu.Length - 3)
            Dim xKod As String = xDatum & xCisloDokladu & iPoradieRiadku.ToString("000")
            xVysledok = String.Format("{0} {{{1} {{{2} {{72B153 {{{3} {{02 {{{4} {{{5} {{{6}", SkladKarta?.Katalog.Nazov, xMnozstvo, xJednotka, xDatum, xObjednavky, xCisloFa, xKod)
            Return xVysledok
        End Get
    End Property

    <ShowInGridAttribute(), NonPersistentAttribute, NekopirovatAttribute>
    Public Property PoradiePreTlacVydajky() As Integer
        Get
            Return _poradiePreTlacVydajky
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PoradiePreTlacVydajky), _poradiePreTlacVydajky, value)
        End Set
    End Property
    Private _poradiePreTlacVydajky As Integer

    ''' <summary>
    ''' Filled by OnChanged: when Katalog changes on a VE or PE document whose TypPohybu.Kod is one
    ''' of the five listed codes, this gets the catalog's KrajinaPovodu, which may then be replaced
    ''' by the state of the main supplier's billing address.
    ''' </summary>
    <GroupFieldAttribute(STR_Intrastat), ComponentModel.DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "IntrastatKrajinaPovodu", "Krajina pôvodu")>
    Public Property IntrastatKrajinaPovodu() As tStat
        Get
            Return _IntrastatKrajinaPovodu
        End Get
        Set(value As tStat)
            SetPropertyValue(NameOf(IntrastatKrajinaPovodu), _IntrastatKrajinaPovodu, value)
        End Set
    End Property
    Private _IntrastatKrajinaPovodu As tStat

    ''' <summary>
    ''' Recomputed by OnChanged as Hmotnost times a quantity whenever Katalog, Prijem or Vydaj
    ''' change on the qualifying documents, so a value typed in by hand is overwritten by the next
    ''' such change. Example: Hmotnost 2.5 and Vydaj 4 on a VE document give 10.
    ''' </summary>
    <GroupFieldAttribute(STR_Intrastat), ComponentModel.DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "IntrastatHmotnost", "Hmotnosť celej položky")>
    Public Property IntrastatHmotnost() As Decimal
        Get
            Return _IntrastatHmotnost
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(IntrastatHmotnost), _IntrastatHmotnost, value)
        End Set
    End Property
    Private _IntrastatHmotnost As Decimal

    <GroupFieldAttribute(STR_Intrastat), ComponentModel.DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "IntrastatFakturovanaSuma", "Fakturovaná suma celej položky")>
    Public Property IntrastatFakturovanaSuma() As Decimal
        Get
            Return _IntrastatFakturovanaSuma
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(IntrastatFakturovanaSuma), _IntrastatFakturovanaSuma, value)
        End Set
    End Property
    Private _IntrastatFakturovanaSuma As Decimal

    <GroupFieldAttribute(STR_Intrastat), ComponentModel.DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "IntrastatColnySadzobnik", "Intrastat colný sadzobník")>
    Public Property IntrastatColnySadzobnik() As tColnySadzobnik
        Get
            Return _IntrastatColnySadzobnik
        End Get
        Set(value As tColnySadzobnik)
            SetPropertyValue(NameOf(IntrastatColnySadzobnik), _IntrastatColnySadzobnik, value)
        End Set
    End Property
    Private _IntrastatColnySadzobnik As tColnySadzobnik

    ''' <summary>
    ''' The alias joins PoradieRiadku, the Cislo of the card's warehouse, Popis, CenaBezDph and
    ''' Prijem with ' | ' between them, for example '3 | 12 | Bolt | 1.5 | 10'. A null alias result
    ''' is returned as an empty string, not Nothing.
    ''' </summary>
    <PersistentAliasAttribute("Concat(ToStr(PoradieRiadku),' | ',iif(not(isnull(SkladKarta) and isnull(SkladKarta.Sklad)),SkladKarta.Sklad.Cislo, ''),' | ',Popis, ' | ',ToStr(CenaBezDph),' | ',ToStr(Prijem))"), DevExpress.Xpo.SizeAttribute(DevExpress.Xpo.SizeAttribute.Unlimited), ComponentModel.DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "PopisPolozkyPrijem", "Popis položky pre príjem")>
    Public ReadOnly Property PopisPolozkyPrijem() As String
        Get
            Dim xHodnota As Object = EvaluateAlias("PopisPolozkyPrijem")
            If xHodnota Is Nothing Then
                Return String.Empty
            Else
                Return xHodnota.ToString
            End If
        End Get
    End Property

    ''' <summary>
    ''' Reference to another tPolFS in a collecting document. VyrobneCislaPreTlac appends its serial
    ''' numbers, and AktualizujCenyZFAnaZDL copies this item's CenaBezDph into it or into matching
    ''' items of the collecting documents. It is not copied with the item.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "ZbernaPolozka", "Zberná položka"), GroupFieldAttribute("Zberné doklady"), NekopirovatAttribute>
    Public Property ZbernaPolozka() As tPolFS
        Get
            Return _ZbernaPolozka
        End Get
        Set(value As tPolFS)
            SetPropertyValue(NameOf(ZbernaPolozka), _ZbernaPolozka, value)
        End Set
    End Property
    Private _ZbernaPolozka As tPolFS

    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "typZJO", "Typ zálohovaných jednorázových obalov")>
    Public Property typZJO() As eTypZJO
        Get
            Return _typZJO
        End Get
        Set(value As eTypZJO)
            SetPropertyValue(NameOf(typZJO), _typZJO, value)
        End Set
    End Property
    Private _typZJO As eTypZJO

    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "TypZbernejPolozky", "Typ zbernej položky"), GroupFieldAttribute("Zberné doklady"), NekopirovatAttribute>
    Public Property TypZbernejPolozky() As eTypZbernaPolozka
        Get
            Return _typZbernejPolozky
        End Get
        Set(value As eTypZbernaPolozka)
            SetPropertyValue(NameOf(TypZbernejPolozky), _typZbernejPolozky, value)
        End Set
    End Property
    Private _typZbernejPolozky As eTypZbernaPolozka

    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "ColnySadzobnikPolozky", "Colný sadzobník položky")>
    Public Property ColnySadzobnikPolozky() As tColnySadzobnik
        Get
            Return _colnySadzobnikPolozky
        End Get
        Set(value As tColnySadzobnik)
            SetPropertyValue(NameOf(ColnySadzobnikPolozky), _colnySadzobnikPolozky, value)
        End Set
    End Property
    Private _colnySadzobnikPolozky As tColnySadzobnik

    <NonPersistentAttribute>
    Friend ObalPolozkaZKopie As tPolFS

    ''' <summary>
    ''' XPO calls AfterConstruction for newly created objects and not for loaded ones, so the
    ''' tPolFifo is attached only to new items. Nothing happens when AplikacnaLogikaVypnuta is set.
    ''' Otherwise GlobalOasis.MetodaOcenovania decides, and the tPolFifo is created in the same
    ''' session.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        If Me.AplikacnaLogikaVypnuta Then Exit Sub
        If CType(Me.Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.MetodaOcenovania = eMetodaOcenovania.FIFO Then
            Me.Fifo = New tPolFifo(CType(MyBase.Session, UnitOfWorkEcoSun))
        End If
    End Sub
    <NonPersistentAttribute>
    Public ZmenaPredajnychCienNaKarte As Boolean = False
    ''' <summary>
    ''' Runs for each property change in a fixed order: pallet SSCC marking, purchase-selection
    ''' adjustment, recalculation marks, an early exit when application logic is off, and then the
    ''' fuel quantity, price, catalog, card and Intrastat reactions. The first three blocks are
    ''' skipped while loading or saving, so stored values do not trigger side effects. Every path
    ''' ends by calling the base OnChanged.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' Only Vydaj_mj, SkladKarta and DokladFS changes count here, and only for a tDokladVE with
        ' a nonzero PaletyRevizia and at least one PaletySSCC entry. Other document types fail the
        ' TryCast and are skipped.
        If Not IsLoading AndAlso Not IsSaving AndAlso Not Me.AplikacnaLogikaVypnuta AndAlso {"Vydaj_mj", "SkladKarta", "DokladFS"}.Contains(propertyName) Then
            'Ak je doklad VE s revíziou paliet, označí zmenu paletových SSCC
            Dim xdl As tDokladVE = TryCast(Me.DokladFS, tDokladVE)
            If xdl IsNot Nothing AndAlso xdl.PaletyRevizia <> 0 AndAlso xdl.PaletySSCC.Count > 0 Then PaletySsccSluzba.OznacZmenu(xdl)

            'Pri zmene DokladFS (presun do iného VE-čka) označí zmenu aj na pôvodnom doklade
            If propertyName = "DokladFS" Then
                Dim xdlPred As tDokladVE = TryCast(oldValue, tDokladVE)
                If xdlPred IsNot Nothing AndAlso xdlPred.PaletyRevizia <> 0 AndAlso xdlPred.PaletySSCC.Count > 0 Then PaletySsccSluzba.OznacZmenu(xdlPred)
            End If
        End If

        ' This block is not gated by AplikacnaLogikaVypnuta, so the selection follows quantity
        ' edits even when the rest of the application logic is disabled, but only while
        ' VyberNakupov has been assigned.
        If Not IsLoading AndAlso Not IsSaving AndAlso {"Prijem_mj", "Vydaj_mj"}.Contains(propertyName) AndAlso Me.VyberNakupov IsNot Nothing Then
            NakupySluzba.PrisposobVyberNakupov(Me)
        End If

        'Premenne ktore su zmenou vydanej polozky zmenene a mozu ovplyvnit kusovky/recepty
        If Not IsLoading AndAlso Not IsSaving AndAlso Not Me.AplikacnaLogikaVypnuta Then
            ' The listed members are the ones whose change can shift purchase-based calculations.
            ' SetModified runs only while NakupySluzba.Zapnute reports the feature on for this
            ' unit of work.
            If {"SkladKarta", "Prijem", "Vydaj", "Prijem_mj", "Vydaj_mj", "Cena_mj", "ON1", "ON2", "DokladFS", "VyberNakupov"}.Contains(propertyName) AndAlso NakupySluzba.Zapnute(Me.Uow) Then
                'ak je zmena vo vydanej polozke - oznaci obdobie na prepocet marz
                Me.DokladFS?.SetModified()

                'pri zmene dokladu oznaci pôvodné obdobie na prepočet marz
                If propertyName = "DokladFS" Then TryCast(oldValue, tDokladFS)?.SetModified()
            End If
        End If


        ' With application logic off, everything below is skipped, but the base still receives the
        ' notification.
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        Dim ospravnene = Uow.AplikaciaData.SpolocneAppData
        ' Under the SpolocneAppData flag tested here, a change to any of the five named fuel
        ' members recomputes Vydaj through DajMnozstvoNafty and writes it with SetMemberValue. A
        ' computed 0 leaves Vydaj unchanged, so an empty MnozstvoNafty does not wipe a quantity
        ' already entered.
        If ospravnene.Benzol And Not IsLoading And Not IsSaving Then
            If propertyName = "MnozstvoNafty" Or propertyName = "HustotaNafty" Or propertyName = "TeplotaNafty" Or
                propertyName = "RefTeplotaNafty" Or propertyName = "SucinitelRoztaznosti" Then
                Dim xVydaj As Decimal = DajMnozstvoNafty()
                If xVydaj <> 0 Then SetMemberValue("Vydaj", xVydaj)
            End If
        End If

        ' A CenaBezDph change first refreshes the NakupnaCenaZCennika prices, then may set
        ' CenaKomponentu, then pushes the price to collecting documents, and finally calls
        ' EndEdit.
        If propertyName = "CenaBezDph" Then
            Me.NastavNakupnaCenaZCennika()

            ' Applies only when the flag tested here is set, DokladFenrevelShop is a VE document
            ' and a card is present. CenaKomponentu then takes the card's CenaNakupBezDph when
            ' SkladKarta.Sklad.Neviazany is true, and the catalog's otherwise.
            If (ospravnene.Welbenex AndAlso (Me.DokladFenrevelShop IsNot Nothing AndAlso CType(Me.DokladFenrevelShop, tDokladFenrevelShop).Tpoh = eTpoh.VE)) AndAlso Me.SkladKarta IsNot Nothing Then
                Me.CenaKomponentu = If(Me.SkladKarta.Sklad.Neviazany,
                                           Me.SkladKarta.CenaNakupBezDph,
                                           Me.SkladKarta.Katalog.CenaNakupBezDph
                                           )
            End If

            Me.AktualizujCenyZFAnaZDL()
            Me.EndEdit()
        End If

        ' A Katalog change on a VE or PE document with a TypPohybu.Kod among the five listed fills
        ' IntrastatHmotnost and IntrastatKrajinaPovodu from the catalog. The weight uses Vydaj on
        ' VE and Prijem on PE; for example, Hmotnost 0.4 with Prijem 50 on a PE document gives 20.
        If propertyName = "Katalog" Then
            If Me.DokladFS IsNot Nothing AndAlso (Me.DokladFenrevelShop.Tpoh = eTpoh.VE Or Me.DokladFenrevelShop.Tpoh = eTpoh.PE) Then
                If CType(Me, tPol).Katalog IsNot Nothing Then
                    If Me.DokladFS.Typ IsNot Nothing Then
                        ' The same five codes gate the Katalog, IntrastatKrajinaPovodu, Prijem and
                        ' Vydaj branches, so a code added to one list has to be added to the
                        ' others to keep them consistent.
                        If Me.DokladFS.Typ.TypPohybu.Kod = 215 Or Me.DokladFS.Typ.TypPohybu.Kod = 216 Or Me.DokladFS.Typ.TypPohybu.Kod = 115 Or Me.DokladFS.Typ.TypPohybu.Kod = 116 Or Me.DokladFS.Typ.TypPohybu.Kod = 219 Then
                            Me.IntrastatHmotnost = CType(Me, tPol).Katalog.Hmotnost * If(Me.DokladFenrevelShop.Tpoh = eTpoh.VE, Me.Vydaj, Me.Prijem)
                            Me.IntrastatKrajinaPovodu = CType(Me, tPol).Katalog.KrajinaPovodu
                            ' With the flag tested here and a VE document, the origin country is
                            ' replaced by the Stat of the main supplier's FakturacnaAdresa when
                            ' the whole chain exists. That state is also written back to the
                            ' catalog's KrajinaPovodu, which changes the shared catalog record as
                            ' well as this item.
                            If AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then
                                If Me.DokladFenrevelShop.Tpoh = eTpoh.VE Then
                                    If CType(Me, tPol).Katalog.HlavnyDodavatel IsNot Nothing Then
                                        If CType(Me, tPol).Katalog.HlavnyDodavatel.Organizacia IsNot Nothing Then
                                            If CType(Me, tPol).Katalog.HlavnyDodavatel.Organizacia.FakturacnaAdresa IsNot Nothing Then
                                                Me.IntrastatKrajinaPovodu = CType(Me, tPol).Katalog.HlavnyDodavatel.Organizacia.FakturacnaAdresa.Stat
                                                CType(Me, tPol).Katalog.KrajinaPovodu = Me.IntrastatKrajinaPovodu
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' A newly set card runs NastavPohybPD. On a tDokladVI the card is also flagged SomVI and
        ' EndEdit is called. OnLoaded sets the same flag for items read from storage, so both
        ' edited and loaded items carry it.
        If propertyName = "SkladKarta" Then
            If Me.SkladKarta IsNot Nothing Then
                Me.NastavPohybPD()

                If TypeOf (Me.DokladFS) Is tDokladVI Then
                    Me.SkladKarta.SomVI = True
                    Me.EndEdit()
                End If
            End If

        End If

        If propertyName = "IntrastatHmotnost" Then
        End If


        If propertyName = "IntrastatKrajinaPovodu" Then
            If Me.DokladFS IsNot Nothing AndAlso (Me.DokladFenrevelShop.Tpoh = eTpoh.VE Or Me.DokladFenrevelShop.Tpoh = eTpoh.PE) Then
                If Me.DokladFS.Typ IsNot Nothing Then
                    If Me.DokladFS.Typ.TypPohybu.Kod = 215 Or Me.DokladFS.Typ.TypPohybu.Kod = 216 Or Me.DokladFS.Typ.TypPohybu.Kod = 115 Or Me.DokladFS.Typ.TypPohybu.Kod = 116 Or Me.DokladFS.Typ.TypPohybu.Kod = 219 Then
                        If Me.IntrastatKrajinaPovodu IsNot Nothing Then
                        End If
                    End If
                End If
            End If
        End If

        ' The Prijem and Vydaj branches recompute IntrastatHmotnost from SkladKarta.Katalog, not
        ' from the item's Katalog used above. Each branch multiplies by the quantity that changed,
        ' without checking whether the document is VE or PE.
        If propertyName = "Prijem" Then
            If Me.DokladFS IsNot Nothing AndAlso (Me.DokladFenrevelShop.Tpoh = eTpoh.VE Or Me.DokladFenrevelShop.Tpoh = eTpoh.PE) Then
                If Me.DokladFS.Typ IsNot Nothing Then
                    If Me.DokladFS.Typ.TypPohybu.Kod = 215 Or Me.DokladFS.Typ.TypPohybu.Kod = 216 Or Me.DokladFS.Typ.TypPohybu.Kod = 115 Or Me.DokladFS.Typ.TypPohybu.Kod = 116 Or Me.DokladFS.Typ.TypPohybu.Kod = 219 Then
                        If Me.SkladKarta IsNot Nothing Then
                            If Me.SkladKarta.Katalog IsNot Nothing Then
                                Me.IntrastatHmotnost = Me.SkladKarta.Katalog.Hmotnost * Me.Prijem
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If propertyName = "Vydaj" Then
            If Me.DokladFS IsNot Nothing AndAlso (Me.DokladFenrevelShop.Tpoh = eTpoh.VE Or Me.DokladFenrevelShop.Tpoh = eTpoh.PE) Then
                If Me.DokladFS.Typ IsNot Nothing Then
                    If Me.DokladFS.Typ.TypPohybu.Kod = 215 Or Me.DokladFS.Typ.TypPohybu.Kod = 216 Or Me.DokladFS.Typ.TypPohybu.Kod = 115 Or Me.DokladFS.Typ.TypPohybu.Kod = 116 Or Me.DokladFS.Typ.TypPohybu.Kod = 219 Then
                        If Me.SkladKarta IsNot Nothing Then
                            If Me.SkladKarta.Katalog IsNot Nothing Then
                                Me.IntrastatHmotnost = Me.SkladKarta.Katalog.Hmotnost * Me.Vydaj
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Called after this class's adjustments, so the base sees values already set above, such
        ' as Vydaj from the fuel formula or the Intrastat fields.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Acts only for a tDokladPEVE whose TypZbernehoDokladu is ZbernaFA, only when
    ''' GlobalOasis.AktualizovatCenyZFAnaZDL is on, and only when this item has a ZbernaPolozka
    ''' whose CenaBezDph differs from its own. For a KumulovanaZberFa document with a card, the new
    ''' price goes to each matching item of the linked collecting documents. Otherwise only
    ''' ZbernaPolozka is updated. Each updated item's document is recalculated with Prepocet.
    ''' </summary>
    Private Sub AktualizujCenyZFAnaZDL()
        If DokladFenrevel IsNot Nothing AndAlso TypeOf (DokladFenrevel) Is tDokladPEVE AndAlso CType(DokladFenrevel, tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
            If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.AktualizovatCenyZFAnaZDL Then
                ' This is 0 when there is no collecting item, but the condition below then fails
                ' on the ZbernaPolozka check, so the value is not used.
                Dim xCenaBezDphZbernej As Decimal = If(ZbernaPolozka IsNot Nothing, ZbernaPolozka.CenaBezDph, 0D)

                Dim ZberneDoklady As New Generic.List(Of tPolFS)
                If ZbernaPolozka IsNot Nothing AndAlso CenaBezDph <> xCenaBezDphZbernej Then
                    If (CType(DokladFenrevel, tDokladPEVE).KumulovanaZberFa AndAlso SkladKarta IsNot Nothing) Then
                        If TypeOf (DokladFenrevel) Is tDokladVE Then
                            For Each xZberDl As tDokladVE In CType(DokladFenrevel, tDokladVE).ZberneDl
                                ' A matching item shares this card's Oid, still carries the
                                ' collecting item's old price exactly, and references the very
                                ' same DphPlnenie, DphSadzba and MJPV objects, because Is compares
                                ' references. Example: this line changed from 10 to 12 while
                                ' ZbernaPolozka was at 10, so collecting-document lines at 10 with
                                ' the same card and rates are selected, and a line already at 11
                                ' is left alone.
                                ZberneDoklady.AddRange((From x As tPolFS In xZberDl.Polozky
                                                        Where x.SkladKarta IsNot Nothing AndAlso x.SkladKarta.Oid = Me.SkladKarta.Oid AndAlso x.CenaBezDph = xCenaBezDphZbernej AndAlso
                                                            x.DphPlnenie Is Me.DphPlnenie AndAlso
                                                            x.DphSadzba Is Me.DphSadzba AndAlso
                                                            x.MJPV Is Me.MJPV).ToList)

                            Next

                        ElseIf TypeOf (DokladFenrevel) Is tDokladPE Then
                            ' The same selection is made for PE documents. A document that is
                            ' neither tDokladVE nor tDokladPE contributes no items, so only the
                            ' unlinking loop below has an effect.
                            For Each xZberDl As tDokladPE In CType(DokladFenrevel, tDokladPE).ZberneDl
                                ZberneDoklady.AddRange((From x As tPolFS In xZberDl.Polozky
                                                        Where x.SkladKarta IsNot Nothing AndAlso x.SkladKarta.Oid = Me.SkladKarta.Oid AndAlso x.CenaBezDph = xCenaBezDphZbernej AndAlso
                                                            x.DphPlnenie Is Me.DphPlnenie AndAlso
                                                            x.DphSadzba Is Me.DphSadzba AndAlso
                                                            x.MJPV Is Me.MJPV).ToList)
                            Next

                        End If


                        ' Deleted items still listed in PolozkyBase are unlinked in both
                        ' directions before prices are pushed. First the counterpart, fetched by
                        ' key from Uow, loses its ZbernaPolozka; then the deleted item loses
                        ' ZbernaPolozka and ZbernyDL. The counterpart must be cleared first
                        ' because its Oid is read through xZDPol.ZbernaPolozka.
                        For Each xZDPol As tPolFS In DokladFenrevel.PolozkyBase.Cast(Of tPolFS).Where(Function(x) x.IsDeleted)
                            If xZDPol.ZbernaPolozka?.Oid IsNot Nothing Then
                                Me.Uow.GetObjectByKey(Of tPolFS)(xZDPol.ZbernaPolozka.Oid).ZbernaPolozka = Nothing
                                xZDPol.ZbernaPolozka = Nothing
                                xZDPol.ZbernyDL = Nothing
                            End If
                        Next

                        ' Each matched item gets the new price and its document is recalculated. A
                        ' document holding several matched items is recalculated once per item.
                        For Each xZDPol As tPolFS In ZberneDoklady
                            xZDPol.CenaBezDph = CenaBezDph
                            xZDPol.DokladFenrevel.Prepocet()

                        Next

                    Else
                        ' Without accumulation, or without a card, only the directly linked
                        ' collecting item is updated, and only its own document is recalculated.
                        ZbernaPolozka.CenaBezDph = CenaBezDph
                        ZbernaPolozka.DokladFenrevel.Prepocet()
                    End If
                End If



            End If
        End If
    End Sub
    ''' <summary>
    ''' Pallet breakdown rows of the PolFS-PaletySSCC association; not copied with the item.
    ''' </summary>
    <Association("PolFS-PaletySSCC")>
    <NekopirovatAttribute>
    Public ReadOnly Property PaletoveRozpisy() As XPCollectionSun(Of tDlPaletaPol)
        Get
            Return Me.GetCollection(Of tDlPaletaPol)("PaletoveRozpisy")
        End Get
    End Property

    ''' <summary>
    ''' SetObalPolozkaBase and ObalPolozkaBase expose this reference through the tPol base type. It
    ''' is not copied with the item.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "ObalPolozka", "Obal.položka"), NekopirovatAttribute, GroupFieldAttribute("Merné jednotky a obaly"), ClearReferenceAttribute()>
    Public Property ObalPolozka() As tPolFS
        Get
            Return _ObalPolozka
        End Get
        Set(value As tPolFS)
            SetPropertyValue(NameOf(ObalPolozka), _ObalPolozka, value)
        End Set
    End Property
    Private _ObalPolozka As tPolFS

    ''' <summary>
    ''' CType requires a tPolFS or Nothing; any other tPol raises InvalidCastException.
    ''' </summary>
    Public Overrides Sub SetObalPolozkaBase(lObalPolozkaBase As tPol)
        Me.ObalPolozka = CType(lObalPolozkaBase, tPolFS)
    End Sub
    Public Overrides ReadOnly Property ObalPolozkaBase() As tPol
        Get
            Return Me.ObalPolozka
        End Get
    End Property
    Public Overrides Sub SetDokladFenrevel(lDokladFenrevel As tDoklad)
        ' DokladFenrevel and DokladFenrevelShop are both backed by DokladFS, so setting either one sets
        ' the same reference.
        Me.SetDokladValue(NameOf(DokladFenrevel), Me.DokladFS, CType(lDokladFenrevel, tDokladFS))
    End Sub
    Public Overrides ReadOnly Property DokladFenrevel As tDoklad
        Get
            Return Me.DokladFS
        End Get
    End Property
    ''' <summary>
    ''' Like SetDokladFenrevel, this writes DokladFS, so the argument must be a tDokladFS or
    ''' Nothing.
    ''' </summary>
    Public Overrides Sub SetDokladFenrevelShop(lDokladFenrevelShop As tDokladFenrevelShop)
        Me.SetDokladValue(NameOf(DokladFenrevelShop), Me.DokladFS, CType(lDokladFenrevelShop, tDokladFS))
    End Sub
    Public Overrides ReadOnly Property DokladFenrevelShop As tDokladFenrevelShop
        Get
            Return Me.DokladFS
        End Get
    End Property


    ''' <summary>
    ''' Per-unit value multiplied by quantity in SpoluUctovna.
    ''' </summary>
    <GroupFieldAttribute("Účtovanie"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "CenaUctovna", "Cena účtovná")>
    Public Property CenaUctovna() As Decimal
        Get
            Return _CenaUctovna
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaUctovna), _CenaUctovna, value)
        End Set
    End Property
    Private _CenaUctovna As Decimal

    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "CenaBezDphNakupNP ", "Nákupná cena neskl.položky")>
    Public Property CenaBezDphNakupNP() As Decimal
        Get
            Return _CenaBezDphNakupNP
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaBezDphNakupNP), _CenaBezDphNakupNP, value)
        End Set
    End Property
    Private _CenaBezDphNakupNP As Decimal

    ''' <summary>
    ''' MarzaFA minus CenaBezDphNakupNP times Vydaj_mj. Example: MarzaFA 50, CenaBezDphNakupNP 8 and
    ''' Vydaj_mj 3 give 50 - 24 = 26.
    ''' </summary>
    <PersistentAliasAttribute("MarzaFA-CenaBezDphNakupNP*Vydaj_mj"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "MarzaFaNNP", "Marža FA NP")>
    Public ReadOnly Property MarzaFaNNP() As Decimal
        Get
            Return DirectCast(EvaluateAlias("MarzaFaNNP"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Multiplies Prijem_mj plus Vydaj_mj by CenaUctovna. Example: Prijem_mj 0, Vydaj_mj 5 and
    ''' CenaUctovna 4 give 20.
    ''' </summary>
    <PersistentAliasAttribute("(Prijem_mj+Vydaj_mj)*CenaUctovna"), GroupFieldAttribute("Účtovanie"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "SpoluUctovna", "Spolu účtovná")>
    Public ReadOnly Property SpoluUctovna() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SpoluUctovna"), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' 0 when there is no card; otherwise the value of the custom criteria function 'PriemCena'
    ''' called with DokladFS.ObdobieMesiac, the catalog and its CenaPriem00. SpoluPriemCena,
    ''' PrirazkaPercento and several derived values depend on it.
    ''' </summary>
    <PersistentAliasAttribute("iif(isnull(SkladKarta),0m,Custom('PriemCena',DokladFS.ObdobieMesiac,SkladKarta.Katalog,SkladKarta.Katalog.CenaPriem00))"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "PriemernaCena", "Priem.cena"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu")>
    Public ReadOnly Property PriemernaCena() As Decimal
        Get
            Return DirectCast(EvaluateAlias("PriemernaCena"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Quantity (Prijem_mj plus Vydaj_mj) times PriemernaCena, or 0 without a card. Example: 3
    ''' units at 30 give 90.
    ''' </summary>
    <PersistentAliasAttribute("iif(isnull(SkladKarta),0m,(Prijem_mj+Vydaj_mj)*PriemernaCena)"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "SpoluPriemCena", "Spolu priem.cena"), OpravnenieStlpcaAttribute("VidietMarzu")>
    Public ReadOnly Property SpoluPriemCena() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SpoluPriemCena"), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' SpoluBezDPH minus SpoluPriemCena, but only when DokladFS.Tpoh is 200; otherwise 0. Example:
    ''' SpoluBezDPH 120 with SpoluPriemCena 90 gives 30.
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "MarzaFA", "Marža FA"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu"), PersistentAliasAttribute("iif(DokladFS.Tpoh<>200,0m,SpoluBezDPH-SpoluPriemCena)")>
    Public ReadOnly Property MarzaFA() As Decimal
        Get
            Return DirectCast(EvaluateAlias("MarzaFA"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' MarzaFA as a percentage of SpoluBezDPH minus MarzaFA, which equals SpoluPriemCena when Tpoh
    ''' is 200. Example: 30 / 90 * 100 = 33.33. A zero denominator returns 0 instead of dividing.
    ''' </summary>
    <PersistentAliasAttribute("iif((SpoluBezDPH - MarzaFA)/100 <> 0, MarzaFA / (SpoluBezDPH - MarzaFA)*100, 0)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Marza", "Percento Marže FA"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu")>
    Public ReadOnly Property PercentoMarzFAe() As Decimal
        Get
            Return CType(EvaluateAlias("PercentoMarzFAe"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Compares SpoluBezDPH with quantity times a purchase price:
    ''' SkladKarta.CenaNakupBezDphNeviazana when Sklad.Neviazany is true, otherwise
    ''' Katalog.CenaNakupBezDph. The result is 0 without a card and whenever Tpoh is not 200.
    ''' Example: SpoluBezDPH 120, quantity 3 and price 35 give 15.
    ''' </summary>
    <PersistentAliasAttribute("iif(DokladFS.Tpoh<>200,0m,SpoluBezDPH-((Prijem_mj+Vydaj_mj)*iif(SkladKarta is null, 0m ,iif(SkladKarta.Sklad.Neviazany, SkladKarta.CenaNakupBezDphNeviazana, SkladKarta.Katalog.CenaNakupBezDph))))"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "MarzaFAzNC", "Marža FA voči poslednej nákupnej cene"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu")>
    Public ReadOnly Property MarzaFAzNC() As Decimal
        Get
            Return DirectCast(EvaluateAlias("MarzaFAzNC"), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Same as MarzaFAzNC, but using the CenaNakupBezDphOnNeviazana and CenaNakupBezDphOn prices.
    ''' </summary>
    <PersistentAliasAttribute("iif(DokladFS.Tpoh<>200,0m,SpoluBezDPH-((Prijem_mj+Vydaj_mj)*iif(SkladKarta is null, 0m ,iif(SkladKarta.Sklad.Neviazany, SkladKarta.CenaNakupBezDphOnNeviazana, SkladKarta.Katalog.CenaNakupBezDphOn))))"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "MarzaFAzNcON", "Marža FA voči poslednej nákupnej cene s ON"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu")>
    Public ReadOnly Property MarzaFAzNcON() As Decimal
        Get
            Return DirectCast(EvaluateAlias("MarzaFAzNcON"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Case by case: Tpoh other than 200 gives 0; a document that is both DL and FA gives
    ''' SpoluBezDPH - SpoluPriemCena; DL only gives -SpoluPriemCena, or -SpoluBezDPH when there is
    ''' no card or Charakter is 30 with SpoluPriemCena 0; FA only gives SpoluBezDPH. Example: a
    ''' separate FA for 120 gives 120 and its DL costing 90 gives -90, which sum to the same 30 that
    ''' a combined document yields.
    ''' </summary>
    <PersistentAliasAttribute("iif(DokladFS.Tpoh<>200,0m,iif(DokladFS.DL and DokladFS.FA, SpoluBezDPH-SpoluPriemCena, iif(DokladFS.DL,iif(isnull(SkladKarta),-SpoluBezDPH,iif(SkladKarta.Katalog.Charakter=30 and SpoluPriemCena=0m,-SpoluBezDPH, -SpoluPriemCena)), SpoluBezDPH)))"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Marza", "Marža"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu")>
    Public ReadOnly Property Marza() As Decimal
        Get
            Return DirectCast(EvaluateAlias("Marza"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Same percentage rule as PercentoMarzFAe, applied to Marza; 0 when SpoluBezDPH - Marza is 0.
    ''' </summary>
    <PersistentAliasAttribute("iif((SpoluBezDPH - Marza)/100 <> 0, Marza / (SpoluBezDPH - Marza)*100, 0)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Marza", "Percento Marže"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu")>
    Public ReadOnly Property PercentoMarze() As Decimal
        Get
            Return CType(EvaluateAlias("PercentoMarze"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Like Marza, but 0 without a card or when Katalog.Charakter is 30, and a DL-only line with a
    ''' card always gives -SpoluPriemCena.
    ''' </summary>
    <PersistentAliasAttribute("iif(DokladFS.Tpoh<>200,0m,iif(isnull(SkladKarta),0m,iif(SkladKarta.Katalog.Charakter=30,0m,iif(DokladFS.DL and DokladFS.FA, SpoluBezDPH-SpoluPriemCena, iif(DokladFS.DL, -SpoluPriemCena, SpoluBezDPH)))))"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "MarzaTovar", "Marža tovar"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu")>
    Public ReadOnly Property MarzaTovar() As Decimal
        Get
            Return DirectCast(EvaluateAlias("MarzaTovar"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Gives SpoluBezDPH - SpoluPriemCena for Tpoh 200 with a card whose Charakter is not 30, else
    ''' 0. Unlike MarzaTovar it does not look at the DL and FA flags.
    ''' </summary>
    <PersistentAliasAttribute("iif(DokladFS.Tpoh<>200,0m,iif(isnull(SkladKarta),0m,iif(SkladKarta.Katalog.Charakter=30,0m, SpoluBezDPH-SpoluPriemCena)))"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "MarzaTovarFA", "Marža tovar FA"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpcaAttribute("VidietMarzu")>
    Public ReadOnly Property MarzaTovarFA() As Decimal
        Get
            Return DirectCast(EvaluateAlias("MarzaTovarFA"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Every inner branch yields SpoluBezDPH, so the result is SpoluBezDPH when Tpoh is 200, a card
    ''' exists and Charakter is not 30, and 0 otherwise.
    ''' </summary>
    <PersistentAliasAttribute("iif(DokladFS.Tpoh<>200,0m,iif(isnull(SkladKarta),0m,iif(SkladKarta.Katalog.Charakter=30,0m,iif(DokladFS.DL and DokladFS.FA, SpoluBezDPH, iif(DokladFS.DL, SpoluBezDPH, SpoluBezDPH)))))"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "TrzbaTovar", "Tržba tovar"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny")>
    Public ReadOnly Property TrzbaTovar() As Decimal
        Get
            Return DirectCast(EvaluateAlias("TrzbaTovar"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' These four split totals by document flag. TrzbaBezDPH and Trzba take SpoluBezDPH and
    ''' SpoluDPH from FA documents; SumaDLBezDPH and SumaDL take them from DL documents. A document
    ''' with both flags counts in both pairs, and one with neither counts in none.
    ''' </summary>
    <PersistentAliasAttribute("iif(DokladFS.FA, SpoluBezDPH, 0m)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "TrzbaBezDPH", "Tržba bez DPH"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny")>
    Public ReadOnly Property TrzbaBezDPH() As Decimal
        Get
            Return DirectCast(EvaluateAlias("TrzbaBezDPH"), Decimal)
        End Get
    End Property

    <PersistentAliasAttribute("iif(DokladFS.FA, SpoluDPH, 0m)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Trzba", "Tržba"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny")>
    Public ReadOnly Property Trzba() As Decimal
        Get
            Return DirectCast(EvaluateAlias("Trzba"), Decimal)
        End Get
    End Property

    <PersistentAliasAttribute("iif(DokladFS.DL, SpoluBezDPH, 0m)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "SumaDLBezDPH", "Suma z DL bez DPH"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny")>
    Public ReadOnly Property SumaDLBezDPH() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SumaDLBezDPH"), Decimal)
        End Get
    End Property

    <PersistentAliasAttribute("iif(DokladFS.DL, SpoluDPH, 0m)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Trzba", "Suma z DL"), GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny")>
    Public ReadOnly Property SumaDL() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SumaDL"), Decimal)
        End Get
    End Property
    ''' <summary>
    ''' Compares the net Prijem_mj - Vydaj_mj summed over SkladovePozicie with the item's own net.
    ''' Example: an item with Vydaj_mj 10 against positions issuing 6 and 4 gives 'OK', while 6 and
    ''' 3 give 'Chybný stav'. A warehouse without ViacnasobneSkladovePozicie gives 'Neevidujú sa'.
    ''' </summary>
    <PersistentAliasAttribute("iif(SkladKarta.Sklad.ViacnasobneSkladovePozicie, iif([SkladovePozicie].Sum(Prijem_mj-Vydaj_mj) = (Prijem_mj-Vydaj_mj), 'OK', 'Chybný stav'), 'Neevidujú sa')"), ComponentModel.DXDisplayNameAttribute(GetType(tKarta), "EcoSunDataRes", "KontrolaSarzi", "Kontrola skl.pozícií")>
    Public ReadOnly Property KontrolaSkladovychPozicii() As String
        Get
            Return CStr(EvaluateAlias("KontrolaSkladovychPozicii"))
        End Get
    End Property

    ''' <summary>
    ''' Same check over Sarze, done only when Katalog.MaSarze is true; otherwise 'Bez šarží'.
    ''' </summary>
    <PersistentAliasAttribute("iif(Katalog.MaSarze, iif([Sarze].Sum(Prijem_mj-Vydaj_mj) = (Prijem_mj-Vydaj_mj), 'OK', 'Chybný stav'), 'Bez šarží')"), ComponentModel.DXDisplayNameAttribute(GetType(tKarta), "EcoSunDataRes", "KontrolaSarzi", "Kontrola šarží")>
    Public ReadOnly Property KontrolaSarzi() As String
        Get
            Return CStr(EvaluateAlias("KontrolaSarzi"))
        End Get
    End Property
    ''' <summary>
    ''' Cleanup runs in this order: the item is removed from purchase selections, its serial numbers
    ''' are deleted, and under two SpolocneAppDataEcoSun flags the production results and order-item
    ''' marks are updated. Then the base runs, and afterwards the document is marked for
    ''' recalculation.
    ''' </summary>
    Protected Overrides Sub OnDeleting()

        '' Odstraní spojené položky z výberov Nakupov
        NakupySluzba.ZrusPolozku(Me)
        If Me.Oid <> Nothing Then
            Me.Uow.Delete(Me.VyrobneCisla)
        End If

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.VeldeTro Then
            Dim xBjDcs As New XPQuery(Of tBjVysledokVyroby)(Me.Uow)
            ' Records are first found by a substring match on OidDokladov. Then the semicolon list
            ' is split and each piece is parsed as a Guid, so each piece must be a valid Guid.
            ' Example: a list of three Oids that includes this one is rewritten as the other two
            ' joined by ';'.
            For Each pBjVysledokVyroby As tBjVysledokVyroby In From z As tBjVysledokVyroby In xBjDcs Where z.OidDokladov.Contains(Me.Oid.ToString())
                Dim oidLst As List(Of Guid) = pBjVysledokVyroby.OidDokladov.Split(";"c).Select(Function(z) Guid.Parse(z)).ToList()
                oidLst.Remove(Me.Oid)
                pBjVysledokVyroby.OidDokladov = String.Join(";", oidLst.ConvertAll(Function(y) y.ToString()).ToArray())
                ' PrijemNaSklad is lowered by this item's Prijem_mj once for each record that
                ' listed it.
                pBjVysledokVyroby.PrijemNaSklad -= Me.Prijem_mj
            Next
        End If

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Jaldebex Then
            ' DL is tested before FA, so a document with both flags clears only OznacD. The order
            ' item is looked up by PolozkaPFOid, and a mark is cleared only when it currently
            ' holds exactly 'D' or 'F'.
            If Me.DokladFS.DL Then
                Dim xPol = New XPQuery(Of tPolOPF)(Me.Uow).Where(Function(pol) pol.Oid = Me.PolozkaPFOid).FirstOrDefault()
                If xPol IsNot Nothing AndAlso (xPol.GetMemberValue("OznacD")?.ToString = "D") Then
                    xPol.SetMemberValue("OznacD", "")
                End If
            ElseIf Me.DokladFS.FA Then
                Dim xPol = New XPQuery(Of tPolOPF)(Me.Uow).Where(Function(pol) pol.Oid = Me.PolozkaPFOid).FirstOrDefault()
                If xPol IsNot Nothing AndAlso (xPol.GetMemberValue("OznacF")?.ToString = "F") Then
                    xPol.SetMemberValue("OznacF", "")
                End If
            End If
        End If

        MyBase.OnDeleting()

        ' Skipped when DokladFS is missing or itself deleted, or when NakupySluzba is off for this
        ' unit of work.
        If Not Me.AplikacnaLogikaVypnuta Then
            'ak je zmena vo vydanej polozke - oznaci obdobie na prepocet marz
            If Me.DokladFS IsNot Nothing Then If Not Me.DokladFS.IsDeleted Then If NakupySluzba.Zapnute(Me.Uow) Then Me.DokladFS.SetModified()
        End If
    End Sub

    ''' <summary>
    ''' Items loaded on a tDokladVI flag their card SomVI here, as OnChanged does when SkladKarta is
    ''' set.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        If Me.SkladKarta IsNot Nothing Then
            If TypeOf Me.DokladFS Is tDokladVI Then
                Me.SkladKarta.SomVI = True
            End If
        End If
    End Sub
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "VypocetON", "Výpočet ON"), GroupFieldAttribute(STR_ON)>
    Public Property VypocetON() As eVypocetON
        Get
            Return _vypocetON
        End Get
        Set(value As eVypocetON)
            SetPropertyValue(NameOf(VypocetON), _vypocetON, value)
        End Set
    End Property
    Private _vypocetON As eVypocetON

    ''' <summary>
    ''' Hodnota obstarávacích nákladov 1.obdobie pred zmenou
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "ON1Pred", "ON 1 pred")>
    Public ReadOnly Property ON1Pred() As Decimal
        Get
            Return CType(GetOldValue(NameOf(ON1), 0), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' Hodnota obstarávacích nákladov 2.obdobie pred zmenou
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "ON2Pred", "ON 2 pred")>
    Public ReadOnly Property ON2Pred() As Decimal
        Get
            Return CType(GetOldValue(NameOf(ON2), 0), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Hodnota obstarávacích nákladov v 2.období
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "ON2", "ON 2"), GroupFieldAttribute(tPolFS.STR_ON)>
    Public Property ON2() As Decimal
        Get
            Return _ON2
        End Get
        Set(value As Decimal)

            SetPropertyValue(NameOf(ON2), _ON2, value)
        End Set
    End Property
    Private _ON2 As Decimal

    ''' <summary>
    ''' Hodnota obstarávacích nákladov v 1.období
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "ON1", "ON 1"), GroupFieldAttribute(tPolFS.STR_ON)>
    Public Property ON1() As Decimal
        Get
            Return _ON1
        End Get
        Set(value As Decimal)
            ' ON1 and ON2 are both in OnChanged's list, so editing either marks DokladFS modified
            ' while NakupySluzba is on.
            SetPropertyValue(NameOf(ON1), _ON1, value)
        End Set
    End Property
    Private _ON1 As Decimal

    ''' <summary>
    ''' Searches the Komponenty of the card on DokladFS.VyrobnyPrikaz.Polozka for the entry whose
    ''' Komponent has this item's card Oid. Returns Nothing when the document, the production order
    ''' or its Polozka is missing, or when no entry matches.
    ''' </summary>
    <MemberDesignTimeVisibilityAttribute(True)>
    Private ReadOnly Property KomponentarPolozky As tKomponentar
        Get
            If DokladFS?.VyrobnyPrikaz?.Polozka Is Nothing Then
                Return Nothing
            End If

            Return (From x As tKomponentar In DokladFS.VyrobnyPrikaz.Polozka.SkladKarta.Komponenty
                    Where x.Komponent.Oid = SkladKarta.Oid).FirstOrDefault
        End Get
    End Property
    <Association("polFS-dokladFS"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "DokladFS", "Doklad FS"), GroupFieldAttribute("Doklad")>
    Public Property DokladFS() As tDokladFS
        Get
            Return _DokladFS
        End Get
        Set(value As tDokladFS)
            ' After the value is stored, the same document is copied into each typed field
            ' (_DokladVE, _DokladPE, _DokladVI, _DokladPI) whose type it matches. This is skipped
            ' while loading, where those fields are read from their own columns, and for Nothing,
            ' which leaves the typed fields as they were.
            SetPropertyValue(NameOf(DokladFS), _DokladFS, value)
            If Not IsLoading And value IsNot Nothing Then
                If TypeOf (value) Is tDokladVE Then
                    Me._DokladVE = CType(value, tDokladVE)
                End If

                If TypeOf (value) Is tDokladPE Then
                    Me._DokladPE = CType(value, tDokladPE)
                End If

                If TypeOf (value) Is tDokladVI Then
                    Me._DokladVI = CType(value, tDokladVI)
                End If

                If TypeOf (value) Is tDokladPI Then
                    Me._DokladPI = CType(value, tDokladPI)
                End If
            End If
        End Set
    End Property
    Private _DokladFS As tDokladFS

    ''' <summary>
    ''' Stored under the column names given in Persistent and assigned directly by the DokladFS
    ''' setter, not through SetPropertyValue, so assigning them raises no OnChanged of its own.
    ''' </summary>
    <Persistent("DokladVE")>
    Private _DokladVE As tDokladVE
    <Persistent("DokladPE")>
    Private _DokladPE As tDokladPE
    <Persistent("DokladPI")>
    Private _DokladPI As tDokladPI
    <Persistent("DokladVI")>
    Private _DokladVI As tDokladVI

    ''' <summary>
    ''' Read-only aliases over the private typed fields, so criteria and grids can reach the typed
    ''' document reference under these public names.
    ''' </summary>
    <PersistentAliasAttribute("_DokladVE"), GroupFieldAttribute("Doklad")>
    Public ReadOnly Property DokladVE() As tDokladVE
        Get
            Return DirectCast(EvaluateAlias("DokladVE"), tDokladVE)
        End Get
    End Property

    <PersistentAliasAttribute("_DokladPE"), GroupFieldAttribute("Doklad")>
    Public ReadOnly Property DokladPE() As tDokladPE
        Get
            Return DirectCast(EvaluateAlias("DokladPE"), tDokladPE)
        End Get
    End Property

    <PersistentAliasAttribute("_DokladPI"), GroupFieldAttribute("Doklad")>
    Public ReadOnly Property DokladPI() As tDokladPI
        Get
            Return DirectCast(EvaluateAlias("DokladPI"), tDokladPI)
        End Get
    End Property

    <PersistentAliasAttribute("_DokladVI"), GroupFieldAttribute("Doklad")>
    Public ReadOnly Property DokladVI() As tDokladVI
        Get
            Return DirectCast(EvaluateAlias("DokladVI"), tDokladVI)
        End Get
    End Property

    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "PolozkaOPF", "Položka objednávky"), IndexedAttribute, NekopirovatAttribute>
    Public Property PolozkaOPF() As Guid
        Get
            Return _polozkaOPF
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(PolozkaOPF), _polozkaOPF, value)
        End Set
    End Property
    Private _polozkaOPF As Guid

    <NekopirovatAttribute>
    Public Property DokladOPF() As tDokladOPF
        Get
            Return _DokladOPF
        End Get
        Set(value As tDokladOPF)
            SetPropertyValue(NameOf(DokladOPF), _DokladOPF, value)
        End Set
    End Property
    Private _DokladOPF As tDokladOPF

    ''' <summary>
    ''' Pokiaľ je DokladFS Obchodná ponuka, OID-čko objednavkovej polozkypre oznacenie ci na tuto polozku bola vytvorena objednavka, pozri metodu tDokladOP.FiltrNepotvrdenePolozky
    ''' </summary>
    <NekopirovatAttribute>
    Public Property OoppOid() As Guid
        Get
            Return _ooppOid
        End Get
        Set
            SetPropertyValue(NameOf(OoppOid), _ooppOid, Value)
        End Set
    End Property
    Private _ooppOid As Guid

    ''' <summary>
    ''' UcetFaPol, HsFaPol, UcetSklMD, UcetSklDL, HsSklMD and HsSklDL all appear in
    ''' ZakazanePoliaZauct.
    ''' </summary>
    <GroupFieldAttribute(STR_Uct)>
    Public Property UcetFaPol As tUcetAnalytika
        Get
            Return _ucetFaPol
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetFaPol), _ucetFaPol, value)
        End Set
    End Property
    Private _ucetFaPol As tUcetAnalytika

    <GroupFieldAttribute(STR_Uct)>
    Public Property HsFaPol As tHS
        Get
            Return _hsFaPol
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf(HsFaPol), _hsFaPol, value)
        End Set
    End Property
    Private _hsFaPol As tHS

    <GroupFieldAttribute(STR_Uct)>
    Public Property UcetSklMD As tUcetAnalytika
        Get
            Return _ucetSklMD
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetSklMD), _ucetSklMD, value)
        End Set
    End Property
    Private _ucetSklMD As tUcetAnalytika

    <GroupFieldAttribute(STR_Uct)>
    Public Property UcetSklDL As tUcetAnalytika
        Get
            Return _ucetSklDL
        End Get
        Set(value As tUcetAnalytika)
            SetPropertyValue(NameOf(UcetSklDL), _ucetSklDL, value)
        End Set
    End Property
    Private _ucetSklDL As tUcetAnalytika

    <GroupFieldAttribute(STR_Uct)>
    Public Property HsSklMD As tHS
        Get
            Return _hsSklMD
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf(HsSklMD), _hsSklMD, value)
        End Set
    End Property
    Private _hsSklMD As tHS

    <GroupFieldAttribute(STR_Uct)>
    Public Property HsSklDL As tHS
        Get
            Return _hsSklDL
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf(HsSklDL), _hsSklDL, value)
        End Set
    End Property
    Private _hsSklDL As tHS

    ''' <summary>
    ''' Druh účtovného dokladu (Faktúra, Dodací list, Účtovný doklad, ...), vychádza z tDokladTyp.DruhUctDokladu
    ''' </summary>
    ''' <value>Druh účtovného dokladu</value>
    ''' <returns>Druh účtovného dokladu</returns>
    <ComponentModel.DXDisplayNameAttribute(GetType(tDokladTyp), "EcoSunDataRes", "DruhUctDokladu", "Druh účt.dokladu"), GroupFieldAttribute(STR_Uct)>
    Public Property DruhUctDokladu() As tDruhUctDokladu
        Get
            Return _druhUctDokladu
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue(NameOf(DruhUctDokladu), _druhUctDokladu, value)
        End Set
    End Property
    Private _druhUctDokladu As tDruhUctDokladu

    ''' <summary>
    ''' Limited to 8 characters in storage; Predkontacia resolves the code to a tPredkontaciaOasis.
    ''' </summary>
    <GroupFieldAttribute(STR_Uct), DevExpress.Xpo.SizeAttribute(8)>
    Public Property PredkontaciaKod() As String
        Get
            Return _PredkontaciaKod
        End Get
        Set
            SetPropertyValue(NameOf(PredkontaciaKod), _PredkontaciaKod, Value)
        End Set
    End Property
    Private _PredkontaciaKod As String

    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "TypCenyKomponentu", "Typ ceny komponentu")>
    Public Property TypCenyKomponentu() As eCenaKomponentu
        Get
            Return _typCenyKomponentu
        End Get
        Set(value As eCenaKomponentu)
            SetPropertyValue(NameOf(TypCenyKomponentu), _typCenyKomponentu, value)
        End Set
    End Property
    Private _typCenyKomponentu As eCenaKomponentu

    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "CenaKomponentu", "Cena komponentu")>
    Public Property CenaKomponentu() As Decimal
        Get
            Return _cenaKomponentu
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaKomponentu), _cenaKomponentu, value)
        End Set
    End Property
    Private _cenaKomponentu As Decimal

    ''' <summary>
    ''' Quantity times CenaKomponentu; for example, Vydaj_mj 4 at 2.5 gives 10.
    ''' </summary>
    <PersistentAliasAttribute("(Prijem_mj+Vydaj_mj)*CenaKomponentu"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "SpoluCenaKomponentu", "Cena komponentov spolu")>
    Public ReadOnly Property SpoluCenaKomponentu() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SpoluCenaKomponentu"), Decimal)
        End Get
    End Property


    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "CenaKomponentu", "Množstvo komponentu")>
    Public Property MnozstvoKomponentu() As Decimal
        Get
            Return _mnozstvoKomponentu
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MnozstvoKomponentu), _mnozstvoKomponentu, value)
        End Set
    End Property
    Private _mnozstvoKomponentu As Decimal

    <ComponentModel.DXDisplayNameAttribute(GetType(tKomponentar), "EcoSunDataRes", "FixneMnozstvoKomponentu", "Fixné množstvo komponentu")>
    Public Property FixneMnozstvoKomponentu() As Boolean
        Get
            Return _fixneMnozstvoKomponentu
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(FixneMnozstvoKomponentu), _fixneMnozstvoKomponentu, value)
        End Set
    End Property
    Private _fixneMnozstvoKomponentu As Boolean
    Private WithEvents _Predkontacia As tPredkontaciaOasis
    Public ReadOnly Property Predkontacia As tPredkontaciaOasis
        Get
            ' An empty code gives Nothing. The cached object is reused while its Kod equals
            ' PredkontaciaKod and is fetched again by Kod when the code changes. FindObject
            ' without InTransaction looks only at stored data, so a code with no stored match is
            ' queried again on every read.
            If String.IsNullOrEmpty(PredkontaciaKod) Then Return Nothing
            If _Predkontacia Is Nothing OrElse _Predkontacia.Kod <> PredkontaciaKod Then
                _Predkontacia = Session.FindObject(Of tPredkontaciaOasis)(CriteriaOperator.Parse("Kod=?", PredkontaciaKod))
            End If
            Return _Predkontacia
        End Get
    End Property


    <NoForeignKeyAttribute(), ComponentModel.DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    Public Property Zodpovedný As tUzivatel
        Get
            Return _zodpovedny
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(Zodpovedný), _zodpovedny, value)
        End Set
    End Property
    Private _zodpovedny As tUzivatel

    <ShowInGridAttribute(InGrid.Stlpec)>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "PrirazkaPercento", "Prirážka %")>
    Public ReadOnly Property PrirazkaPercento As Decimal
        Get
            ' Percent markup of the price over PriemernaCena, or 0 when PriemernaCena is 0. For a
            ' virtual document in CZK, the average is converted with GlobalOasis.KurzCZ and
            ' compared with CmCenaBezDph: an average of 4 at rate 25 is 100, so a price of 120
            ' gives 20. Otherwise CenaBezDph is compared directly: 100 against 80 gives 25.
            Dim vysledok As Decimal = 0
            If Me.PriemernaCena <> 0 Then
                If (DokladFenrevel?.Typ?.VirtualnyDoklad = True) AndAlso (DokladFenrevel?.Mena?.KodMeny.ToUpper.Equals("CZK") = True) Then
                    Dim KurzCZ As Decimal = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KurzCZ
                    vysledok = (CmCenaBezDph - (Me.PriemernaCena * KurzCZ)) / (Me.PriemernaCena * KurzCZ) * 100
                Else
                    vysledok = (CenaBezDph - Me.PriemernaCena) / Me.PriemernaCena * 100
                End If
            End If
            Return vysledok
        End Get
    End Property

    <ShowInGridAttribute(InGrid.Stlpec)>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "PredajPodMinPrirazku", "Predaj pod minimálnu prirážku")>
    Public ReadOnly Property PredajPodMinPrirazku As Boolean
        Get
            ' True when PrirazkaPercento is below the card group's MinimalnaPrirazka, and False
            ' when the card, catalog or group is missing. With PriemernaCena 0 the markup is 0, so
            ' any positive minimum reports True.
            If SkladKarta IsNot Nothing AndAlso SkladKarta.Katalog IsNot Nothing AndAlso SkladKarta.Katalog.KartaSkupina IsNot Nothing Then
                Return (PrirazkaPercento < SkladKarta.Katalog.KartaSkupina.MinimalnaPrirazka)
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Nákupná cena z cenníka bez DPH
    ''' </summary>
    ''' <value>Nákupná cena dodávateľa bez DPH</value>
    <ComponentModel.DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "NakupnaCenaZCennikaBezDPH", "Nákupná cena z cenníka bez DPH")>
    Public Property NakupnaCenaZCennikaBezDPH() As Decimal
        Get
            ' Set together with CmNakupnaCenaZCennikaBezDPH by NastavNakupnaCenaZCennika, which
            ' leaves at most one of the pair nonzero.
            Return _nakupnaCenaZCennikaBezDPH
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NakupnaCenaZCennikaBezDPH), _nakupnaCenaZCennikaBezDPH, value)
        End Set
    End Property
    Private _nakupnaCenaZCennikaBezDPH As Decimal


    ''' <summary>
    ''' CM Nákupná cena z cenníka bez DPH
    ''' </summary>
    ''' <value>Nákupná cena dodávateľa bez DPH</value>
    <ComponentModel.DXDisplayNameAttribute(GetType(tDoklad), "EcoSunDataRes", "CmNakupnaCenaZCennikaBezDPH", "CM nákupná cena z cenníka bez DPH")>
    Public Property CmNakupnaCenaZCennikaBezDPH() As Decimal
        Get
            Return _cmNakupnaCenaZCennikaBezDPH
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CmNakupnaCenaZCennikaBezDPH), _cmNakupnaCenaZCennikaBezDPH, value)
        End Set
    End Property
    Private _cmNakupnaCenaZCennikaBezDPH As Decimal

    ''' <summary>
    ''' Only when DokladFS.Tpoh is 100 and the price-list price is nonzero, this is CenaBezDph minus
    ''' NakupnaCenaZCennikaBezDPH, for example 12 - 10 = 2; otherwise 0.
    ''' CmRozdielNakupnaCenaCennikBezDPH below does the same with the Cm prices.
    ''' </summary>
    <PersistentAliasAttribute("Iif(DokladFS.Tpoh = 100 And NakupnaCenaZCennikaBezDPH <> 0m, CenaBezDph - NakupnaCenaZCennikaBezDPH, 0m)"),
    ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "RozdielNakupnaCenaCennikBezDPH", "Rozdiel nákupná cena cenník bez DPH")>
    Public ReadOnly Property RozdielNakupnaCenaCennikBezDPH() As Decimal
        Get
            Return DirectCast(EvaluateAlias("RozdielNakupnaCenaCennikBezDPH"), Decimal)
        End Get
    End Property


    <PersistentAliasAttribute("Iif(DokladFS.Tpoh = 100 And CmNakupnaCenaZCennikaBezDPH <> 0m, CmCenaBezDph - CmNakupnaCenaZCennikaBezDPH, 0m)"),
    ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "RozdielNakupnaCenaCennikBezDPH", "CM rozdiel nákupná cena cenník bez DPH")>
    Public ReadOnly Property CmRozdielNakupnaCenaCennikBezDPH() As Decimal
        Get
            Return DirectCast(EvaluateAlias("CmRozdielNakupnaCenaCennikBezDPH"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Prijem_mj is counted here only on FA documents, and Prijem_mj_SKL below counts it only on DL
    ''' documents. A document with both flags counts in both.
    ''' </summary>
    <PersistentAliasAttribute("iif(DokladFS.FA, Prijem_mj, 0m)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Prijem_mj_FA", "Príjem MJ na FA"), GroupFieldAttribute("Príjem a výdaj")>
    Public ReadOnly Property Prijem_mj_FA() As Decimal
        Get
            Return DirectCast(EvaluateAlias("Prijem_mj_FA"), Decimal)
        End Get
    End Property

    <PersistentAliasAttribute("iif(DokladFS.DL, Prijem_mj, 0m)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Prijem_mj_SKL", "Príjem MJ na sklad"), GroupFieldAttribute("Príjem a výdaj")>
    Public ReadOnly Property Prijem_mj_SKL() As Decimal
        Get
            Return DirectCast(EvaluateAlias("Prijem_mj_SKL"), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' Private helpers for Vydaj_mj_FA: one takes Vydaj and the other Vydaj_mj, each only on FA
    ''' documents.
    ''' </summary>
    <PersistentAliasAttribute("iif(DokladFS.FA, Vydaj, 0m)")>
    Private ReadOnly Property VydajFA_() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("VydajFA_"))
        End Get
    End Property

    <PersistentAliasAttribute("iif(DokladFS.FA, Vydaj_mj, 0m)")>
    Private ReadOnly Property VydajMjFA_() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("VydajMjFA_"))
        End Get
    End Property


    ''' <summary>
    ''' Výdaj MJ z FA
    ''' </summary>
    ''' <value>Množstvo výdaja v MJ z FA</value>
    ''' <remarks>Automaticky dopočítava z: Vydaj</remarks>
    <PersistentAliasAttribute("iif(DokladFS.FA, Vydaj_mj, 0m)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Vydaj_mj_FA", "Výdaj MJ z FA"), GroupFieldAttribute("Príjem a výdaj")>
    Public ReadOnly Property Vydaj_mj_FA() As Decimal
        Get
            ' The getter returns Vydaj under the SpolocneAppData flag tested here and Vydaj_mj
            ' otherwise. Criteria that reference Vydaj_mj_FA use the alias text, which is always
            ' Vydaj_mj, so the flag affects only reads through this getter.
            If AplikaciaDataEcoSun.SpolocneAppData.Jalmevia Then
                Return VydajFA_
            Else
                Return VydajMjFA_
            End If
        End Get
    End Property
    ''' <summary>
    ''' Výdaj MJ zo skladu (DL)
    ''' </summary>
    ''' <value>Množstvo výdaja v MJ zo skladu</value>
    ''' <remarks>Automaticky dopočítava z : Vydaj</remarks>
    <PersistentAliasAttribute("iif(DokladFS.DL, Vydaj_mj, 0m)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Vydaj_mj_SKL", "Výdaj MJ zo skladu"), GroupFieldAttribute("Príjem a výdaj")>
    Public ReadOnly Property Vydaj_mj_SKL() As Decimal
        Get
            ' Feeds DSNVydajDanKs and DSNVydajMimoDaneKs.
            Return DirectCast(EvaluateAlias("Vydaj_mj_SKL"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Nahradenie dátumu neskladovej položky na DL
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Datum1", "Dátum1")>
    Public Property Datum1() As DateTime
        Get
            Return _datum1
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(Datum1), _datum1, value)
        End Set
    End Property
    Private _datum1 As DateTime

    ''' <summary>
    ''' Organizácia na ktorú bola vystavená tabuľka zážob
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "OrganizaciaOid", "Organizácia")>
    Public Property OrganizaciaOid() As Guid
        Get
            Return _organizaciaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(OrganizaciaOid), _organizaciaOid, value)
        End Set
    End Property
    Private _organizaciaOid As Guid

    <IndexedAttribute>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "SkladKartaProti", "Karta proti položky")>
    Public Property SkladKartaProti() As tKarta
        Get
            Return _skladKartaProti
        End Get
        Set(value As tKarta)
            SetPropertyValue(NameOf(SkladKartaProti), _skladKartaProti, value)
        End Set
    End Property
    Private _skladKartaProti As tKarta

    ''' <summary>
    ''' Merná jednotka, ktorá sa používa na karte proti
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "MJProti", "MJ proti položky"), GroupFieldAttribute("Merné jednotky a obaly")>
    Public Property MJProti() As tMJ
        Get
            Return _mJProti
        End Get
        Set(value As tMJ)
            SetPropertyValue(NameOf(MJProti), _mJProti, value)
        End Set
    End Property
    Private _mJProti As tMJ

    ''' <summary>
    ''' Merná jednotka, ktorá sa používa na karte proti v opakovaní
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "MJPVProti", "MJPV proti položky"), GroupFieldAttribute("Merné jednotky a obaly")>
    Public Property MJPVProti() As tMjPV
        Get
            Return _mJPVProti
        End Get
        Set(value As tMjPV)
            SetPropertyValue(NameOf(MJPVProti), _mJPVProti, value)
        End Set
    End Property
    Private _mJPVProti As tMjPV

    ''' <summary>
    ''' Prírastok množstva karty proti
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "Prijem_mjProti", "Príjem_mj proti položky"), GroupFieldAttribute("Príjem a výdaj"), FormatFieldAttribute(eFormatField.Mnozstvo)>
    Public Property Prijem_mjProti() As Decimal
        Get
            Return _prijem_mjProti
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prijem_mjProti), _prijem_mjProti, value)
        End Set
    End Property
    Private _prijem_mjProti As Decimal


    ''' <summary>
    ''' Príjem karty proti
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "PrijemProti", "Príjem proti položky"), GroupFieldAttribute("Príjem a výdaj"), FormatFieldAttribute(eFormatField.Mnozstvo)>
    Public Property PrijemProti() As Decimal
        Get
            Return _prijemProti
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PrijemProti), _prijemProti, value)
        End Set
    End Property
    Private _prijemProti As Decimal

    ''' <summary>
    ''' pozícia v palete
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "PaletaPozicia", "Paleta pozícia")>
    Public Property PaletaPozicia() As String
        Get
            Return _paletaPozicia
        End Get
        Set
            SetPropertyValue(NameOf(PaletaPozicia), _paletaPozicia, Value)
        End Set
    End Property
    Private _paletaPozicia As String

    Protected Overrides Sub OnSaving()
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        MyBase.OnSaving()
    End Sub
    Public Overrides Sub OnSavingDokladu()
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnSavingDokladu()
            Exit Sub
        End If
        ' With application logic on, a new record first gets position rows from
        ' SkladovePozicieAutomatVydaj and then the base runs. Existing records keep their rows.
        If MyBase.NovyZaznam Then
            SkladovePozicieAutomatVydaj()
        End If

        MyBase.OnSavingDokladu()
    End Sub

    <VisibleForReport, ShowInGridAttribute()>
    Public ReadOnly Property KatCisloOrganizacie As String
        Get
            ' Nothing when Katalog or the document's Organizacia is missing, or when no supplier
            ' relation matches. Otherwise it is the KatalogoveCislo of the first relation in
            ' Katalog.Dodavatelia for that same organization object.
            If Katalog Is Nothing Then Return Nothing
            If DokladFS.Organizacia Is Nothing Then Return Nothing
            Dim xKatCislo As String = (From z As tOrganizaciaRelacia In Katalog.Dodavatelia
                                       Where z.Katalog Is Katalog And z.Organizacia Is DokladFS.Organizacia
                                       Select z.KatalogoveCislo).FirstOrDefault
            Return xKatCislo
        End Get
    End Property


    ''' <summary>
    ''' Poradie riadku pre Zalsania
    ''' </summary>
    <ComponentModel.DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "PoradieRiadkuNaTlacak", "Poradie riadku pre Zalsania")>
    Public Property PoradieRiadkuNaTlacak() As String
        Get
            Return _PoradieRiadkuNaTlacak
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PoradieRiadkuNaTlacak), _PoradieRiadkuNaTlacak, value)
        End Set
    End Property
    Private _PoradieRiadkuNaTlacak As String

    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        ' For a tPolFS or tKontacia, clears the member and sets KontrolovatReferencie to False on
        ' that object before the base ClearReferences runs. Other objects go straight to the base.
        If TypeOf theObject Is tPolFS Or TypeOf theObject Is tKontacia Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If

        Return MyBase.ClearReferences(theObject, member)
    End Function
    <GroupFieldAttribute("Ceny a zľavy|Aktuálne ceny"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "CenaNaZapozicke", "Cena na zápožičke")>
    Public ReadOnly Property CenaNaZapozicke() As Decimal
        Get
            ' Reading KartaPripadStav can create a tKartaStavPripad record as a side effect. When
            ' there is no state, the null-propagated value becomes 0.
            Dim vysledok As Decimal = KartaPripadStav?.CenaBezDPH
            ' Only under the SpolocneAppDataEcoSun flag tested here and a zero state price does
            ' the price come from the card. GlobalOasis.ZapozicneDenZaCenu picks level 1 to 8,
            ' read from SkladKarta when Sklad.Neviazany is true and from Katalog otherwise; any
            ' other setting uses level 1. Example: Cena_3 on a card whose Neviazany is false
            ' returns Katalog.CenaBezDph3.
            If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ZenvoLor AndAlso vysledok = 0 Then
                Select Case CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZapozicneDenZaCenu

                    Case eAkaCenaTyp.Cena_1
                        Return If(SkladKarta.Sklad.Neviazany, SkladKarta.CenaBezDph1, SkladKarta.Katalog.CenaBezDph1)

                    Case eAkaCenaTyp.Cena_2
                        Return If(SkladKarta.Sklad.Neviazany, SkladKarta.CenaBezDph2, SkladKarta.Katalog.CenaBezDph2)

                    Case eAkaCenaTyp.Cena_3
                        Return If(SkladKarta.Sklad.Neviazany, SkladKarta.CenaBezDph3, SkladKarta.Katalog.CenaBezDph3)

                    Case eAkaCenaTyp.Cena_4
                        Return If(SkladKarta.Sklad.Neviazany, SkladKarta.CenaBezDph4, SkladKarta.Katalog.CenaBezDph4)

                    Case eAkaCenaTyp.Cena_5
                        Return If(SkladKarta.Sklad.Neviazany, SkladKarta.CenaBezDph5, SkladKarta.Katalog.CenaBezDph5)

                    Case eAkaCenaTyp.Cena_6
                        Return If(SkladKarta.Sklad.Neviazany, SkladKarta.CenaBezDph6, SkladKarta.Katalog.CenaBezDph6)

                    Case eAkaCenaTyp.Cena_7
                        Return If(SkladKarta.Sklad.Neviazany, SkladKarta.CenaBezDph7, SkladKarta.Katalog.CenaBezDph7)

                    Case eAkaCenaTyp.Cena_8
                        Return If(SkladKarta.Sklad.Neviazany, SkladKarta.CenaBezDph8, SkladKarta.Katalog.CenaBezDph8)

                    Case Else
                        Return If(SkladKarta.Sklad.Neviazany, SkladKarta.CenaBezDph1, SkladKarta.Katalog.CenaBezDph1)
                End Select
            End If

            Return vysledok
        End Get
    End Property

    <PersistentAliasAttribute("iif(isnull(SkladKarta) or isnull(SkladKarta.Katalog) or isnull(SkladKarta.Katalog.SadzbaDSN), 0m, iif(SkladKarta.Katalog.SadzbaDSN.MJ = 0, SkladKarta.Katalog.Objem, iif(SkladKarta.Katalog.SadzbaDSN.MJ = 1, SkladKarta.Katalog.Hmotnost, 0m)))"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "DSNMnozstvoNaMJ", "DSN množstvo na MJ (l/kg)")>
    Public ReadOnly Property DSNMnozstvoNaMJ() As Decimal
        Get
            ' SadzbaDSN.MJ 0 takes Katalog.Objem, 1 takes Katalog.Hmotnost, and any other value or
            ' a missing link gives 0. DSNJednotka gives 'l', 'kg' or '' by the same test.
            Return Convert.ToDecimal(EvaluateAlias("DSNMnozstvoNaMJ"))
        End Get
    End Property

    <PersistentAliasAttribute("iif(isnull(SkladKarta) or isnull(SkladKarta.Katalog) or isnull(SkladKarta.Katalog.SadzbaDSN), '', iif(SkladKarta.Katalog.SadzbaDSN.MJ = 0, 'l', iif(SkladKarta.Katalog.SadzbaDSN.MJ = 1, 'kg', '')))"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "DSNJednotka", "DSN jednotka"), DevExpress.Xpo.SizeAttribute(2)>
    Public ReadOnly Property DSNJednotka() As String
        Get
            Return Convert.ToString(EvaluateAlias("DSNJednotka"))
        End Get
    End Property

    ''' <summary>
    ''' Prijem_mj_SKL times DSNMnozstvoNaMJ; for example, 10 units with Objem 0.75 give 7.5 l.
    ''' </summary>
    <PersistentAliasAttribute("Prijem_mj_SKL * DSNMnozstvoNaMJ"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "DSNPrijemMnozstvo", "DSN príjem (l/kg)")>
    Public ReadOnly Property DSNPrijemMnozstvo() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("DSNPrijemMnozstvo"))
        End Get
    End Property

    ''' <summary>
    ''' DSNVydajDanKs and DSNVydajMimoDaneKs split Vydaj_mj_SKL by DokladFS.NeevidovatDSN, so at
    ''' most one of them is nonzero. For example, 6 units go to the first when the flag is false and
    ''' to the second when it is true, and both are 0 without a document. The two Mnozstvo members
    ''' multiply these by DSNMnozstvoNaMJ.
    ''' </summary>
    <PersistentAliasAttribute("iif(isnull(DokladFS) or DokladFS.NeevidovatDSN, 0m, Vydaj_mj_SKL)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "DSNVydajDanKs", "DSN výdaj podliehajúci dani (ks)")>
    Public ReadOnly Property DSNVydajDanKs() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("DSNVydajDanKs"))
        End Get
    End Property

    <PersistentAliasAttribute("DSNVydajDanKs * DSNMnozstvoNaMJ"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "DSNVydajDanMnozstvo", "DSN výdaj podliehajúci dani (l/kg)")>
    Public ReadOnly Property DSNVydajDanMnozstvo() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("DSNVydajDanMnozstvo"))
        End Get
    End Property

    <PersistentAliasAttribute("iif(isnull(DokladFS) or not DokladFS.NeevidovatDSN, 0m, Vydaj_mj_SKL)"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "DSNVydajMimoDaneKs", "DSN výdaj mimo dane (ks)")>
    Public ReadOnly Property DSNVydajMimoDaneKs() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("DSNVydajMimoDaneKs"))
        End Get
    End Property

    <PersistentAliasAttribute("DSNVydajMimoDaneKs * DSNMnozstvoNaMJ"), ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "DSNVydajMimoDaneMnozstvo", "DSN výdaj mimo dane (l/kg)")>
    Public ReadOnly Property DSNVydajMimoDaneMnozstvo() As Decimal
        Get
            Return Convert.ToDecimal(EvaluateAlias("DSNVydajMimoDaneMnozstvo"))
        End Get
    End Property

    ''' <summary>
    ''' Predchádzajúci stav kartyStavPripad, ktorý je určený podľa skladovej karty a pôvodnej zákazky
    ''' </summary>
    Private WithEvents _KartaPripadStavPred As tKartaStavPripad
    Public ReadOnly Property KartaPripadStavPred As tKartaStavPripad
        Get
            ' Nothing unless both ZakazkaPred and SkladKartaPred are set. The first successful
            ' lookup is cached for the object's lifetime and is not refreshed when those values
            ' change; a failed lookup is retried on the next read.
            If ZakazkaPred Is Nothing Or SkladKartaPred Is Nothing Then Return Nothing

            If _KartaPripadStavPred Is Nothing Then
                _KartaPripadStavPred = Session.FindObject(Of tKartaStavPripad)(CriteriaOperator.Parse("Karta=? and Pripad=?", SkladKartaPred, ZakazkaPred))
            End If

            Return _KartaPripadStavPred
        End Get
    End Property

    ''' <summary>
    ''' Aktuálny stav kartyStavPripad, ktorý je určený podľa skladovej karty a aktuálnej zákazky
    ''' </summary>
    Private WithEvents _KartaPripadStav As tKartaStavPripad
    Public ReadOnly Property KartaPripadStav As tKartaStavPripad
        Get
            ' Lazy, and cached once found. With a card and Zakazka, an existing state is first
            ' searched for, including uncommitted objects of this session. If none exists and the
            ' card is unsaved, the state is obtained through tKartaStavPripad.DajKartaStavPripad
            ' on Me.Uow. For a saved card it is added by Oid through PridajKartaStavPripad, which
            ' takes no unit of work, and then read back with a plain find. A missing card or
            ' Zakazka gives Nothing.
            If _KartaPripadStav Is Nothing Then
                If SkladKarta IsNot Nothing And Zakazka IsNot Nothing Then
                    If SkladKarta.NovyZaznam Then
                        If _KartaPripadStav Is Nothing Then
                            _KartaPripadStav = DajKartaStavPripad(True)
                            If _KartaPripadStav Is Nothing Then
                                _KartaPripadStav = tKartaStavPripad.DajKartaStavPripad(Me.Uow, SkladKarta, Zakazka, False)
                            End If
                        End If
                    Else
                        If _KartaPripadStav Is Nothing Then
                            _KartaPripadStav = DajKartaStavPripad(True)
                            If _KartaPripadStav Is Nothing Then
                                'atómovo vytvoríme aj stav kartyPripad a načítame ho
                                tKartaStavPripad.PridajKartaStavPripad(SkladKarta.Oid, Zakazka.Oid, AplikaciaDataEcoSun)
                                _KartaPripadStav = DajKartaStavPripad()
                            End If
                        End If
                    End If
                Else
                    _KartaPripadStav = Nothing
                End If
            End If

            Return _KartaPripadStav
        End Get
    End Property
    ''' <summary>
    ''' InTransaction makes FindObject also consider objects created or changed in the session but
    ''' not yet committed; the default find reads stored data only.
    ''' </summary>
    Private Function DajKartaStavPripad(Optional InTransaction As Boolean = False) As tKartaStavPripad
        If InTransaction Then
            Return Session.FindObject(Of tKartaStavPripad)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Karta=? and Pripad=?", SkladKarta, Zakazka))
        Else
            Return Session.FindObject(Of tKartaStavPripad)(CriteriaOperator.Parse("Karta=? and Pripad=?", SkladKarta, Zakazka))
        End If
    End Function


    Private WithEvents _KartaOrganizaciaStavPred As tKartaStavOrganizacia
    Public ReadOnly Property KartaOrganizaciaStavPred As tKartaStavOrganizacia
        Get
            ' Under the SpolocneAppData flag tested here, the null guard is skipped and the state
            ' may match either OrganizaciaPred or PartnerPred. Otherwise both OrganizaciaPred and
            ' SkladKartaPred must be set, and only OrganizaciaPred is matched. The first record
            ' found is cached.
            If oAplikaciaData.SpolocneAppData.Syreza Then
            Else
                If DokladFS.OrganizaciaPred Is Nothing Or SkladKartaPred Is Nothing Then Return Nothing
            End If

            If _KartaOrganizaciaStavPred Is Nothing Then
                If oAplikaciaData.SpolocneAppData.Syreza Then
                    _KartaOrganizaciaStavPred = Session.FindObject(Of tKartaStavOrganizacia)(CriteriaOperator.Parse("Karta=? and (Organizacia=? or Organizacia=?)", SkladKartaPred, DokladFS.OrganizaciaPred, DokladFS.PartnerPred))
                Else
                    _KartaOrganizaciaStavPred = Session.FindObject(Of tKartaStavOrganizacia)(CriteriaOperator.Parse("Karta=? and Organizacia=?", SkladKartaPred, DokladFS.OrganizaciaPred))
                End If
            End If

            Return _KartaOrganizaciaStavPred
        End Get
    End Property
    Private WithEvents _KartaOrganizaciaStav As tKartaStavOrganizacia

    Public ReadOnly Property KartaOrganizaciaStav As tKartaStavOrganizacia
        Get
            ' Same find-or-create pattern as KartaPripadStav, keyed by card, the organization from
            ' DajOrganizaciuPreStav and the Prevadzka of the delivery address, which may be
            ' Nothing. An unsaved card gets its state through VytvorKartaStavOrganizacia on
            ' Me.Uow. For a saved card the state is added by Oids and then read back.
            If _KartaOrganizaciaStav Is Nothing Then
                Dim xOrganizacia As tOrganizacia = DajOrganizaciuPreStav()
                If SkladKarta IsNot Nothing And xOrganizacia IsNot Nothing Then
                    If SkladKarta.NovyZaznam Then
                        If _KartaOrganizaciaStav Is Nothing Then
                            _KartaOrganizaciaStav = DajKartaStavOrganizacia(True)
                            If _KartaOrganizaciaStav Is Nothing Then
                                _KartaOrganizaciaStav = tKartaStavOrganizacia.VytvorKartaStavOrganizacia(Me.Uow, SkladKarta, xOrganizacia, DokladFS.AdresaDorucenia?.Prevadzka, False)
                            End If
                        End If
                    Else
                        If _KartaOrganizaciaStav Is Nothing Then
                            _KartaOrganizaciaStav = DajKartaStavOrganizacia(True)
                            If _KartaOrganizaciaStav Is Nothing Then
                                tKartaStavOrganizacia.VytvorKartaStavOrganizacia(SkladKarta.Oid, xOrganizacia.Oid, DokladFS.AdresaDorucenia?.Prevadzka?.Oid, AplikaciaDataEcoSun)
                                _KartaOrganizaciaStav = DajKartaStavOrganizacia()
                            End If
                        End If
                    End If
                Else
                    _KartaOrganizaciaStav = Nothing
                End If
            End If

            Return _KartaOrganizaciaStav
        End Get
    End Property
    ''' <summary>
    ''' The document's Organizacia, replaced by DokladFS.Partner under the flag tested here when a
    ''' partner is set. DajOrganizaciuPredPreStav applies the same rule to the previous values.
    ''' </summary>
    Private Function DajOrganizaciuPreStav() As tOrganizacia
        Dim xOrganizacia As tOrganizacia = DokladFS.Organizacia
        If oAplikaciaData.SpolocneAppData.Syreza Then
            If DokladFS.Partner IsNot Nothing Then xOrganizacia = DokladFS.Partner
        End If
        Return xOrganizacia
    End Function
    Public Function DajOrganizaciuPredPreStav() As tOrganizacia
        Dim xOrganizacia As tOrganizacia = DokladFS.OrganizaciaPred
        If oAplikaciaData.SpolocneAppData.Syreza Then
            If DokladFS.PartnerPred IsNot Nothing Then xOrganizacia = DokladFS.PartnerPred
        End If
        Return xOrganizacia
    End Function

    Private Function DajKartaStavOrganizacia(Optional InTransaction As Boolean = False) As tKartaStavOrganizacia
        Dim xOrganizacia As tOrganizacia = DajOrganizaciuPreStav()

        Return tKartaStavOrganizacia.NajdiKartaStavOrganizacia(Me.Uow, SkladKarta, xOrganizacia, DokladFS.AdresaDorucenia?.Prevadzka, InTransaction)
    End Function


    ''' <summary>
    ''' Predchádzajúci stav kartyStavVyrobnyPrikaz, ktorý je určený podľa skladovej karty a pôvodného výrobného príkazu
    ''' </summary>
    Private WithEvents _KartaVyrobnyPrikazStavPred As tKartaStavVyrobnyPrikaz
    Public ReadOnly Property KartaVyrobnyPrikazStavPred As tKartaStavVyrobnyPrikaz
        Get
            ' Nothing unless DokladFS.VyrobnyPrikazPred and SkladKartaPred are set; the first
            ' record found is cached.
            If DokladFS.VyrobnyPrikazPred Is Nothing Or SkladKartaPred Is Nothing Then Return Nothing

            If _KartaVyrobnyPrikazStavPred Is Nothing Then
                _KartaVyrobnyPrikazStavPred = Session.FindObject(Of tKartaStavVyrobnyPrikaz)(CriteriaOperator.Parse("Karta=? and VyrobnyPrikaz=?", SkladKartaPred, DokladFS.VyrobnyPrikazPred))
            End If

            Return _KartaVyrobnyPrikazStavPred
        End Get
    End Property

    ''' <summary>
    ''' Aktuálny stav kartyStavVyrobnyPrikaz, ktorý je určený podľa skladovej karty a aktuálneho výrobného príkazu
    ''' </summary>
    Private WithEvents _KartaVyrobnyPrikazStav As tKartaStavVyrobnyPrikaz

    Public ReadOnly Property KartaVyrobnyPrikazStav As tKartaStavVyrobnyPrikaz
        Get
            ' A card in a warehouse whose Vyrobny is false gives Nothing, and because Nothing is
            ' not cached, that test repeats on each read. Otherwise the same find-or-create
            ' pattern as KartaPripadStav applies, keyed by card and DokladFS.VyrobnyPrikaz.
            If _KartaVyrobnyPrikazStav Is Nothing Then
                If SkladKarta IsNot Nothing And DokladFS.VyrobnyPrikaz IsNot Nothing Then
                    If Not SkladKarta.Sklad.Vyrobny Then
                        'ak sklad nie je výrobný tak nemá stav výrobného príkazu
                        _KartaVyrobnyPrikazStav = Nothing
                        Return Nothing
                    End If

                    If SkladKarta.NovyZaznam Then
                        If _KartaVyrobnyPrikazStav Is Nothing Then
                            _KartaVyrobnyPrikazStav = DajKartaStavVyrobnyPrikaz(True)
                            If _KartaVyrobnyPrikazStav Is Nothing Then
                                _KartaVyrobnyPrikazStav = tKartaStavVyrobnyPrikaz.DajKartaStavVyrobnyPrikaz(Me.Uow, SkladKarta, DokladFS.VyrobnyPrikaz, False)
                            End If
                        End If
                    Else
                        If _KartaVyrobnyPrikazStav Is Nothing Then
                            _KartaVyrobnyPrikazStav = DajKartaStavVyrobnyPrikaz(True)
                            If _KartaVyrobnyPrikazStav Is Nothing Then
                                'atómovo vytvoríme aj stav kartyVyrobnyPrikaz a načítame ho
                                tKartaStavVyrobnyPrikaz.PridajKartaStavVyrobnyPrikaz(SkladKarta.Oid, DokladFS.VyrobnyPrikaz.Oid, AplikaciaDataEcoSun)
                                _KartaVyrobnyPrikazStav = DajKartaStavVyrobnyPrikaz()
                            End If
                        End If
                    End If
                Else
                    _KartaVyrobnyPrikazStav = Nothing
                End If
            End If

            Return _KartaVyrobnyPrikazStav
        End Get
    End Property

    Private Function DajKartaStavVyrobnyPrikaz(Optional InTransaction As Boolean = False) As tKartaStavVyrobnyPrikaz
        If InTransaction Then
            Return Session.FindObject(Of tKartaStavVyrobnyPrikaz)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Karta=? and VyrobnyPrikaz=?", SkladKarta, DokladFS.VyrobnyPrikaz))
        Else
            Return Session.FindObject(Of tKartaStavVyrobnyPrikaz)(CriteriaOperator.Parse("Karta=? and VyrobnyPrikaz=?", SkladKarta, DokladFS.VyrobnyPrikaz))
        End If
    End Function

    'uskutoční zmenu predajných cien na karte neviazanej alebo v katalógu
    Public Sub ZmenPredajneCenyNaKarte()
        ' Loops over price levels 1 to 8. For each level whose GlobalOasis member PrirazkaCeny{i}
        ' equals 10 or 40, it recalculates that level with tKatalog.PrepocitajPrirazku on the card
        ' when Sklad.Neviazany is true, or on the catalog otherwise, and sets the card's OznacX to
        ' 'X'. Example: if only PrirazkaCeny3 is 40, only level '3' is recalculated.
        Dim xGlobalneNastavenia = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis

        Dim xCenovyObjekt As XPObjectObneDor = IIf(SkladKarta.Sklad.Neviazany, SkladKarta, SkladKarta.Katalog)
        For i As Integer = 1 To 8
            If CType(xGlobalneNastavenia.GetMemberValue($"PrirazkaCeny{i.ToString}"), Integer) = 10 OrElse CType(xGlobalneNastavenia.GetMemberValue($"PrirazkaCeny{i.ToString}"), Integer) = 40 Then
                tKatalog.PrepocitajPrirazku(xCenovyObjekt, i.ToString(), SkladKarta.Sklad.Neviazany, xGlobalneNastavenia)
                SkladKarta.OznacX = "X"
            End If
        Next
    End Sub
    Public Function DajMnozstvoNafty() As Decimal
        ' Temperature correction of MnozstvoNafty. With d = TeplotaNafty - RefTeplotaNafty and b =
        ' SucinitelRoztaznosti, the exponent is -b*d*(1 + 0.8*b*d). Example: b 0.001 and d 10 give
        ' -0.01008, and e to that power is about 0.98997, so 1000 becomes 989.97 when two decimals
        ' are configured.
        Dim xVsuvka As Decimal = (-1 * CType(MyBase.GetMemberValue("SucinitelRoztaznosti"), Decimal)) * (CType(MyBase.GetMemberValue("TeplotaNafty"), Decimal) - CType(MyBase.GetMemberValue("RefTeplotaNafty"), Decimal)) * (1 + CType(MyBase.GetMemberValue("SucinitelRoztaznosti"), Decimal) * 0.8D * (CType(MyBase.GetMemberValue("TeplotaNafty"), Decimal) - CType(MyBase.GetMemberValue("RefTeplotaNafty"), Decimal)))
        Dim xMnozstvo As Decimal = CType(MyBase.GetMemberValue("MnozstvoNafty"), Decimal) * CDec(Math.Exp(xVsuvka))
        Return Math.Round(xMnozstvo, DirectCast(MyBase.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.DesatinneMiestaPriMnozstve)
    End Function
    ''' <summary>
    ''' Aggregated batch rows read by KontrolaSarzi and RetazecZoSarzi; Overridable, so a subclass
    ''' may supply another collection.
    ''' </summary>
    <NekopirovatAttribute, Aggregated, Association("PolFS-Sarze", GetType(tPolFsSarza))>
    Public Overridable ReadOnly Property Sarze() As XPCollectionSun
        Get
            Return CType(Me.GetCollection("Sarze"), XPCollectionSun)
        End Get
    End Property
    ''' <summary>
    ''' Aggregated position rows, filled by SkladovePozicieAutomatVydaj and checked by
    ''' KontrolaSkladovychPozicii.
    ''' </summary>
    <NekopirovatAttribute, Aggregated, Association("PolFS-Pozicie", GetType(tPolFsSkladovaPozicia))>
    Public Overridable ReadOnly Property SkladovePozicie() As XPCollectionSun
        Get

            Return CType(Me.GetCollection("SkladovePozicie"), XPCollectionSun)
        End Get
    End Property

    Private Sub SkladovePozicieAutomatVydaj()
        ' Writes each proposed allocation into a position row of this item.
        ' VratSkladovePozicieAutomat returns Nothing unless the document is TpohVydaj, so the
        ' Prijem_mj line fires only for a document flagged both ways, and then both quantities get
        ' the same value.
        Dim xPomocnaCol As XPCollectionSun(Of tPolozkaSkladovaPozicia) = VratSkladovePozicieAutomat()
        If xPomocnaCol Is Nothing Then Exit Sub
        For Each xPolPozicia As tPolozkaSkladovaPozicia In xPomocnaCol
            Dim xPolFsPozicia As tPolFsSkladovaPozicia = VratPolFsPozicia(xPolPozicia)
            If DokladFS.TpohPrijem Then xPolFsPozicia.Prijem_mj = xPolPozicia.Mnozstvo
            If DokladFS.TpohVydaj Then xPolFsPozicia.Vydaj_mj = xPolPozicia.Mnozstvo
        Next
    End Sub

    Private Function VratPolFsPozicia(pPolPozicia As tPolozkaSkladovaPozicia) As tPolFsSkladovaPozicia

        Dim xPolFsPozicia As tPolFsSkladovaPozicia = Nothing
        ' Reuses the existing row for the same SkladovaPozicia object, compared by reference, so
        ' repeated runs update rows instead of duplicating them. Otherwise a new row is created in
        ' Uow and linked to this item.
        xPolFsPozicia = (From sa As tPolFsSkladovaPozicia In Me.SkladovePozicie.OfType(Of tPolFsSkladovaPozicia)()
                         Where sa.SkladovaPozicia Is pPolPozicia.SkladovaPozicia
                         Select sa).FirstOrDefault
        If xPolFsPozicia Is Nothing Then
            xPolFsPozicia = New tPolFsSkladovaPozicia(Uow)
            xPolFsPozicia.PolFS = Me
            xPolFsPozicia.SkladovaPozicia = pPolPozicia.SkladovaPozicia
        End If

        Return xPolFsPozicia
    End Function
    Public Function VratSkladovePozicieAutomat() As XPCollectionSun(Of tPolozkaSkladovaPozicia)
        Dim xPomocnaCol As XPCollectionSun(Of tPolozkaSkladovaPozicia) = Nothing
        ' Automatic allocation applies only to issue documents on warehouses with
        ' ViacnasobneSkladovePozicie. Positions with positive Stav12 are ordered by stock,
        ' ascending or descending according to the warehouse's algorithm, with ties broken by
        ' position Nazov descending. Any other algorithm value returns Nothing.
        If DokladFS Is Nothing OrElse Not DokladFS.TpohVydaj Then Return Nothing
        If SkladKarta?.Sklad Is Nothing OrElse Not SkladKarta.Sklad.ViacnasobneSkladovePozicie Then Return Nothing
        Select Case SkladKarta.Sklad.ViacnasobneSkladovePozicieAlgoritmusVydaj
            Case tSklad.eViacnasobneSkladovePozicieAlgoritmusVydaj.OdNajmensichZasob
                xPomocnaCol = VratSkladovePozicieAutomatCore(DokladFS, SkladKarta.StavySkladovePozicie.Where(Function(x) x.Stav12 > 0).OrderBy(Function(x) x.Stav12).ThenByDescending(Function(y) If(y.SkladovaPozicia?.Nazov, String.Empty)))
            Case tSklad.eViacnasobneSkladovePozicieAlgoritmusVydaj.OdNajvacsichZasob
                xPomocnaCol = VratSkladovePozicieAutomatCore(DokladFS, SkladKarta.StavySkladovePozicie.Where(Function(x) x.Stav12 > 0).OrderByDescending(Function(x) x.Stav12).ThenByDescending(Function(y) If(y.SkladovaPozicia?.Nazov, String.Empty)))
        End Select
        Return xPomocnaCol
    End Function

    Private Function VratSkladovePozicieAutomatCore(pDoklad As tDokladFS, pStavySkladovePozicie As IOrderedEnumerable(Of tKartaStavPozicia)) As XPCollectionSun(Of tPolozkaSkladovaPozicia)
        Dim xPomocnaCol As XPCollectionSun(Of tPolozkaSkladovaPozicia)
        Dim xPolozkaSkladovaPozicia As tPolozkaSkladovaPozicia = Nothing
        xPomocnaCol = New XPCollectionSun(Of tPolozkaSkladovaPozicia)(Uow, False)
        Dim xMnozstvoZostava As Decimal
        ' If the document is flagged both ways, the Vydaj_mj assignment comes second and wins.
        If pDoklad.TpohPrijem Then xMnozstvoZostava = Prijem_mj
        If pDoklad.TpohVydaj Then xMnozstvoZostava = Vydaj_mj
        Dim xVydajZPozicie As Decimal
        ' Greedy fill in the given order. Example: a need of 10 from positions holding 3, 4 and 8
        ' in that order takes 3, 4 and 3, leaving 0, and the loop stops before any further
        ' positions.
        For Each pKartaStavPozicia In pStavySkladovePozicie
            If xMnozstvoZostava <= 0 Then Exit For
            If pKartaStavPozicia.Stav12 >= xMnozstvoZostava Then
                xVydajZPozicie = xMnozstvoZostava
                xMnozstvoZostava = 0
            Else
                xVydajZPozicie = pKartaStavPozicia.Stav12
                xMnozstvoZostava -= xVydajZPozicie
            End If
            ' Each allocation is a new tPolozkaSkladovaPozicia in Uow holding the position, its
            ' current Stav12 as Stav, and the quantity taken.
            xPolozkaSkladovaPozicia = New tPolozkaSkladovaPozicia(Uow)
            xPolozkaSkladovaPozicia.SkladovaPozicia = pKartaStavPozicia.SkladovaPozicia
            xPolozkaSkladovaPozicia.Stav = pKartaStavPozicia.Stav12
            xPolozkaSkladovaPozicia.Mnozstvo = xVydajZPozicie
            xPomocnaCol.Add(xPolozkaSkladovaPozicia)
        Next

        ' Any quantity that stock could not cover is added to the last allocation, so with at
        ' least one position the allocations always sum to the requested quantity; for example, a
        ' need of 10 from 3 and 2 gives 3 and 7. With no positions the collection is empty.
        If xMnozstvoZostava > 0 AndAlso xPolozkaSkladovaPozicia IsNot Nothing Then
            xPolozkaSkladovaPozicia.Mnozstvo += xMnozstvoZostava
        End If
        Return xPomocnaCol
    End Function


    <NekopirovatAttribute>
    Public ReadOnly Property RetazecZoSarzi() As String
        Get
            ' Lists batches as 'Šarže: ' followed by each Sarza, an optional expiry in
            ' parentheses, the quantity and the MJ code, separated by ';  '. The quantity is
            ' Prijem_mj on TpohPrijem documents and Vydaj_mj otherwise, and the expiry is omitted
            ' under the SpolocneAppDataEcoSun flag tested here. Example: 'Šarže: A1 5 KS;  B2 3
            ' KS' once the final separator is trimmed; no batches give an empty string.
            Dim xOsetriVypraznenieExpiracie As Boolean = Not AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Lanrebex
            Dim RetSarze As String = If(Me.Sarze.Count = 0, "", "Šarže: ")
            For Each xSarza As tPolFsSarza In Me.Sarze
                Dim xDatum As String = ""
                If xOsetriVypraznenieExpiracie AndAlso xSarza.Exspiracia <> Nothing Then xDatum = "(" & xSarza.Exspiracia & ") "
                Dim xMnozstvo As Decimal = If(Me.DokladFS.TpohPrijem, xSarza.Prijem_mj, xSarza.Vydaj_mj)
                RetSarze &= $"{xSarza.Sarza} {xDatum}{xMnozstvo} {xSarza.PolFS.MJ?.Kod};  "
            Next
            If Not String.IsNullOrEmpty(RetSarze) Then RetSarze = RetSarze.Trim.TrimEnd(";"c)

            Return RetSarze
        End Get
    End Property
    Private _tlacZmeneneCenyNaPolozke As Boolean

    Public ReadOnly Property TlacZmeneneCenyNaPolozke As Boolean
        Get
            ' Expects a tParTlacPrecProtokol for the current user, whose TlacCenovaHladina selects
            ' the PlatnostCeny member read by name from the card (with the Neviazana suffix) or
            ' from the catalog. When that date is on or after DokladPE.DatumP, the result is the
            ' negation of _tlacZmeneneCenyNaPolozke; when it is earlier, the result is the field
            ' itself, as it is without a card or warehouse.
            Dim xPlatnostCeny As Date = Date.MinValue

            Dim xParTlacPrecProtokol As tParTlacPrecProtokol = Session.FindObject(Of tParTlacPrecProtokol)(CriteriaOperator.Parse("Uzivatel = ?", Me.Uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)))

            If SkladKarta?.Sklad IsNot Nothing Then
                If SkladKarta.Sklad.Neviazany Then
                    xPlatnostCeny = CDate(SkladKarta.GetMemberValue($"PlatnostCeny{CInt(xParTlacPrecProtokol.TlacCenovaHladina).ToString}Neviazana")).Date
                Else
                    xPlatnostCeny = CDate(SkladKarta.Katalog.GetMemberValue($"PlatnostCeny{CInt(xParTlacPrecProtokol.TlacCenovaHladina).ToString}")).Date
                End If

                Select Case Date.Compare(xPlatnostCeny, DokladPE.DatumP.Date)
                    Case Is >= 0
                        Return Not _tlacZmeneneCenyNaPolozke
                    Case Else
                        Return _tlacZmeneneCenyNaPolozke
                End Select
            End If
            Return _tlacZmeneneCenyNaPolozke
        End Get
    End Property

    ''hľadá polozky na tlač prec. protokolu
    Public ReadOnly Property TlacPolozkyNaPrecProtokol As List(Of tKarta)
        Get
            ' For a card whose Sklad.Neviazany is not true, collects the catalog's cards (catalog
            ' reloaded by Oid) in warehouses with Neviazany false whose Oid equals the protocol's
            ' Sklad. For Neviazany true it takes only this card, if its warehouse matches.
            ' PolozkySoStavom keeps only cards with nonzero Stav, and an empty result is returned
            ' as Nothing. A missing card or warehouse makes the first test Nothing, which falls to
            ' the single-card branch and matches nothing.
            Dim vysledok As List(Of tKarta)
            Dim SkladovéKarty As New List(Of tKarta)

            Dim xTlacPrecProtokol As tParTlacPrecProtokol = Session.FindObject(Of tParTlacPrecProtokol)(CriteriaOperator.Parse("Uzivatel = ?", Me.Uow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)))
            Dim xKatalog As tKatalog = Session.FindObject(Of tKatalog)(CriteriaOperator.Parse("Oid = ?", Me.Katalog.Oid))

            If SkladKarta?.Sklad?.Neviazany <> True Then
                SkladovéKarty = (From k As tKarta In xKatalog.SkladoveKarty
                                 Where k.Sklad IsNot Nothing AndAlso k.Sklad.Neviazany = False AndAlso k.Sklad.Oid = xTlacPrecProtokol.Sklad).ToList
            Else
                If SkladKarta?.Sklad?.Oid = xTlacPrecProtokol.Sklad Then
                    SkladovéKarty.Add(SkladKarta)
                End If
            End If


            If xTlacPrecProtokol.PolozkySoStavom Then
                SkladovéKarty = SkladovéKarty.Where(Function(x) x.Stav <> Decimal.Zero).ToList
            End If

            If SkladovéKarty.Count > 0 Then
                vysledok = SkladovéKarty
            Else

            End If

            Return vysledok
        End Get
    End Property

    Public Sub NastavNakupnaCenaZCennika()
        ' Runs only for PE documents with a card. The price from SkladKarta.DajNakupnuCenuZCennika
        ' goes to CmNakupnaCenaZCennikaBezDPH when the price list's currency code equals the
        ' document's, and to NakupnaCenaZCennikaBezDPH otherwise; the other field is set to 0.
        ' Example: a price list in EUR on an EUR document fills the Cm field, and on a CZK
        ' document it fills the other field.
        If (Me.DokladFenrevelShop?.Tpoh = eTpoh.PE) AndAlso (Me.SkladKarta IsNot Nothing) Then
            'ak je prijatá faktúra / prijemka
            Dim xNakupnaCenaZCennika As Decimal = SkladKarta.DajNakupnuCenuZCennika
            Dim xKodMenyCennika As String = SkladKarta.ParametrePreCeny?.PouzitaCenaZCennika?.Mena?.KodMeny
            If xKodMenyCennika IsNot Nothing And xKodMenyCennika = DokladFenrevel.Mena?.KodMeny Then
                CmNakupnaCenaZCennikaBezDPH = xNakupnaCenaZCennika
                NakupnaCenaZCennikaBezDPH = 0D
            Else
                NakupnaCenaZCennikaBezDPH = xNakupnaCenaZCennika
                CmNakupnaCenaZCennikaBezDPH = 0D
            End If


        End If
    End Sub

    Public Sub PriradVyrobneCisloRenvinia(pPolozkaObjd As tPolOPF)
        ' Runs only for new items and under the flag tested here. It reads a custom member by name
        ' from the order item. When that member holds text, a tVyrobneCislo is created in Uow with
        ' the trimmed code, the order item's card and catalog Oids, this item's Oid, the
        ' application year and Vydaj 1. An empty value creates nothing.
        If Not Me.Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Renvinia Then Exit Sub
        If Not Me.NovyZaznam Then Exit Sub
        Dim xRenviniaVC As String = pPolozkaObjd.GetMemberValue("RenviniaVC")?.ToString

        If String.IsNullOrEmpty(xRenviniaVC) Then Exit Sub
        Dim xVC As New tVyrobneCislo(Me.Uow)
        xVC.Kod = xRenviniaVC.Trim
        xVC.KartaOid = pPolozkaObjd.SkladKarta.Oid
        xVC.KatalogOid = pPolozkaObjd.SkladKarta.Katalog.Oid
        xVC.PolozkaOid = Me.Oid
        xVC.RokZdroja = CType(Me.Uow.AplikaciaData, ObneDor.Fw.Base.AplikaciaBase).ROT.AppRok.Rok
        xVC.Vydaj = 1
    End Sub

    Public Overridable Function PolozkaToString(Optional pPocetZnakov As Integer = 40) As String
        ' A missing card, catalog or DphSadzba returns an error text instead of the row.
        If SkladKarta?.Katalog Is Nothing Then Return "Chýba [SkladKarta] alebo [Katalog]!"
        If DphSadzba Is Nothing Then Return "Chýba [DphSadzba]!"

        Dim xRetazec As New StringBuilder
        Dim xSirkaStlpcov As New List(Of Integer) From {15, 2, 2, 7, 8, 8}
        '                                              nazov,dph,poznmk,c.bdph,mnoz,cnadph
        Dim xDorovnaj As Integer = pPocetZnakov - (xSirkaStlpcov.Sum + (xSirkaStlpcov.Count - 1))
        ' Six columns of widths 15, 2, 2, 7, 8 and 8, plus five separating spaces, take 47
        ' characters, and the difference to pPocetZnakov is added to the name column. The default
        ' of 40 gives -7, so Nazov gets 8; pPocetZnakov 60 gives 13, so Nazov gets 28.
        xRetazec.Append(PevnaDlzka(Nazov, xSirkaStlpcov(0) + xDorovnaj, " "c) & " ")
        xRetazec.Append(PevnaDlzka(DphSadzba.Percento, "f0", xSirkaStlpcov(1), " "c) & " ")
        xRetazec.Append(PevnaDlzka(SkladKarta.Katalog.Nazov3, xSirkaStlpcov(2), " "c) & " ")
        xRetazec.Append(PevnaDlzka(CenaBezDph, "f3", xSirkaStlpcov(3), " "c) & " ")
        xRetazec.Append(PevnaDlzka(Vydaj_mj, "f3", xSirkaStlpcov(4), " "c) & " ")
        xRetazec.Append(PevnaDlzka(SpoluBezDPH, "f3", xSirkaStlpcov(5), " "c))
        ' Carriage-return and line-feed characters are trimmed from both ends of the result.
        Return xRetazec.ToString.Trim(Environment.NewLine.ToCharArray)
    End Function

    ''' <summary>
    ''' Vráti reťazec polozky doklad pre Hydros
    ''' </summary>
    Public Overridable Function PolozkaToString_Hydros() As String

        If SkladKarta?.Katalog Is Nothing Then Return "Chýba [SkladKarta] alebo [Katalog]!"
        If DphSadzba Is Nothing Then Return "Chýba [DphSadzba]!"

        ' Mj
        Dim xMj As String = MjPohybu?.Kod
        ' The MJ code comes from MjPohybu, falling back to MJ and then to an empty string.
        If xMj.IsEmpty Then xMj = MJ?.Kod
        If xMj.IsEmpty Then xMj = String.Empty

        ' Stĺpce
        Dim xRetazec As New StringBuilder

        ' Naformátuj reťazec pre Hydros
        xRetazec.Append(PevnaDlzka(SkladKarta.Katalog.Cislo, 9, " "c) & " ")
        ' Names longer than 26 characters wrap: the first 26 go on the first row, then a line
        ' break, then an empty cell of the catalog-number width plus a space, then the rest.
        ' Example: a 30-character name puts 4 characters on the second row, followed there by
        ' quantity and unit.
        If Nazov.Length > 26 Then
            Dim xNazov As String = Nazov.Substring(0, 26)
            Dim xDalsi As String = Nazov.Substring(26)
            xRetazec.Append(PevnaDlzka(xNazov, 26, " "c) & " ")
            xRetazec.Append(Environment.NewLine)
            xRetazec.Append(PevnaDlzka(String.Empty, 9, " "c) & " ")
            xRetazec.Append(PevnaDlzka(xDalsi, 26, " "c) & " ")
        Else
            xRetazec.Append(PevnaDlzka(Nazov, 26, " "c) & " ")
        End If

        ' The quantity is Vydaj_mj with three decimals in width 8, followed by the unit in width
        ' 2.
        xRetazec.Append(PevnaDlzka(Vydaj_mj, "f3", 8, " "c) & " ")
        xRetazec.Append(PevnaDlzka(xMj, 2, " "c))
        Return xRetazec.ToString.Trim(Environment.NewLine.ToCharArray)

    End Function
    Public ReadOnly Property KomponentyAplikovane As XPCollectionSun(Of tKomponentar)
        Get
            Dim xKomponenty As XPCollectionSun(Of tKomponentar)

            ' With a production order and GlobalOasis.VpKomponentare on, the components of the
            ' first production-order item with this same card object are used if it has any. In
            ' every other case the card's own Komponenty are returned, or Nothing without a card.
            If DokladFS.VyrobnyPrikaz IsNot Nothing AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VpKomponentare Then

                Dim xVyrobnyPrikazPol As tVyrobnyPrikazPol = (From p As tVyrobnyPrikazPol In
                                                                  DokladFS.VyrobnyPrikaz.PolozkyVP
                                                              Where p.SkladKarta Is SkladKarta
                                                              Select p).FirstOrDefault

                If xVyrobnyPrikazPol IsNot Nothing AndAlso xVyrobnyPrikazPol.Komponenty.Count > 0 Then
                    xKomponenty = xVyrobnyPrikazPol.Komponenty
                End If

            End If

            If xKomponenty Is Nothing Then xKomponenty = SkladKarta?.Komponenty
            Return xKomponenty
        End Get
    End Property
End Class
