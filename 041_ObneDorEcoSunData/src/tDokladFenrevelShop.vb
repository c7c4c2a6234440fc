' Abstract XPO base for shop documents. It holds the document date, organization, movement type
' (Tpoh), currency and exchange rates, and the customer card link with its non-persistent totals.
' On load it records the period and date as they were read, so later code can compare against
' them. NastavCenyNaKarte fills a shared CenyNaKarte price-lookup context from the document's
' state. The ZakaznickaKartaPohyb methods add, reverse or delete customer card movements keyed by
' the document Oid. After every save, OnSaved builds, updates or deletes a linked tDokladPI
' receipt, whose Oid is kept in PrijemHV, for sold items whose stock card has components and
' VytvoritHV set.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<NonPersistent()>
Partial Public MustInherit Class tDokladFenrevelShop : Inherits XpoEcoSunObdobie

    ''' <summary>
    ''' Group captions shared by the GroupField attributes below, so related properties appear under
    ''' one heading in the UI.
    ''' </summary>
    Public Const STR_CM As String = "Cudzia mena"
    Public Const STR_Texty As String = "Texty"
    Public Const STR_ICDPH As String = "IČ DPH"

    <NonPersistent()>
    Public BoliKartyOdstranene As Boolean
    ''' <summary>
    ''' Not persisted; it is only a runtime counter and is not stored with the document.
    ''' </summary>
    <NonPersistent()> Public Property VyradenePolozky() As Integer
    ' pocet polozok pri nacitavani tpohybovych pomocou metody NaplnPol= False .. kedze vyradene uz nenacita
    Public ReadOnly Property ObdobiePred() As Integer
    Public ReadOnly Property DatumPred() As DateTime
    <NonPersistent(), VisibleForReport()>
    Public CenyNaKarte As CenyNaKarte

    ''' <summary>
    ''' Passes the name of the Datum property to the base initialisation before any other property
    ''' is set.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitDatumObdobie("Datum")
    End Sub

    ''' <summary>
    ''' The base OnLoaded runs first so that ObdobieMesiac and Datum already hold their loaded
    ''' values when they are captured.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        _ObdobiePred = Me.ObdobieMesiac
        _DatumPred = Me.Datum
    End Sub

    Private _Datum As DateTime
    <Indexed()>
    <ShowInGrid()>
    <DXDisplayName(GetType(tParagon), "EcoSunDataRes", "Datum", "Dátum")>
    <GroupField("Dátumy")>
    Public Property Datum As DateTime
        Get
            Return _Datum
        End Get
        Set(value As DateTime)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns whatever GetOldValue reports for "Organizacia", cast to tOrganizacia, with Nothing
    ''' passed as the fallback; this lets callers compare the new organization with the previous
    ''' one.
    ''' </summary>
    Public ReadOnly Property OrganizaciaPred As tOrganizacia
        Get
            Return CType(GetOldValue("Organizacia", Nothing), tOrganizacia)
        End Get
    End Property

    Public ReadOnly Property PartnerPred As tOrganizacia
        Get
            Return CType(GetOldValue("Partner", Nothing), tOrganizacia)
        End Get
    End Property

    Private _organizacia As tOrganizacia
    <DXDisplayName(GetType(tDokladFenrevelShop), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Organizacia", _organizacia, value)
        End Set
    End Property

    Private _organizaciaNazov As String
    <Size(200)>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tDokladFenrevelShop), "EcoSunDataRes", "OrganizaciaNazov", "Názov organizácie")>
    Public Property OrganizaciaNazov As String
        Get
            Return _organizaciaNazov
        End Get
        Set(value As String)
            SetPropertyValue("OrganizaciaNazov", _organizaciaNazov, value)
        End Set
    End Property

    Private _tpoh As eTpoh
    <Indexed()>
    <DXDisplayName(GetType(tDokladFenrevelShop), "EcoSunDataRes", "Tpoh", "Typ pohybu")>
    <GroupField("Kategorizácia")>
    Public Property Tpoh As eTpoh
        Get
            Return _tpoh
        End Get
        Set(value As eTpoh)
            SetPropertyValue("Tpoh", _tpoh, value)
        End Set
    End Property

    Private _ICDPH As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "ICDPH", "IČ DPH")>
    <GroupField(STR_ICDPH)>
    <Size(18)>
    Public Property ICDPH As String
        Get
            Return _ICDPH
        End Get
        Set(value As String)
            SetPropertyValue("ICDPH", _ICDPH, value)
        End Set
    End Property

    ''' <summary>
    ''' Each Tpoh flag below is true when the current Tpoh is a member of the matching category list
    ''' passed to InList; a single Tpoh may belong to several categories, for example both TpohVydaj
    ''' and TpohSkladVydaj.
    ''' </summary>
    Public ReadOnly Property TpohUctovane() As Boolean
        Get
            Return InList(Tpoh, eTpohUctovane)
        End Get
    End Property

    Public ReadOnly Property TpohPredaj As Boolean
        Get
            Return InList(Tpoh, eTpohPredajne)
        End Get
    End Property

    Public ReadOnly Property TpohNakup As Boolean
        Get
            Return InList(Tpoh, eTpohNakupne)
        End Get
    End Property

    Public ReadOnly Property TpohMD As Boolean
        Get
            Return InList(Tpoh, eTpohMD)
        End Get
    End Property

    Public ReadOnly Property TpohDL As Boolean
        Get
            Return InList(Tpoh, eTpohDL)
        End Get
    End Property

    Public ReadOnly Property TpohExterny As Boolean
        Get
            Return InList(Tpoh, eTpohExterne)
        End Get
    End Property

    Public ReadOnly Property TpohPreddavok As Boolean
        Get
            Return InList(Tpoh, eTpohPreddavky)
        End Get
    End Property

    Public ReadOnly Property TpohInterny As Boolean
        Get
            Return InList(Tpoh, eTpohInterne)
        End Get
    End Property

    Public ReadOnly Property TpohPrijem As Boolean
        Get
            Return InList(Tpoh, eTpohPrijmy)
        End Get
    End Property

    Public ReadOnly Property TpohVydaj As Boolean
        Get
            Return InList(Tpoh, eTpohVydaje)
        End Get
    End Property

    Public ReadOnly Property TpohSkladPrijem As Boolean
        Get
            Return InList(Tpoh, eTpohPrijmySkladove)
        End Get
    End Property

    Public ReadOnly Property TpohSkladVydaj As Boolean
        Get
            Return InList(Tpoh, eTpohVydajeSkladove)
        End Get
    End Property

    Public ReadOnly Property TpohDPH As Boolean
        Get
            Return InList(Tpoh, eTpohDPH)
        End Get
    End Property

    ''' <summary>
    ''' Default price level used by the parameterless NastavCenyNaKarte; subclasses override it to
    ''' choose another level.
    ''' </summary>
    Public Overridable Function DajCenovuHladinu() As eAkaCenaTyp
        Return eAkaCenaTyp.Cena_1
    End Function

    ''' <summary>
    ''' Default empty result; subclasses override it.
    ''' </summary>
    Public Overridable Function AktualnaCenaPol() As String
        Return String.Empty
    End Function

    Private _cudziaMena As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CudziaMena", "Cudzia mena")>
    <GroupField(STR_CM)>
    Public Property CudziaMena As Boolean
        Get
            Return _cudziaMena
        End Get
        Set(value As Boolean)
            SetPropertyValue("CudziaMena", _cudziaMena, value)
        End Set
    End Property

    ''' <summary>
    ''' Persisted flag shown in the grid; no shown code here sets or reads it.
    ''' </summary>
    Private _DokladNulovany As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DokladNulovany", "Doklad bol nulovany")>
    Public Property DokladNulovany As Boolean
        Get
            Return _DokladNulovany
        End Get
        Set(value As Boolean)
            SetPropertyValue("DokladNulovany", _DokladNulovany, value)
        End Set
    End Property

    Private _zadavatVCudzejMene As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZadavatVCudzejMene", "Ceny zadávať v CM")>
    <GroupField(STR_CM)>
    Public Property ZadavatVCudzejMene As Boolean
        Get
            Return _zadavatVCudzejMene
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZadavatVCudzejMene", _zadavatVCudzejMene, value)
        End Set
    End Property

    Private _zadavatVCudzejMenePF As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZadavatVCudzejMenePF", "Ceny zadávať v CM na PF")>
    <GroupField(STR_CM)>
    Public Property ZadavatVCudzejMenePF As Boolean
        Get
            Return _zadavatVCudzejMenePF
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZadavatVCudzejMenePF", _zadavatVCudzejMenePF, value)
        End Set
    End Property

    Private _Mena As tMena
    <ShowInGrid()>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Mena", "Mena")>
    <GroupField(STR_CM)>
    Public Property Mena As tMena
        Get
            Return _Mena
        End Get
        Set(value As tMena)
            SetPropertyValue("Mena", _Mena, value)
        End Set
    End Property

    ''' <summary>
    ''' Kurz and KurzDph are stored separately, so the rate used for VAT can differ from the rate
    ''' used for prices.
    ''' </summary>
    Private _kurz As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Kurz", "Kurz")>
    <GroupField(STR_CM)>
    Public Property Kurz As Decimal
        Get
            Return _kurz
        End Get
        Set(value As Decimal)
            SetPropertyValue("Kurz", _kurz, value)
        End Set
    End Property

    Private _kurzDph As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "KurzDph", "Kurz pre DPH")>
    <GroupField(STR_CM)>
    Public Property KurzDph As Decimal
        Get
            Return _kurzDph
        End Get
        Set(value As Decimal)
            SetPropertyValue("KurzDph", _kurzDph, value)
        End Set
    End Property

    Private _servisnaSprava As String
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Hidden)>
    <DXDisplayName(GetType(tDokladFenrevelShop), "EcoSunDataRes", "ServisnaSprava", "Servisná správa")>
    Public Property ServisnaSprava As String
        Get
            Return _servisnaSprava
        End Get
        Set(value As String)
            SetPropertyValue("ServisnaSprava", _servisnaSprava, value)
        End Set
    End Property

    Private _zakaznickaKarta As tZakaznickaKarta
    <ShowInGrid()>
    <DXDisplayName(GetType(tDokladFenrevelShop), "EcoSunDataRes", "ZakaznickaKarta", "Karta zákazníka")>
    Public Property ZakaznickaKarta As tZakaznickaKarta
        Get
            Return _zakaznickaKarta
        End Get
        Set(value As tZakaznickaKarta)
            SetPropertyValue("ZakaznickaKarta", _zakaznickaKarta, value)
        End Set
    End Property

    ''' <summary>
    ''' The customer card totals below are not persisted, but SetPropertyValue still raises change
    ''' notifications, so bound UI refreshes when they are filled.
    ''' </summary>
    Private _zakaznickaKartaObrat As Decimal
    <NonPersistent>
    Public Property ZakaznickaKartaObrat As Decimal
        Get
            Return _zakaznickaKartaObrat
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakaznickaKartaObrat", _zakaznickaKartaObrat, value)
        End Set
    End Property

    Private _zakaznickaKartaNarok As Decimal
    <NonPersistent>
    Public Property ZakaznickaKartaNarok As Decimal
        Get
            Return _zakaznickaKartaNarok
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakaznickaKartaNarok", _zakaznickaKartaNarok, value)
        End Set
    End Property

    Private _zakaznickaKartaUplatnene As Decimal
    <NonPersistent>
    Public Property ZakaznickaKartaUplatnene As Decimal
        Get
            Return _zakaznickaKartaUplatnene
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakaznickaKartaUplatnene", _zakaznickaKartaUplatnene, value)
        End Set
    End Property

    Private _zakaznickaKartaKumulovanePolozky As Decimal
    <NonPersistent>
    Public Property ZakaznickaKartaKumulovanePolozky As Decimal
        Get
            Return _zakaznickaKartaKumulovanePolozky
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZakaznickaKartaKumulovanePolozky", _zakaznickaKartaKumulovanePolozky, value)
        End Set
    End Property

    Private _zakaznickaKartaUpozornenieNaSviatokOsobyOidKarty As Guid
    <NonPersistent>
    Public Property ZakaznickaKartaUpozornenieNaSviatokOsobyOidKarty As Guid
        Get
            Return _zakaznickaKartaUpozornenieNaSviatokOsobyOidKarty
        End Get
        Set(value As Guid)
            SetPropertyValue("ZakaznickaKartaUpozornenieNaSviatokOsobyOidKarty", _zakaznickaKartaUpozornenieNaSviatokOsobyOidKarty, value)
        End Set
    End Property

    Private _zodpovedny As tUzivatel
    <DXDisplayName(GetType(tDokladFenrevelShop), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    Public Property Zodpovedny As tUzivatel
        Get
            Return _zodpovedny
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Zodpovedny", _zodpovedny, value)
        End Set
    End Property

    ''' <summary>
    ''' Oid of the tDokladPI receipt produced by VygenerujPrijemHV; VratPolozky sets it when it
    ''' creates the receipt, and later saves reuse that receipt instead of creating a new one.
    ''' </summary>
    Private _prijemHV As Guid
    <DXDisplayName(GetType(tDokladFenrevelShop), "EcoSunDataRes", "PrijemHV", "Príjem HV pri predaji")>
    Public Property PrijemHV As Guid
        Get
            Return _prijemHV
        End Get
        Set(value As Guid)
            SetPropertyValue("PrijemHV", _prijemHV, value)
        End Set
    End Property

    ''' <summary>
    ''' Default VAT calculation mode copied into CenyNaKarte.CenaVypocet; subclasses override it.
    ''' </summary>
    Public Overridable Function DphVypocetTyp() As eDphVypocet
        Return eDphVypocet.Zhora
    End Function

    Public Sub NastavCenyNaKarte()
        NastavCenyNaKarteCore(DajCenovuHladinu())
    End Sub

    Public Sub NastavCenyNaKarte(ByVal pCenovaHladina As eCenoveHladiny)
        NastavCenyNaKarteCore(pCenovaHladina)
    End Sub

    ''' <summary>
    ''' The eAkaCenaTyp value reaches the core method, which takes eCenoveHladiny, through implicit
    ''' enum conversion, so the two enums must keep matching numeric values.
    ''' </summary>
    Public Sub NastavCenyNaKarte(ByVal pCenaTyp As eAkaCenaTyp)
        NastavCenyNaKarteCore(pCenaTyp)
    End Sub

    ''' <summary>
    ''' Creates CenyNaKarte on first use and then updates the same instance on each call, so callers
    ''' that hold a reference see the new context.
    ''' </summary>
    Private Sub NastavCenyNaKarteCore(ByVal pCenovaHladina As eCenoveHladiny)
        If Me.CenyNaKarte Is Nothing Then
            Me.CenyNaKarte = New CenyNaKarte(False)
        End If

        ' Registers the context on the unit of work so other code working in the same session can
        ' reach it.
        Uow.PomocnyObjekt = Me.CenyNaKarte

        Me.CenyNaKarte.ZaDatum = Me.Datum
        Me.CenyNaKarte.CenovaHladina = pCenovaHladina
        ' When Organizacia is Nothing, OidOrganizacie is not reset, so it keeps the value from any
        ' earlier call on the same instance.
        If Me.Organizacia IsNot Nothing Then Me.CenyNaKarte.OidOrganizacie = Me.Organizacia.Oid
        ' Only tDoklad has an establishment; the delivery address's establishment takes precedence
        ' over the document's own, and Guid.Empty is used when neither is set.
        If TypeOf Me Is tDoklad Then
            Dim lPrevadzka As tPrevadzka
            lPrevadzka = CType(Me, tDoklad).AdresaDorucenia?.Prevadzka
            If lPrevadzka Is Nothing Then lPrevadzka = CType(Me, tDoklad).Prevadzka
            Me.CenyNaKarte.OidPrevadzky = If(lPrevadzka?.Oid, Guid.Empty)
        End If
        ' Without a currency the context is cleared to Guid.Empty and Nothing, which marks prices
        ' as being in no foreign currency.
        If Me.Mena IsNot Nothing Then
            Me.CenyNaKarte.OidMenyZaCenu = Me.Mena.Oid
            Me.CenyNaKarte.KodMenyZaCenu = Me.Mena.KodMeny
        Else
            Me.CenyNaKarte.OidMenyZaCenu = Guid.Empty
            Me.CenyNaKarte.KodMenyZaCenu = Nothing
        End If
        Me.CenyNaKarte.CenaVypocet = DphVypocetTyp()
    End Sub

    ''' <summary>
    ''' Writes one movement on the customer card for this document. A document without an Oid or
    ''' without a card is skipped. Both amounts are rounded to 2 places away from zero, for example
    ''' 12.345 becomes 12.35 and -12.345 becomes -12.35. Nothing is written when both round to zero.
    ''' </summary>
    Public Sub ZakaznickaKartaPohybZapis(ByVal pSuma As Decimal, ByVal pObrat As Decimal)
        Dim Cislo As Int32
        Dim Uzavierka As Int32
        Dim ZKP As tZakaznickaKartaPohyb

        If Me.Oid.IsEmpty Then Exit Sub
        If Me.ZakaznickaKarta Is Nothing Then Exit Sub
        pSuma = Math.Round(pSuma, 2, MidpointRounding.AwayFromZero)
        pObrat = Math.Round(pObrat, 2, MidpointRounding.AwayFromZero)
        If pSuma = 0 AndAlso pObrat = 0 Then Exit Sub
        ' The document number is taken from the concrete type; for tDokladPEVE and tDokladODPFV
        ' the text number is converted, so a value such as "FA-12" fails the conversion and gives
        ' 0. Any other type gets 0 for both number and closing.
        If TypeOf Me Is tParagon Then
            Cislo = CType(Me, tParagon).CisloDokladu
            Uzavierka = CType(Me, tParagon).CisloUzavierky
        ElseIf TypeOf Me Is tDokladPEVE Then
            Try
                Cislo = Convert.ToInt32(CType(Me, tDokladPEVE).CisloFa)
            Catch ex As Exception
                Cislo = 0
            End Try
            Uzavierka = 0
        ElseIf TypeOf Me Is tDokladODPFV Then
            Try
                Cislo = Convert.ToInt32(CType(Me, tDokladODPFV).CisloOBJ)
            Catch ex As Exception
                Cislo = 0
            End Try
            Uzavierka = 0
        Else
            Cislo = 0
            Uzavierka = 0
        End If
        ZKP = New tZakaznickaKartaPohyb(Uow)
        ' The movement date is the current time, not the document Datum, and ROK is that time's
        ' year as text.
        ZKP.Datum = Now
        ZKP.Tabulka = Me.GetType.ToString
        ' ParagonOid holds this document's Oid whatever its type; ZakaznickaKartaPohybVratenie and
        ' ZakaznickaKartaPohybVymazat look movements up by this value.
        ZKP.ParagonOid = Me.Oid
        ZKP.CisloDokladu = Cislo
        ZKP.CisloUzavierky = Uzavierka
        ZKP.ROK = ZKP.Datum.Year.ToString
        ZKP.Suma = pSuma
        ZKP.Obrat = pObrat
        ' The movement is only added to the card's collection; it is saved when the unit of work
        ' is committed.
        Me.ZakaznickaKarta.Pohyby.Add(ZKP)
    End Sub

    ''' <summary>
    ''' Reverses every movement recorded for another document (pOid) by writing negated copies under
    ''' this document. For example, an original movement of 12.50 and 100.00 produces -12.50 and
    ''' -100.00 on this card. It queries through XPQuery on the same unit of work, and each copy
    ''' passes through ZakaznickaKartaPohybZapis with its Oid and rounding checks.
    ''' </summary>
    Public Sub ZakaznickaKartaPohybVratenie(ByVal pOid As Guid)
        Dim lista As List(Of tZakaznickaKartaPohyb)

        If Me.ZakaznickaKarta Is Nothing Then Exit Sub
        lista = (From poh In New XPQuery(Of tZakaznickaKartaPohyb)(Me.Uow)
                 Where poh.ParagonOid = pOid
                 Select poh).ToList
        For Each lZkp In lista
            ZakaznickaKartaPohybZapis(-1 * lZkp.Suma, -1 * lZkp.Obrat)
        Next
    End Sub

    ''' <summary>
    ''' Deletes every movement whose ParagonOid is this document's Oid, whatever card it belongs to;
    ''' a document without an Oid has none.
    ''' </summary>
    Public Sub ZakaznickaKartaPohybVymazat()
        Dim lista As List(Of tZakaznickaKartaPohyb)

        If Me.Oid.IsEmpty Then Exit Sub
        lista = (From poh In New XPQuery(Of tZakaznickaKartaPohyb)(Me.Uow)
                 Where poh.ParagonOid = Me.Oid
                 Select poh).ToList
        For Each lZkp In lista
            lZkp.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Base version always returns 0; subclasses override it to total items by discount name.
    ''' </summary>
    Public Overridable Function VratSumaPolozkyPodlaZlavy(ByVal pNazovPolozky As String) As Decimal
        Dim lSuma As Decimal

        lSuma = 0
        Return lSuma
    End Function

    ''' <summary>
    ''' Runs the receipt generation after every save, including the save that follows a deletion,
    ''' which VygenerujPrijemHV checks through IsDeleted.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()

        VygenerujPrijemHV()
    End Sub

    ''' <summary>
    ''' Creates, updates or deletes the tDokladPI receipt linked through PrijemHV so that it matches
    ''' the component-card quantities issued by this document.
    ''' </summary>
    Private Sub VygenerujPrijemHV()
        Dim lTypPrijemHV As tDokladTyp = Nothing
        Dim lDoklPrijHV As tDokladPI = Nothing

        ' Nothing happens unless a receipt document type is configured in the global settings.
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TypDokladuPrePrijemHV.IsEmpty Then Exit Sub


        ' Only tDokladVE and tParagon take part; invoices that are not DL, Oasis-origin receipts
        ' and invoice-payment receipts are excluded below.
        If TypeOf Me IsNot tDokladVE AndAlso TypeOf Me IsNot tParagon Then Exit Sub
        If TypeOf Me Is tDokladVE Then
            If CType(Me, tDokladPEVE)?.JeFA AndAlso Not CType(Me, tDokladVE)?.DL Then Exit Sub
        End If
        If TypeOf Me Is tDokladVE AndAlso CType(Me, tDokladVE)?.Typ?.TypPohybu?.Kod = 204 Then Exit Sub 'Odpisy
        If TypeOf Me Is tParagon AndAlso CType(Me, tParagon).Povod = tParagon.ePovod.Oasis Then Exit Sub
        If TypeOf Me Is tParagon AndAlso CType(Me, tParagon)?.TypHlavicky = tParagon.eTypHlavicky.UhradaFaktury Then Exit Sub

        ' The configured type is used for a new receipt; an existing receipt keeps its own type,
        ' read on the next lines.
        lTypPrijemHV = Uow.FindObject(Of tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid =?", AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TypDokladuPrePrijemHV))
        If PrijemHV.IsNotEmpty Then
            lDoklPrijHV = Uow.FindObjectByOid(Of tDokladPI)(PrijemHV, False)
            If lDoklPrijHV IsNot Nothing Then lTypPrijemHV = lDoklPrijHV.Typ
            ' When this document has been deleted, its receipt is deleted as well and processing
            ' stops.
            If Me.IsDeleted AndAlso lDoklPrijHV IsNot Nothing Then
                lDoklPrijHV.Delete()
                Exit Sub
            End If
        End If

        If lTypPrijemHV Is Nothing Then Exit Sub

        ' A document with no items leaves no receipt, so an existing one is deleted.
        If TypeOf Me Is tDokladVE Then
            If CType(Me, tDokladVE).Polozky.Count = 0 Then
                If lDoklPrijHV IsNot Nothing Then lDoklPrijHV.Delete()
                Exit Sub
            End If

            ' Only items that issue a positive quantity of a card with VytvoritHV set and at least
            ' one component are passed on, each as an anonymous pair of card and Vydaj_mj.
            VratPolozky(lDoklPrijHV, (From x As tPolFS In CType(Me, tDokladVE).Polozky Where x.SkladKarta?.Komponenty IsNot Nothing AndAlso x.SkladKarta.VytvoritHV AndAlso x.Vydaj > 0 AndAlso x.SkladKarta.Komponenty.Count > 0 Select New With {x.SkladKarta, x.Vydaj_mj}), lTypPrijemHV)
        Else
            If CType(Me, tParagon).Polozky.Count = 0 Then
                If lDoklPrijHV IsNot Nothing Then lDoklPrijHV.Delete()
                Exit Sub
            End If

            VratPolozky(lDoklPrijHV, (From x As tParagonPol In CType(Me, tParagon).Polozky Where x.SkladKarta?.Komponenty IsNot Nothing AndAlso x.SkladKarta.VytvoritHV AndAlso x.Vydaj > 0 AndAlso x.SkladKarta.Komponenty.Count > 0 Select New With {x.SkladKarta, x.Vydaj_mj}), lTypPrijemHV)
        End If

        ' A receipt left with no items is deleted; otherwise it is saved and the unit of work
        ' committed. An exception from the commit is caught and not rethrown, so OnSaved still
        ' completes. A receipt created inside VratPolozky is not handed back here, because Doklad
        ' is passed ByVal, so it reaches the database only through this commit.
        If lDoklPrijHV IsNot Nothing AndAlso lDoklPrijHV.Polozky.Count = 0 Then
            lDoklPrijHV.Delete()
        Else
            If lDoklPrijHV IsNot Nothing Then lDoklPrijHV.Save()
            Try
                Uow.CommitChanges()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Merges the selected items into the receipt, one line per stock card. OznacenePolozky holds
    ''' anonymous-type items typed as Object, so SkladKarta and Vydaj_mj are read by late binding.
    ''' </summary>
    Private Sub VratPolozky(ByVal Doklad As tDokladPI, ByVal OznacenePolozky As IEnumerable(Of Object), ByVal ltyp As tDokladTyp)
        Dim ZmazanePolozkyList As List(Of tPolFS)

        ' Count enumerates the query; an empty selection leaves the receipt unchanged.
        If OznacenePolozky Is Nothing OrElse OznacenePolozky.Count <= 0 Then
            Exit Sub
        End If

        ' Sums issued quantities per card; for example, two items for the same card with 2 and 3
        ' units give one entry of 5.
        Dim VratitDoKS As Dictionary(Of tKarta, Decimal) = New Dictionary(Of tKarta, Decimal)

        ZmazanePolozkyList = New List(Of tPolFS)
        For Each lPol As Object In OznacenePolozky
            If VratitDoKS.ContainsKey(lPol.SkladKarta) Then
                VratitDoKS(lPol.SkladKarta) += lPol.Vydaj_mj
            Else
                VratitDoKS.Add(lPol.SkladKarta, lPol.Vydaj_mj)
            End If
        Next
        If VratitDoKS.Count > 0 Then
            ' A missing receipt is created with a fresh Oid, the given type and this document's
            ' date, and PrijemHV is linked to it before any lines are added.
            If Doklad Is Nothing Then
                Doklad = New tDokladPI(Uow)
                Doklad.Oid = Guid.NewGuid()
                Doklad.Typ = ltyp
                Me.PrijemHV = Doklad.Oid
                Doklad.Datum = Me.Datum
            End If

            For Each riadok As KeyValuePair(Of tKarta, Decimal) In VratitDoKS
                Dim jRow = riadok
                Dim polozka As tPolFS = Nothing
                ' The existing line with the lowest iPoradieRiadku for the card is reused, and any
                ' other lines for that card are queued for deletion, so each card ends up with
                ' exactly one line.
                If Doklad.Polozky.Count > 0 Then
                    polozka = (From p As tPolFS In Doklad.Polozky() Where p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Oid = jRow.Key.Oid Order By p.iPoradieRiadku).FirstOrDefault

                    If polozka IsNot Nothing AndAlso (From p As tPolFS In Doklad.Polozky() Where p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Oid = jRow.Key.Oid AndAlso p.Oid <> polozka.Oid).Count > 0 Then
                        ZmazanePolozkyList.AddRange(From p As tPolFS In Doklad.Polozky() Where p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Oid = jRow.Key.Oid AndAlso p.Oid <> polozka.Oid)
                    End If
                End If

                ' A new line gets its unit from the card's catalog entry.
                If polozka Is Nothing Then
                    polozka = New tPolFS(Uow)
                    polozka.SetDokladFenrevel(Doklad)
                    polozka.SkladKarta = jRow.Key
                    polozka.MJ = jRow.Key.Katalog.MJ
                End If
                ' Both the received quantity in units and Prijem are set to the summed issue,
                ' replacing the previous value rather than adding to it.
                polozka.Prijem_mj = jRow.Value
                polozka.Prijem = jRow.Value
            Next

            ' Lines whose card is no longer among the selected items are queued for deletion too.
            ZmazanePolozkyList.AddRange(From p As tPolFS In Doklad.Polozky() Where Not VratitDoKS.ContainsKey(p.SkladKarta))
        End If

        ' The queued lines are deleted together; on an exception the method just returns and the
        ' lines stay.
        If ZmazanePolozkyList.Count > 0 Then
            Try
                Uow.Delete(ZmazanePolozkyList.ToList)
            Catch ex As Exception
                Exit Sub
            End Try
        End If


    End Sub
End Class
