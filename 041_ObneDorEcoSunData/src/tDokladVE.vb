' Persisted XPO business object for an outgoing stock document (Tpoh VE) that can carry the DL
' flag, the FA flag or both; it extends tDokladPEVE and is stored in that class's table. Most
' behaviour sits in the XPO lifecycle overrides. OnChanged cascades dependent fields when the
' organization, type, dates or numbers change, and OnSaving fills defaults, generates batches and,
' for movement code 203, builds the cash payment chain. OnSaved and OnDeleting clean up linked
' documents, counters and collective-invoice links. The cash chain runs NaplnHotovostnyPrijem203,
' then PridajAktualizujUhradu203, then a cash-document or money-journal writer chosen by the AppJU
' licence, and the writer copies its numbers back into CisloFa and Saldo. Several branches run
' only when a flag on SpolocneAppData is set, and AplikacnaLogikaVypnuta switches much of the
' logic off.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw

''' <summary>
''' Mapped with MapInheritanceType.ParentTable, so every persistent field below becomes a column of
''' the parent's table rather than of a separate table.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<MapInheritance(MapInheritanceType.ParentTable)>
<NazovTabulky("Doklad VE", "Doklady VE")>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Automaticky)>
Public Class tDokladVE
    Inherits tDokladPEVE

#Region "Premenne"
    <NonPersistent()>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Set only after PridajAktualizujUhradu203 has run. OnSaving checks it, so the cash payment is
    ''' built at most once per object instance, and no code in this class resets it.
    ''' </summary>
    <NonPersistent()>
    Public Uhrada203Pridana As Boolean


#End Region

#Region "Konstruktory"

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' InitValidator receives whatever PridajValidator returns for this type, not necessarily
        ' the instance created on this line.
        Dim v As ValidatorBase = ValidatorGlobal.PridajValidator(New tDokladVEValidator(GetType(tDokladVE)))
        InitValidator(v)

    End Sub

#End Region


#Region "DB Polia"

    ''' <summary>
    ''' Aggregated makes the pallet rows part of this document in XPO, so they are deleted together
    ''' with it.
    ''' </summary>
    <Association("DokladVE-PaletySSCC"), Aggregated, Nekopirovat()>
    Public ReadOnly Property PaletySSCC() As XPCollectionSun(Of tDlPaleta)
        Get
            Return GetCollection(Of tDlPaleta)("PaletySSCC")
        End Get
    End Property

    <NonPersistent()>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "NepocitatPenale", "Nepočítať penále")>
    <GroupField("Príznaky")>
    Public Property NepocitatPenale As Boolean
        Get
            ' A pending local value wins. Without one, the flag is read from Saldo, and it is
            ' False when there is no Saldo. For example, a value set before Saldo existed is
            ' returned from the field until NaplnSaldoPodlaTypuDokladu copies it over.
            If _nepocitatPenale.HasValue Then Return _nepocitatPenale.Value
            Return If(Saldo?.NepocitatPenale, False)
        End Get
        Set(value As Boolean)
            ' The setter records the change through SetPropertyValue first, so change tracking
            ' sees it. When a Saldo exists, the value is moved there and the local copy is
            ' cleared, leaving Saldo as the single holder.
            SetPropertyValue(Of Boolean?)(NameOf(NepocitatPenale), _nepocitatPenale, value)

            If Saldo IsNot Nothing Then
                Saldo.NepocitatPenale = value
                _nepocitatPenale = Nothing
            End If
        End Set
    End Property
    ''' <summary>
    ''' Nothing means no pending value, so the getter falls back to Saldo.
    ''' </summary>
    Private _nepocitatPenale As Boolean?

    ''' <summary>
    ''' A non-zero revision makes OnSaving run the pallet check in PaletySsccSluzba.OverDoklad.
    ''' </summary>
    <Nekopirovat()>
    Public Property PaletyRevizia As Long
        Get
            Return _paletyRevizia
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("PaletyRevizia", _paletyRevizia, value)
        End Set
    End Property
    Private _paletyRevizia As Long

    ''' <summary>
    ''' Limited to 20 characters. Under one SpolocneAppDataEcoSun flag it holds the linked
    ''' document's number, written by the number-sync method, and OnDeleting clears it on the linked
    ''' document.
    ''' </summary>
    <Size(20)>
    Public Property ObdobieZapozicky As String
        Get
            Return _obdobieZapozicky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("ObdobieZapozicky", _obdobieZapozicky, value)
        End Set
    End Property
    Private _obdobieZapozicky As String

    ''' <summary>
    ''' This print flag and the sent flags that follow are among the fields ORed by the
    ''' ObjednanaPreprava alias, so setting any one of them marks transport as ordered.
    ''' </summary>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "GLSTlac", "GLS - vytlačený"), GroupField("Príznaky"), Nekopirovat()>
    Public Property GLSTlac As Boolean
        Get
            Return _gLSTlac
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GLSTlac", _gLSTlac, value)
        End Set
    End Property
    Private _gLSTlac As Boolean

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "UPSTlac", "UPS - vytlačený"), GroupField("Príznaky"), Nekopirovat()>
    Public Property UPSTlac As Boolean
        Get
            Return _uPSTlac
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UPSTlac", _uPSTlac, value)
        End Set
    End Property
    Private _uPSTlac As Boolean

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "UPSPoslane", "UPS - poslaný"), GroupField("Príznaky"), Nekopirovat()>
    Public Property UPSPoslane As Boolean
        Get
            Return _uPSPoslane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UPSPoslane", _uPSPoslane, value)
        End Set
    End Property
    Private _uPSPoslane As Boolean

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "TopTransPoslane", "TopTrans - poslaný"), GroupField("Príznaky"), Nekopirovat()>
    Public Property TopTransPoslane As Boolean
        Get
            Return _TopTransPoslane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("TopTransPoslane", _TopTransPoslane, value)
        End Set
    End Property
    Private _TopTransPoslane As Boolean

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "DpdZvozovaAdresa", "DPD - zvozová adresa"), GroupField("Príznaky"), Nekopirovat()>
    Public Property DpdZvozovaAdresa As String
        Get
            Return _dpdZvozovaAdresa
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DpdZvozovaAdresa", _dpdZvozovaAdresa, value)
        End Set
    End Property
    Private _dpdZvozovaAdresa As String

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "DpdBankID", "DPD - ID banky"), GroupField("Príznaky"), Nekopirovat()>
    Public Property DpdBankID As String
        Get
            Return _dpdBankID
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DpdBankID", _dpdBankID, value)
        End Set
    End Property
    Private _dpdBankID As String

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "DpdStavDoruceniaBalika", "DPD - stav doručenia balíka"), GroupField("Príznaky"), Nekopirovat()>
    Public Property DpdStavDoruceniaBalika As eDpdStavDoruceniaBalika
        Get
            Return _dpdStavDoruceniaBalika
        End Get
        Set(value As eDpdStavDoruceniaBalika)
            SetPropertyValue(Of eDpdStavDoruceniaBalika)("DpdStavDoruceniaBalika", _dpdStavDoruceniaBalika, value)
        End Set
    End Property
    Private _dpdStavDoruceniaBalika As eDpdStavDoruceniaBalika

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "DPDPoslane", "DPD - poslaný"), GroupField("Príznaky"), Nekopirovat()>
    Public Property DPDPoslane As Boolean
        Get
            Return _DPDPoslane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DPDPoslane", _DPDPoslane, value)
        End Set
    End Property
    Private _DPDPoslane As Boolean

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "Kurier123Poslane", "123kurier - poslaný"), GroupField("Príznaky"), Nekopirovat()>
    Public Property Kurier123Poslane As Boolean
        Get
            Return _kurier123Poslane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Kurier123Poslane", _kurier123Poslane, value)
        End Set
    End Property
    Private _kurier123Poslane As Boolean

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "Kurier123CzPoslane", "123kurier CZ - poslaný"), GroupField("Príznaky"), Nekopirovat()>
    Public Property Kurier123CzPoslane As Boolean
        Get
            Return _kurier123CzPoslane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Kurier123CzPoslane", _kurier123CzPoslane, value)
        End Set
    End Property
    Private _kurier123CzPoslane As Boolean

    ''' <summary>
    ''' Unlike the neighbouring carrier fields, this amount has no Nekopirovat attribute.
    ''' </summary>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "SumaDobierkyPrePrepravu", "Suma dobierky pre prepravu"), GroupField("Príznaky")>
    Public Property SumaDobierkyPrePrepravu As Decimal
        Get
            Return _sumaDobierkyPrePrepravu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaDobierkyPrePrepravu", _sumaDobierkyPrePrepravu, value)
        End Set
    End Property
    Private _sumaDobierkyPrePrepravu As Decimal

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloBalika", "Číslo balíka"), GroupField("Balíky"), Nekopirovat()>
    Public Property CisloBalika As String
        Get
            Return _cisloBalika
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CisloBalika", _cisloBalika, value)
        End Set
    End Property
    Private _cisloBalika As String

    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CislaBalikov", "Čísla balíkov"), GroupField("Balíky"), Nekopirovat()>
    Public Property CislaBalikov As String
        Get
            Return _cislaBalikov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CislaBalikov", _cislaBalikov, value)
        End Set
    End Property
    Private _cislaBalikov As String

    ''' <summary>
    ''' Unlimited size maps to a large text column, so a label link of any length fits.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "BalikStitokUrl", "Url adresa štítka balíka"), GroupField("Balíky"), Nekopirovat()>
    Public Property BalikStitokUrl As String
        Get
            Return _balikStitokUrl
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("BalikStitokUrl", _balikStitokUrl, value)
        End Set
    End Property
    Private _balikStitokUrl As String

    ''' <summary>
    ''' Declared with Nekopirovat, like the carrier and parcel fields.
    ''' </summary>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "EmailExp1", "EmailExp1"), Nekopirovat()>
    Public Property EmailExp1 As eEmailExp1
        Get
            Return _EmailExp1
        End Get
        Set(value As eEmailExp1)
            SetPropertyValue(Of eEmailExp1)("EmailExp1", _EmailExp1, value)
        End Set
    End Property
    Private _EmailExp1 As eEmailExp1

#End Region

#Region "Zberne doklady"

    ''' <summary>
    ''' Evaluated as an XPO criterion, so it can be used in server-side filters. It compares only
    ''' the date parts, so a DatumBalikov of today at 08:00 gives True at any time today.
    ''' </summary>
    <PersistentAlias("GetDate(DatumBalikov)=GetDate(Now())")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "BalikyDnesne", "Dnešné balíky")>
    <GroupField("Balíky")>
    Public ReadOnly Property BalikyDnesne As Boolean
        Get
            Return EvaluateAlias("BalikyDnesne")
        End Get
    End Property

    ''' <summary>
    ''' True when at least one of the listed printed or sent flags is set. Because it is a
    ''' PersistentAlias, grids can filter on it without loading objects.
    ''' </summary>
    <PersistentAlias("iif(GLSTlac or UPSPoslane or DPDPoslane or Kurier123Poslane or Kurier123CzPoslane or SdsPoslane or PacketaPoslane or TopTransPoslane or CalririoPoslane,True, False)")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "ObjednanaPreprava", "Objednaná preprava")>
    Public ReadOnly Property ObjednanaPreprava As Boolean
        Get
            Return EvaluateAlias("ObjednanaPreprava")
        End Get
    End Property

    ''' <summary>
    ''' Computed in memory by FakturaMaKomoditu, so reading it loads Polozky and it cannot be used
    ''' in a database criterion.
    ''' </summary>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MaPolozku_S_Komoditou", "Má položku s komoditou")>
    <VisibleForReport()>
    Public ReadOnly Property MaPolozku_S_Komoditou As Boolean
        Get
            Return FakturaMaKomoditu()
        End Get
    End Property


    ''' <summary>
    ''' This is the collective side of the "Doklad-zberny" association: a collective invoice lists
    ''' its attached documents here, and each of them points back through ZbernaFa.
    ''' </summary>
    <Association("Doklad-zberny", GetType(tDokladVE)), GroupField("Zberné doklady"), Nekopirovat()>
    Public Overridable ReadOnly Property ZberneDl() As XPCollectionSun
        Get
            Return DirectCast(GetCollection("ZberneDl"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Setting this reference adds the document to the target's ZberneDl, and clearing it removes
    ''' the document, by XPO association rules. OnDeleting relies on this.
    ''' </summary>
    <Association("Doklad-zberny"), DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "ZbernaFa", "Zberná Fa"), GroupField("Zberné doklady"), Nekopirovat()>
    Public Property ZbernaFa As tDokladVE
        Get
            Return _ZbernaFa
        End Get
        Set(ByVal value As tDokladVE)
            SetPropertyValue(Of tDokladVE)("ZbernaFa", _ZbernaFa, value)
        End Set
    End Property
    Private _ZbernaFa As tDokladVE
#End Region

#Region "Hodnoty"

    ''' <summary>
    ''' Read-only in grids. Its value becomes the suffix of CisloDokladuPreScanVYSKLDA.
    ''' </summary>
    <ShowInGrid(InGrid.ReadOnly)>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "DavkaVyskladnenie", "Dávka pre vyskladnenie")>
    Public Property DavkaVyskladnenie As Integer
        Get
            Return _davkaVyskladnenie
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("DavkaVyskladnenie", _davkaVyskladnenie, value)
        End Set
    End Property
    Private _davkaVyskladnenie As Integer

    <ShowInGrid(InGrid.Auto)>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "InvoiceIdBase", "Invoice ID Base")>
    Public Property InvoiceIdBase As Integer
        Get
            Return _invoiceIdBase
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("InvoiceIdBase", _invoiceIdBase, value)
        End Set
    End Property
    Private _invoiceIdBase As Integer

#End Region

#Region "Aliasy pre Zalreria"

    ''' <summary>
    ''' The branches are checked in order, and the first one that matches wins. No DL and no FA
    ''' gives 'N', a credit note gives 'S', movement codes 202, 203 and 204 give 'H', collective
    ''' type 10 gives 'ZD' and 20 gives 'ZF'. After that, both flags give 'D,F', FA alone gives 'F'
    ''' and anything else gives 'D'. For example, DL=true, FA=false, code 201 and type 0 give 'D'.
    ''' </summary>
    <PersistentAlias("iif(DL=false and FA=false,'N',iif(Dobropis=true,'S',iif(Typ.TypPohybu.Kod=202 or Typ.TypPohybu.Kod=203 or Typ.TypPohybu.Kod=204,'H', iif(TypZbernehoDokladu=10,'ZD',iif(TypZbernehoDokladu=20,'ZF',iif(FA=true and DL=true,'D,F',iif(FA=true ,'F','D')))))))")>
    Public ReadOnly Property Stav As String
        Get
            Return DirectCast(EvaluateAlias("Stav"), String)
        End Get
    End Property


    ''' <summary>
    ''' Sums the items' MarzaFaNNP inside the database criterion engine.
    ''' </summary>
    <PersistentAlias("[Polozky].Sum(MarzaFaNNP)")>
    Public ReadOnly Property MarzaFaNNP As Decimal
        Get
            Return DirectCast(EvaluateAlias("MarzaFaNNP"), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' Stops at the first item whose stock card's catalog has a customs tariff with Komodita set.
    ''' Items missing a card, a catalog or a tariff are skipped, and no items gives False.
    ''' </summary>
    Public Function FakturaMaKomoditu() As Boolean
        For Each Polozka As tPolFS In Polozky
            If Polozka.SkladKarta?.Katalog IsNot Nothing AndAlso Polozka.SkladKarta.Katalog?.ColnySadzobnik IsNot Nothing Then
                If Polozka.SkladKarta.Katalog.ColnySadzobnik.Komodita = True Then Return True
            End If
        Next
        Return False
    End Function

    <VisibleForReport()>
    <ShowInGrid(InGrid.ReadOnly)>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CelkomKUhrade", "Celkom k úhrade")>
    Public ReadOnly Property CelkomKUhrade() As Decimal
        Get
            ' Takes the first entry of the base SumarPreTlac collection and casts it to
            ' tSumarPreTlac. ObrazokQR reads the same value.
            Return CType(MyBase.SumarPreTlac(0), tSumarPreTlac).CelkomKUhrade
        End Get
    End Property

    ''' <summary>
    ''' Margin of a collective invoice against the costs of its attached documents. For example,
    ''' Zaklad 1000 with two attached documents whose Naklady are 300 and 250 gives 450.
    ''' </summary>
    <PersistentAlias("Zaklad - ZberneDl[].Sum(Naklady)")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MarzaZDL", "Marža z pripojených DL")>
    Public ReadOnly Property MarzaZDL As Decimal
        Get
            Return EvaluateAlias("MarzaZDL")
        End Get
    End Property


    ''' <summary>
    ''' Purchase cost as the sum of the items' NakupnaCena. MarzaZDL sums this value over the
    ''' attached documents.
    ''' </summary>
    <PersistentAlias("Polozky[].Sum(NakupnaCena)")>
    Public ReadOnly Property Naklady As Decimal
        Get
            Return EvaluateAlias("Naklady")
        End Get
    End Property


    ''' <summary>
    ''' Builds a payment QR image for the document, or returns Nothing when no image should be
    ''' printed.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property ObrazokQR As System.Drawing.Image
        Get
            Dim Img As System.Drawing.Image = Nothing
            Dim PayNordeVio As New PayNordeVio(AplikaciaDataEcoSun, AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PouzitStarySposobPayNordeVio)
            Dim Prikaz As New Global.ObneDor.Fw.Data.NordeVio.Platba
            Dim Mena As String = String.Empty

            ' Without a customer or an own bank account there is nothing to pay into, so no image
            ' is produced.
            If Organizacia Is Nothing Then Return Nothing

            If VlastnyBU Is Nothing Then Return Nothing

            ' With the ?. chain, a missing settings object yields Nothing, which If treats as
            ' False. So the option only suppresses the image when it is present and set, and the
            ' payment form is not PP.
            If FormaUhrady <> eFormaUhrady.PP AndAlso AplikaciaDataEcoSun.Nastavenia?.NastFenrevelTlacParam?.ParamTlacDokladFA?.TlacitQRIbaPrevPrikaz Then Return Nothing

            ' Zero and negative amounts due both produce no image.
            If Not CType(MyBase.SumarPreTlac(0), tSumarPreTlac).CelkomKUhrade > 0 Then Return Nothing

            Dim CastkaUhrady As Decimal

            ' For print id 132 the amount due comes from the print summary in the home currency.
            ' Otherwise the document currency is used with CmCelkom, or Celkom when CmCelkom is
            ' zero. For example, CmCelkom 0 and Celkom 100 give 100.
            If IdTlace = 132 Then
                If AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena IsNot Nothing Then
                    Mena = AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.KodMeny
                End If
                CastkaUhrady = CType(MyBase.SumarPreTlac(0), tSumarPreTlac).CelkomKUhrade
            Else
                If Me.Mena IsNot Nothing Then
                    Mena = Me.Mena.KodMeny
                End If
                CastkaUhrady = If(Me.CmCelkom <> 0, Me.CmCelkom, Me.Celkom)
            End If

            Mena.IfEmpty("EUR")

            ' The order is paid into the own bank account, identified by its IBAN and its Swift
            ' code as BIC.
            Prikaz.IBAN = VlastnyBU.IBAN
            Prikaz.BIC = VlastnyBU.Swift
            Prikaz.Suma = CastkaUhrady
            Prikaz.Mena = Mena

            ' An empty VS falls back to the invoice number as text. For example, CisloFa 2024001
            ' with no VS gives "2024001".
            Prikaz.VariabilnySymbol = If(VS.IsNotEmpty(), VS, CisloFa.ToString())
            Prikaz.MenoPrijemcu = VlastnaOrganizacia?.Nazov

            Img = PayNordeVio.ObrazokQR(Prikaz)

            Return Img
        End Get
    End Property

    Public Overrides ReadOnly Property KontaciePreTlac As XPCollectionSun(Of tKontacia)
        Get
            Return GetKontacieFA()
        End Get
    End Property

    Public Overrides ReadOnly Property KontaciePreTlacSkl As XPCollectionSun(Of tKontacia)
        Get
            Return GetKontacieSkl()
        End Get
    End Property

    <VisibleForReport()>
    Public ReadOnly Property FormaUhradyPreTlac() As String
        Get
            ' Gives the enum's description text instead of its member name, for reports.
            Return EnumHelper.GetDescription(FormaUhrady)
        End Get
    End Property

    <NonPersistent, ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloDokladuPreScan", "Číslo dokladu pre skener"), GroupField("Čísla")>
    Public Overrides ReadOnly Property CisloDokladuPreScan As String
        Get
            ' Scanner code built from the document number; for example, Cislo 1234 gives
            ' "VE-1234". The variants below append a "~" suffix to this value.
            Return $"VE-{Cislo}"
        End Get
    End Property
    <NonPersistent, ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloDokladuPreScanSPDLA", "Číslo dokladu pre skener, SP DL A"), GroupField("Čísla")>
    Public ReadOnly Property CisloDokladuPreScanSPDLA As String
        Get
            ' For Cislo 1234 this gives "VE-1234~SPDL|A", and the B variant differs only in its
            ' last letter.
            Return $"{CisloDokladuPreScan}~SPDL|A"
        End Get
    End Property

    <NonPersistent, ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloDokladuPreScanSPDLB", "Číslo dokladu pre skener, SP DL B"), GroupField("Čísla")>
    Public ReadOnly Property CisloDokladuPreScanSPDLB As String
        Get
            Return $"{CisloDokladuPreScan}~SPDL|B"
        End Get
    End Property

    <NonPersistent, ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloDokladuPreScanSPFA", "Číslo dokladu pre skener, SP FA"), GroupField("Čísla")>
    Public ReadOnly Property CisloDokladuPreScanSPFA As String
        Get
            Return $"{CisloDokladuPreScan}~SPFA"
        End Get
    End Property

    <NonPersistent, ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloDokladuPreScanSPFAA", "Číslo dokladu pre skener, SP FA A"), GroupField("Čísla")>
    Public ReadOnly Property CisloDokladuPreScanSPFAA As String
        Get
            Return $"{CisloDokladuPreScan}~SPFA|A"
        End Get
    End Property

    <NonPersistent, ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloDokladuPreScanSPFAB", "Číslo dokladu pre skener, SP FA B"), GroupField("Čísla")>
    Public ReadOnly Property CisloDokladuPreScanSPFAB As String
        Get
            Return $"{CisloDokladuPreScan}~SPFA|B"
        End Get
    End Property

    <NonPersistent, ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloDokladuPreScanSPVP", "Číslo dokladu pre skener, SP VP"), GroupField("Čísla")>
    Public ReadOnly Property CisloDokladuPreScanSPVP As String
        Get
            Return $"{CisloDokladuPreScan}~SPVP"
        End Get
    End Property


    <NonPersistent, ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "CisloDokladuPreScanVYSKLDA", "Číslo dokladu pre skener, vyskladnenie dávky"), GroupField("Čísla")>
    Public ReadOnly Property CisloDokladuPreScanVYSKLDA As String
        Get
            ' For Cislo 1234 and DavkaVyskladnenie 7 this gives "VE-1234~VYSKLDA|7". A zero batch
            ' still adds "|0".
            Return $"{CisloDokladuPreScan}~VYSKLDA|{DavkaVyskladnenie}"
        End Get
    End Property

    ''' <summary>
    ''' Not stored. When set, OnDeleting rolls back the invoiced state of the device counters this
    ''' document's items refer to.
    ''' </summary>
    <NonPersistent()>
    Public Property ZmenitStavyNaPocitadlach As Boolean

    ''' <summary>
    ''' Text made of the route date in the current culture's short date format, a space and the
    ''' trimmed route code. A missing part leaves the space, so a route with only the code "R1"
    ''' gives " R1", and no route gives an empty string.
    ''' </summary>
    <NonPersistent()>
    Public ReadOnly Property RozvozKodDatum As String
        Get
            Dim DatumRozvozu As String = String.Empty
            Dim KodRozvozu As String = String.Empty

            If Rozvoz Is Nothing Then Return String.Empty

            If Rozvoz.DatumRozvoz.IsNotEmpty Then DatumRozvozu = Rozvoz.DatumRozvoz.ToString("d")

            If Rozvoz.Kod.IsNotEmpty Then KodRozvozu = Rozvoz.Kod.Trim()

            Return String.Format("{0} {1}", DatumRozvozu, KodRozvozu)
        End Get
    End Property


#End Region

#Region "XP funkcie"
    ''' <summary>
    ''' Detaches everything linked to the document before the base delete, so no collective links
    ''' point at a deleted row.
    ''' </summary>
    Protected Overrides Sub OnDeleting()

        Dim DL As tDokladVE
        ' For a collective invoice the attached documents are walked from the end. Clearing
        ' ZbernaFa removes each one from ZberneDl through the association, so a forward index
        ' would skip entries. Each one also goes back to the plain type and loses the collective
        ' links on its items.
        If TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
            Dim Pocet As Integer = ZberneDl.Count
            Dim PocetMazanychPol As Integer = 0

            For i = Pocet - 1 To 0 Step -1
                DL = ZberneDl(i)
                DL.ZbernaFa = Nothing
                DL.TypZbernehoDokladu = eTypZbernyDoklad.Doklad
                PocetMazanychPol = DL.Polozky.Count

                For Each pol As tPolFS In DL.Polozky
                    pol.ZbernaPolozka = Nothing
                Next
            Next

            ' Collective items of this invoice lose their links to the source items, and summary
            ' and collective items also lose their link to the source document.
            For Each lPolozka As tPolFS In Polozky
                lPolozka.ZbernaPolozka = Nothing

                If lPolozka.TypZbernejPolozky = eTypZbernaPolozka.SumarnaPolozka Then
                    lPolozka.ZbernyDL = Nothing
                Else
                    If lPolozka.TypZbernejPolozky = eTypZbernaPolozka.ZbernaPolozka Then
                        lPolozka.ZbernaPolozka = Nothing
                        lPolozka.ZbernyDL = Nothing
                    End If
                End If
            Next
        Else
            ' ToList takes a snapshot because clearing ZbernaFa shrinks ZberneDl. Switching off
            ' application logic on each document stops its own OnChanged from cascading while it
            ' is detached.
            For Each dlVym As tDokladVE In ZberneDl.Cast(Of tDokladVE).ToList
                dlVym.AplikacnaLogikaVypnuta = True
                dlVym.ZbernaFa = Nothing
            Next
        End If

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelvino Then
            ' Pelvino: the linked slip loses its GeneratorFaOid link and its
            ' ObdobieZapozicky.
            Dim vydajka As tDokladVE = Uow.GetObjectByKey(Of tDokladVE)(GeneratorFaOid)

            If vydajka IsNot Nothing Then
                vydajka.GeneratorFaOid = Nothing
                vydajka.ObdobieZapozicky = Nothing
            End If
        End If

        ' Counter rollback applies only to documents generated with a GeneratorFaOid.
        If Me.ZmenitStavyNaPocitadlach Then
            If Me.GeneratorFaOid <> Guid.Empty Then
                ' For each item with a ProtiOid that resolves to an existing tZariadeniePocitadlo,
                ' FakturovanyStav is set back to FakturovanyStavPred1. For example, a counter at
                ' 500 with a previous value of 420 returns to 420.
                Me.Polozky.Cast(Of tPolFS).Where(Function(p) p.ProtiOid <> Guid.Empty).Select(Function(p) New With {.Pocitadlo = Uow.GetObjectByKey(Of tZariadeniePocitadlo)(p.ProtiOid)}).Where(Function(p) p.Pocitadlo IsNot Nothing).Distinct().ToList().ForEach(Sub(x) x.Pocitadlo.FakturovanyStav = x.Pocitadlo.FakturovanyStavPred1)
            End If
        End If


        ' The base delete runs last, after all links have been cleared.
        MyBase.OnDeleting()

    End Sub

    ''' <summary>
    ''' Cascades dependent fields when single properties change. Most steps end with EndEdit, and
    ''' the base handler always runs at the end.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, oldValue As Object, newValue As Object)
        ' Under one flag, for movement codes 202 and 204, ZauctFa cannot be switched from True to
        ' False: the setter is reverted at once. This runs before the AplikacnaLogikaVypnuta
        ' check, so it applies even when logic is off. The re-entrant call sees False changing to
        ' True and does nothing further.
        If Uow.AplikaciaData.SpolocneAppData.Benzol AndAlso propertyName = "ZauctFa" Then
            If Typ?.TypPohybu.Kod = 202 OrElse Typ?.TypPohybu.Kod = 204 Then
                If CBool(oldValue) And Not CBool(newValue) Then ZauctFa = True
            End If
        End If

        ' With logic off, only the base handler runs, so none of the cascades below happen.
        If Me.AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        If Uow.AplikaciaData.SpolocneAppData.SelriNix Then
            ' SelriNix: for non-invoices, Priznak1 shows whether the document is attached to a
            ' collective invoice. For delivery notes it follows FA.
            If propertyName = "ZbernaFa" AndAlso FA = False Then
                Me.Priznak1 = (ZbernaFa IsNot Nothing)
            End If

            If propertyName = "FA" AndAlso Me.DL = True Then Me.Priznak1 = Me.FA
        End If

        If propertyName = NameOf(CisloFa) Then
            ' For Daldavan documents with orders, VS is kept as set. Otherwise it follows the
            ' invoice number.
            If AplikaciaDataEcoSun.SpolocneAppData.Daldavan AndAlso Objednavky.Count > 0 Then
                'nedelaj nix
            Else
                Me.VS = Me.CisloFa.ToString
            End If
            ' A change of either CisloFa or Cislo re-syncs ObdobieZapozicky with the linked
            ' document through the method below.
            PelvinoZmenCiloProtidokladu()
        End If

        If propertyName = NameOf(Cislo) Then
            PelvinoZmenCiloProtidokladu()
        End If

        If propertyName = "Organizacia" Then

            ' A new non-null organization brings its defaults. Doprava is copied only for new
            ' records, while the bank account, type, due days, route and the CisloOP code are
            ' refreshed on every change.
            Dim lOrganizacia As tOrganizacia = CType(newValue, tOrganizacia)
            If lOrganizacia IsNot Nothing Then
                If Me.NovyZaznam Then
                    If lOrganizacia.Doprava IsNot Nothing Then Me.Doprava = lOrganizacia.Doprava
                End If

                ' NastavVlastnyBU receives the type as it is before NastavTyp runs.
                ' NastavSplatnostDni reads Me.Typ after it, so due days follow whatever type
                ' NastavTyp set.
                Me.NastavVlastnyBU(lOrganizacia, Me.Typ)
                Me.NastavTyp(lOrganizacia.TypDokladuVE)
                Me.NastavSplatnostDni(lOrganizacia, Me.Typ, False, Me.Zakazka)
                Me.NastavRozvozPodlaOrganizacie(lOrganizacia, Nothing)
                NastavKodWelnedor(lOrganizacia)
                MyBase.EndEdit()
            End If

            ' Evvevio: the case is cleared on any organization change, including a change to
            ' Nothing.
            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evvevio Then
                Zakazka = Nothing
                MyBase.EndEdit()
            End If

        End If

        ' Due days are recomputed from the new case passed in newValue, together with the current
        ' organization and type.
        If propertyName = "Zakazka" Then
            Dim lPripad As tPripad = CType(newValue, tPripad)

            Me.NastavSplatnostDni(Me.Organizacia, Me.Typ, False, lPripad)
        End If

        ' The route follows the delivery address's Prevadzka, which is Nothing when there is no
        ' address.
        If propertyName = "AdresaDorucenia" Then Me.NastavRozvozPodlaOrganizacie(Nothing, Me.AdresaDorucenia?.Prevadzka)

        ' A new type recomputes due days, the analytic account and the payment form, where the
        ' payment form changes only for new records.
        If propertyName = "Typ" Then
            Dim lOldTyp As tDokladTyp = CType(oldValue, tDokladTyp)
            Dim lNewTyp As tDokladTyp = CType(newValue, tDokladTyp)

            If lNewTyp IsNot Nothing Then
                Me.NastavSplatnostDni(Me.Organizacia, lNewTyp, False, Me.Zakazka)
                Me.NastavUcetAnalytika()
                Me.NastavFormuUhrady()

                ' These steps need both the old and the new type. Leaving code 202 removes the
                ' open register receipt, and switching from 201 to 202 moves the dates to now when
                ' the VAT report covering Datum is closed.
                If lOldTyp IsNot Nothing Then
                    VymazZaznamuHotovostShop(lOldTyp, lNewTyp)

                    If lOldTyp.TypPohybu.Kod = 201 AndAlso lNewTyp.TypPohybu.Kod = 202 Then
                        Dim uzavrety As tDphVykaz = DataSpolfunEcoSun.ExistujeVykazPreZaznam(Datum, Uow)
                        ' A missing report makes uzavrety?.Uzavrety Nothing, which If treats as
                        ' False, so the dates are kept.
                        If uzavrety?.Uzavrety Then
                            Datum = DateTime.Now
                            DatumDanPln = DateTime.Now
                        End If
                    End If

                End If

                MyBase.EndEdit()
            End If
        End If

        ' Due days are recomputed only when none are set, so a manually entered non-zero value
        ' survives a new DatumV. The due date is then always recomputed.
        If propertyName = "DatumV" Then

            If SplatnostDni = 0 Then
                Me.NastavSplatnostDni(Me.Organizacia, Me.Typ, False, Me.Zakazka)
            End If

            Me.NastavDatumSplatnosti(Me.Typ, False)

            MyBase.EndEdit()
        End If

        If propertyName = "FA" Then
            If Me.oAplikaciaData.SpolocneAppData.Jaldebex Then
                ' Jaldebex: turning FA on stamps DatumV with the current time.
                If Me.FA Then Me.DatumV = Now
            End If
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Under one flag, CisloOP becomes the current user's Id, a dash and the Kod of the
    ''' organization's RiadiacaOsoba, both read by member name. For example, user Id 5 and Kod "AB"
    ''' give "5-AB". Without a controlling person, CisloOP is left unchanged.
    ''' </summary>
    Private Sub NastavKodWelnedor(ByVal lNewOrg As tOrganizacia)
        If oAplikaciaData.SpolocneAppData.Welnedor Then
            If lNewOrg IsNot Nothing Then
                Dim lred As tOsoba = CType(lNewOrg.GetMemberValue("RiadiacaOsoba"), tOsoba)
                If lred IsNot Nothing Then
                    Dim lKod As String = CStr(lred.GetMemberValue("Kod"))
                    Dim lUser = CType(oAplikaciaData.AktualnyUzivatel, tUzivatelBase).Id
                    Me.CisloOP = lUser & "-" & lKod
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Pelvino: this document and its linked slip swap numbers into ObdobieZapozicky. A
    ''' virtual non-invoice side gives its Cislo, any other side gives its CisloFa. No linked
    ''' slip or no Typ leaves both unchanged.
    ''' </summary>
    Private Sub PelvinoZmenCiloProtidokladu()
        If Me.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Pelvino Then
            Dim vydajka As tDokladVE = Uow.GetObjectByKey(Of tDokladVE)(GeneratorFaOid)

            If Typ IsNot Nothing AndAlso vydajka IsNot Nothing Then
                ' For example, this document has FA False, a virtual type and Cislo 50, and the
                ' linked document has CisloFa 900. The linked document gets "50" and this one gets
                ' "900".
                If FA = False AndAlso Typ.VirtualnyDoklad Then
                    vydajka.ObdobieZapozicky = Cislo.ToString
                    ObdobieZapozicky = vydajka.CisloFa.ToString
                Else
                    vydajka.ObdobieZapozicky = CisloFa.ToString

                    If vydajka.Typ IsNot Nothing AndAlso vydajka.Typ.VirtualnyDoklad AndAlso vydajka.FA = False Then
                        ObdobieZapozicky = vydajka.Cislo.ToString
                    Else
                        ObdobieZapozicky = vydajka.CisloFa.ToString
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The base delete runs first. For movement code 203 the cash document tied to this document is
    ''' then removed. A missing type or movement makes the comparison Nothing, so nothing more
    ''' happens.
    ''' </summary>
    Public Overrides Sub Delete()

        MyBase.Delete()

        If Me.Typ?.TypPohybu?.Kod = 203 Then VymazHotPokladDoklad()

    End Sub

    ''' <summary>
    ''' The order matters: the pallet check and the batch generation run before the base save, and
    ''' defaults and the cash payment run after it. The pallet check is skipped for deleted objects
    ''' and when logic is off.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta = False AndAlso IsDeleted = False Then
            If PaletyRevizia <> 0 Then PaletySsccSluzba.OverDoklad(Me)
        End If
        If CType(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pelvino Then
            If Me.Typ IsNot Nothing AndAlso Me.Typ.VirtualnyDoklad Then
                ' Under one flag, documents of a virtual type are taken out of stock on every
                ' save.
                Me.VyradZoSkladu()
            End If
        End If
        If CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.DoplnatSarzeVE Then
            ' Batches are generated only for new records when the DoplnatSarzeVE setting is on, so
            ' later saves do not re-allocate them.
            If NovyZaznam Then SarzeGeneruj()
        End If
        MyBase.OnSaving()

        ' An invoice with an empty VS takes its invoice number, the same rule OnChanged applies
        ' when CisloFa changes.
        If FA = True And DataSpolFun.MaHodnotu(VS) = False Then Me.VS = Me.CisloFa.ToString
        ' Comparing a Date with Nothing tests for the default Date value, so an unset transport
        ' date takes the tax point date.
        If DatumDopravy = Nothing Then DatumDopravy = DatumDanPln


        ' The transport place is filled only when empty. The delivery address is preferred, then
        ' the billing address, and the text is cut to 100 characters.
        If String.IsNullOrEmpty(MiestoDopravy) Then
            If AdresaDorucenia IsNot Nothing Then
                MiestoDopravy = Left(AdresaDorucenia.CelaAdresabezBezPSC, 100)
            ElseIf FakturacnaAdresa IsNot Nothing Then
                MiestoDopravy = Left(FakturacnaAdresa.CelaAdresabezBezPSC, 100)
            End If
        End If

        If CType(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
            ' Under one flag, VfpSumaDphS holds Zaklad per minute of unloading, rounded to 2
            ' places with midpoints away from zero. For example, Zaklad 100 over 3 minutes gives
            ' 33.33, and zero minutes gives 0 instead of a division error.
            If TrvanieVykladkyVMin <> 0 Then
                VfpSumaDphS = Zaklad / TrvanieVykladkyVMin
                VfpSumaDphS = Math.Round(VfpSumaDphS, 2, MidpointRounding.AwayFromZero)
            Else
                VfpSumaDphS = 0
            End If
        End If

        ' Uhrada203Pridana stops a second save of the same instance from building the cash payment
        ' again.
        If Not AplikacnaLogikaVypnuta AndAlso Not Uhrada203Pridana Then NaplnHotovostnyPrijem203()

        KontrolaA2DPH()

        If CType(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pelvino Then
            ' Under one flag, scanned quantities are reset when a document that was and stays a DL
            ' becomes an invoice on this save, that is, when FA is set and FAPred is not.
            If DL AndAlso DLPred AndAlso FA AndAlso Not FAPred Then
                For Each el As tPolFS In Polozky
                    el.MnozstvoScan = 0
                Next
            End If
        Else
            If CType(Me.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Jaldebex Then
                If Dobropis Then
                    ' The original invoice is matched by comparing CisloFa as text with
                    ' CisloPovodnejFA. The lookup is a function so that the same query can run
                    ' against another year's unit of work.
                    Dim najdiPovodnuFA = Function(lUow As UnitOfWorkEcoSun) (From x In New XPQuery(Of tDokladVE)(lUow) Where x.CisloFa.ToString = CisloPovodnejFA).FirstOrDefault
                    Dim dp As tDokladVE = najdiPovodnuFA(Uow)

                    ' When the current year has no match, the search moves to the previous year.
                    ' For a calendar year that is Rok minus 1; otherwise it is the year
                    ' ROTDict.PredoslyRok returns. If no year matches, the save is aborted with
                    ' the special error prefix.
                    If dp Is Nothing Then
                        If Uow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                            dp = najdiPovodnuFA(Uow.DajUowRok(Uow.AplikaciaDataEcoSun.RokAkoInt() - 1, False, "1"))
                        Else
                            Dim LRok As AppRok = Uow.AplikaciaDataEcoSun.ROTDict.PredoslyRok(Uow.AplikaciaDataEcoSun.ROT.AppRok)
                            If LRok IsNot Nothing Then
                                dp = najdiPovodnuFA(Uow.DajUowRok(LRok.Rok, False, "1"))
                            End If
                        End If

                        If dp Is Nothing Then
                            Throw New Exception($"{GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace}Nenašla sa pôvodná FA")
                        End If
                    End If

                    ' Only a full credit note resets the marks. For example, an original Celkom of
                    ' 250 against a credit Celkom of -250 clears OznacF on the tPolOPF rows
                    ' referenced by the original's items, while -100 leaves them unchanged.
                    If Celkom * -1 = dp.Celkom Then
                        For Each el As tPolFS In dp.Polozky
                            Dim r As tPolOPF = (From x In New XPQuery(Of tPolOPF)(Uow) Where x.Oid = el.PolozkaPFOid).FirstOrDefault

                            If r IsNot Nothing Then
                                r.SetMemberValue("OznacF", "")
                            End If
                        Next
                    End If
                End If
            End If
        End If

        If oAplikaciaData.SpolocneAppData.Welbenex Then
            ' Under one flag, a change to any field in the three restricted lists resets the
            ' approval state. Or evaluates all three checks.
            If NiektorePoleZoZoznamuBoloZmenene(ZakazanePoliaDPH) _
                Or NiektorePoleZoZoznamuBoloZmenene(ZakazanePoliaZauctFa) _
                Or NiektorePoleZoZoznamuBoloZmenene(ZakazanePoliaZauctSkl) Then

                StavSchvalenia = eWfsStavZaznamu.Žiadny
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only items whose catalog has MaSarze get batch rows. Items without a card or a catalog are
    ''' skipped.
    ''' </summary>
    Private Sub SarzeGeneruj()
        For Each Polozka As tPolFS In Polozky
            If Polozka.SkladKarta?.Katalog Is Nothing Then
                Continue For
            End If
            If Not Polozka.SkladKarta.Katalog.MaSarze Then Continue For
            SarzeGenerujPolozka(Polozka)
        Next
    End Sub
    ''' <summary>
    ''' Allocates the quantity still unassigned to batches, using those in stock with the earliest
    ''' expiry first. For example, Mnozstvo 10 with 2 already assigned leaves 8; batches holding 5
    ''' and 6, in expiry order, get 5 and 3. When stock runs out, the rest stays unassigned and no
    ''' error is raised.
    ''' </summary>
    Private Sub SarzeGenerujPolozka(pPol As tPolFS)
        Dim Mnozstvo As Decimal = pPol.Mnozstvo
        Dim SarzaPol As tPolFsSarza

        Dim Zostatok As Decimal = Mnozstvo - pPol.Sarze.OfType(Of tPolFsSarza).Sum(Function(x) x.Vydaj_mj)
        Dim VydajSarze As Decimal
        For Each Sarza In pPol.SkladKarta.StavySarze.Where(Function(x) x.Stav12 > 0).OrderBy(Function(x) x.Exspiracia)
            If Not Zostatok > 0 Then Exit For
            If Sarza.Stav12 >= Zostatok Then
                VydajSarze = Zostatok
                Zostatok = 0
            Else
                VydajSarze = Sarza.Stav12
                Zostatok -= VydajSarze
            End If
            SarzaPol = New tPolFsSarza(Uow)
            SarzaPol.Sarza = Sarza.Sarza
            SarzaPol.Exspiracia = Sarza.Exspiracia
            SarzaPol.DatumVyroby = Sarza.DatumVyroby
            SarzaPol.Vydaj_mj = VydajSarze
            SarzaPol.UDI = Sarza.UDI
            pPol.Sarze.Add(SarzaPol)
        Next
    End Sub

    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()

        ' A PDF is generated only when a generator delegate is registered, an output path is
        ' configured and the object has changes. The path is stored on the document through
        ' Retazce.AddBs before the delegate is called.
        If FuncGenerujUlozPDF IsNot Nothing AndAlso (AplikaciaDataEcoSun?.Nastavenia?.GlobalOasis?.CestaPreGenerovaniePDF <> String.Empty AndAlso Me.MaZmeny) Then
            CestaPreGenerovaniePDF = Retazce.AddBs(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF)
            FuncGenerujUlozPDF.Invoke(Me)
        End If

#Region "Elvetra"
        ' Under one flag, a saved document may close its service case.
        If Uow.AplikaciaDataEcoSun.SpolocneAppData.Elvetra Then
            ServisnyPripadElvetra()
        End If
#End Region

    End Sub

    ''' <summary>
    ''' For a service case not already in the invoiced state, the case moves to the tStavPripadu
    ''' named "Vyfakturované" once any tSaldo refers to it. CommitChanges then runs on the whole
    ''' unit of work from inside OnSaved.
    ''' </summary>
    Private Sub ServisnyPripadElvetra()
        If Me.Zakazka?.Typ = eTypPripadu.Servis Then
            Const VyfakturovanyPripad As String = "Vyfakturované"
            If Me.Zakazka.Stav?.Stav <> VyfakturovanyPripad Then
                If (From d In Uow.Query(Of tSaldo)() Where d.Zakazka.Oid = Me.Zakazka.Oid).Any Then
                    Dim Zard As tStavPripadu = Uow.FindObject(Of tStavPripadu)(CriteriaOperator.Parse("Stav=?", VyfakturovanyPripad))
                    If Zard IsNot Nothing Then
                        Me.Zakazka.Stav = Zard
                        Uow.CommitChanges()
                    End If
                End If
            End If
        End If
    End Sub
#End Region


#Region "Uhr. z obj. k des. 203"

    ''' <summary>
    ''' The cash payment is the first Saldo payment whose Tabulka contains the journal type name
    ''' under the AppJU licence, or the cash-document type name otherwise. PridajAktualizujUhradu203
    ''' writes the full type name, which contains these short names, so it matches its own rows.
    ''' There is no result without a Saldo or with an empty Saldo.Tabulka.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property Uhrada203 As tSaldoPol
        Get
            If Saldo Is Nothing Then Return Nothing
            If Saldo.Tabulka.IsEmpty Then Return Nothing
            If CType(oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
                Return (From s As tSaldoPol In Saldo.Uhrady Where s.Tabulka?.Contains(NameOf(tPenaznyDennik)) Select s).FirstOrDefault
            Else
                Return (From s As tSaldoPol In Saldo.Uhrady Where s.Tabulka?.Contains(NameOf(tPokladnicnyDoklad)) Select s).FirstOrDefault
            End If
        End Get
    End Property

    ''' <summary>
    ''' Cache for the cash-document line. It is filled on first read or by the cash writers, and it
    ''' is not refreshed from Uhrada203 once set.
    ''' </summary>
    Private _PokladnaPol203 As tPokladnicnyDokladPol

    <NonPersistent>
    Public ReadOnly Property PokladnaPol203 As tPokladnicnyDokladPol
        Get
            If _PokladnaPol203 Is Nothing And Uhrada203 IsNot Nothing Then _PokladnaPol203 = Uhrada203.PokladnicnyDokladPol
            Return _PokladnaPol203
        End Get
    End Property

    ''' <summary>
    ''' Cache for the money-journal line, filled the same way. VytvorPD also sets it when it creates
    ''' a new line.
    ''' </summary>
    Private _PenaznyDennikPol203 As tPenaznyDennik

    <NonPersistent>
    Public ReadOnly Property PenaznyDennikPol203 As tPenaznyDennik
        Get
            If _PenaznyDennikPol203 Is Nothing And Uhrada203 IsNot Nothing Then _PenaznyDennikPol203 = Uhrada203.PenaznyDennikPol
            Return _PenaznyDennikPol203
        End Get
    End Property

    ''' <summary>
    ''' Also feeds the MaUzatvorenyParagon alias, which treats this flag alone as a closed receipt.
    ''' </summary>
    Private _maUzatvorenyParagonZFoxky As Boolean
    <ShowInGrid(InGrid.Hidden)>
    <Nekopirovat()>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MaUzatvorenyParagonZFoxky", "Paragón uzatvorený v starom programe")>
    Public Property MaUzatvorenyParagonZFoxky() As Boolean
        Get
            Return _maUzatvorenyParagonZFoxky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("MaUzatvorenyParagonZFoxky", _maUzatvorenyParagonZFoxky, value)
        End Set
    End Property

#End Region


#Region "Mozaikar a Sklad shop"

    ''' <summary>
    ''' IsNull turns the empty sum of a document without items into 0.
    ''' </summary>
    <PersistentAlias("IsNull([Polozky].Sum(MarzaZNakupnejRezervacie),0m)")>
    <GroupField("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MarzaZNakupnejRezervacie", "Marža z nákupnej rezervácie")>
    Public ReadOnly Property MarzaZNakupnejRezervacie As Decimal
        Get
            Return EvaluateAlias("MarzaZNakupnejRezervacie")
        End Get
    End Property

    ''' <summary>
    ''' Jednorazová kalkulácia tzn. (cena nákupná * množstvo) - (cena nákupnej rezervácie * množstvo)
    ''' </summary>
    <PersistentAlias("[Polozky].Sum(MarzaVociNakupu)")>
    <GroupField("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MarzaVociNakupu", "Marža voči nákupu")>
    Public ReadOnly Property MarzaVociNakupu As Decimal
        Get
            Return EvaluateAlias("MarzaVociNakupu")
        End Get
    End Property

    ''' <summary>
    ''' Celková kalkulácia tzn. (cena nákupná * množstvo) - (cena nákupnej rezervácie * nákup. množstvo rezervácie)
    ''' </summary>
    <PersistentAlias("[Polozky].Sum(MarzaVociNakupuCelkom)")>
    <GroupField("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MarzaVociNakupuCelkom", "Marža voči nákupu celkom")>
    Public ReadOnly Property MarzaVociNakupuCelkom As Decimal
        Get
            Return EvaluateAlias("MarzaVociNakupuCelkom")
        End Get
    End Property

    ''' <summary>
    ''' Guarded against a zero base. For example, a margin of 150 on Zaklad 1000 gives 15.
    ''' </summary>
    <PersistentAlias("Iif([Zaklad]=0, 0, [MarzaVociNakupuCelkom] / [Zaklad] * 100)")>
    <GroupField("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "PercentoMarzeVociNakupuCelkom", "Percento marže voči nákupu celkom")>
    Public ReadOnly Property PercentoMarzeVociNakupuCelkom As Decimal
        Get
            Return EvaluateAlias("PercentoMarzeVociNakupuCelkom")
        End Get
    End Property

    <PersistentAlias("[Polozky].Sum(MarzaVociNakupuOnCelkom)")>
    <GroupField("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MarzaVociNakupuOnCelkom", "Marža voči nákupu s ON")>
    Public ReadOnly Property MarzaVociNakupuOnCelkom As Decimal
        Get
            Return EvaluateAlias("MarzaVociNakupuOnCelkom")
        End Get
    End Property

    <PersistentAlias("Iif([Zaklad]=0, 0, [MarzaVociNakupuOnCelkom] / [Zaklad] * 100)")>
    <GroupField("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "PercentoMarzeVociNakupuOnCelkom", "Percento marže voči nákupu s ON")>
    Public ReadOnly Property PercentoMarzeVociNakupuOnCelkom As Decimal
        Get
            Return EvaluateAlias("PercentoMarzeVociNakupuOnCelkom")
        End Get
    End Property

    <GroupField("Sumár")>
    <ShowInGrid(InGrid.ReadOnly)>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MarzaFAzANcON", "Marža voči aktuálnej nákupnej cene s ON")>
    Public ReadOnly Property MarzaFAzANcON As Decimal
        Get
            ' Summed in memory over the items, so it cannot be used in database criteria.
            Return Polozky.Cast(Of tPol).Sum(Function(x) x.MarzaFAzANcON)
        End Get
    End Property

    <GroupField("Sumár")>
    <ShowInGrid(InGrid.ReadOnly)>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "PercentoMarzeFAzANcON", "Percento marže FA voči aktuálnej nákupnej cene s ON")>
    Public ReadOnly Property PercentoMarzeFAzANcON As Decimal
        Get
            ' A zero base returns 0 instead of dividing.
            If Zaklad = 0 Then Return 0
            Return (MarzaFAzANcON / Zaklad) * 100
        End Get
    End Property

    ''' <summary>
    ''' Kontrola, či nastala situácia keď sa priplatilo menej ako bolo vo FA-diely. Následne je to potrebné opraviť na doklade do CR dobropisom.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub KontrolaA2DPH()
        'A2DPH
        If Me.Dobropis Then Exit Sub

        ' The check runs only when the document has a non-zero CelkomPDF. It marks VAT lines as
        ' credit lines when the quantities or bases of their group add up below zero.
        If Me.CelkomPDF <> 0 Then
            Dim SumaPolozkaNieJeDobropis As Decimal
            Dim SumaPolozkaJeDobropis As Decimal
            Dim VybranyDokladPDF As tDokladPDF
            Dim PovodnaPolozkaPDF As tDph

            ' Credit and shop-return lines are skipped and are never re-marked here. The remaining
            ' lines need both a customs tariff and a unit.
            For Each lPolozka As tDph In Me.DphPolozky
                If lPolozka.CharakterPolozky = eCharakterPolozkyDph.Dobropis OrElse
                    lPolozka.CharakterPolozky = eCharakterPolozkyDph.VratenieTovaruShop Then Continue For

                If lPolozka.ColnySadzobnik IsNot Nothing AndAlso lPolozka.MJ IsNot Nothing Then
                    ' A group is formed by the first four characters of the tariff code and the
                    ' same MJ object. For example, lines with quantities 5 and -7 in one group sum
                    ' to -2, so each line of that group is marked as a credit line.
                    SumaPolozkaNieJeDobropis = (From p As tDph In Me.DphPolozky Where p.CharakterPolozky <> eCharakterPolozkyDph.Dobropis AndAlso p.CharakterPolozky <> eCharakterPolozkyDph.VratenieTovaruShop AndAlso p.ColnySadzobnik IsNot Nothing AndAlso p.ColnySadzobnik.Kod.Substring(0, 4).Equals(lPolozka.ColnySadzobnik.Kod.Substring(0, 4)) AndAlso p.MJ IsNot Nothing AndAlso p.MJ Is lPolozka.MJ Select p.Vydaj_mj).Sum
                    SumaPolozkaJeDobropis = (From p As tDph In Me.DphPolozky Where p.CharakterPolozky <> eCharakterPolozkyDph.Dobropis AndAlso p.CharakterPolozky <> eCharakterPolozkyDph.VratenieTovaruShop AndAlso p.ColnySadzobnik IsNot Nothing AndAlso p.ColnySadzobnik.Kod.Substring(0, 4).Equals(lPolozka.ColnySadzobnik.Kod.Substring(0, 4)) AndAlso p.MJ IsNot Nothing AndAlso p.MJ Is lPolozka.MJ Select p.ZakladVykaz).Sum

                    If SumaPolozkaNieJeDobropis < 0 Or SumaPolozkaJeDobropis < 0 Then
                        lPolozka.Dobropis = True

                        ' For a marked line linked to an advance, the CisloKV of the advance
                        ' document's matching line becomes CisloPovodnejFA. It is also copied to
                        ' another line of this document that has the same tariff and unit.
                        If lPolozka.SaldoPol IsNot Nothing Then
                            VybranyDokladPDF = (From x In New XPQuery(Of tDokladPDF)(Uow) Where x.Oid = lPolozka.SaldoPol.PreddavokOid).FirstOrDefault

                            If VybranyDokladPDF IsNot Nothing Then
                                lPolozka.CisloPovodnejFA = (From p As tDph In VybranyDokladPDF.DphPolozky Where p.ColnySadzobnik IsNot Nothing AndAlso p.ColnySadzobnik Is lPolozka.ColnySadzobnik AndAlso p.MJ IsNot Nothing AndAlso p.MJ Is lPolozka.MJ Select p.CisloKV).FirstOrDefault

                                PovodnaPolozkaPDF = (From p As tDph In Me.DphPolozky Where p IsNot lPolozka AndAlso p.CharakterPolozky <> eCharakterPolozkyDph.Dobropis AndAlso p.CharakterPolozky <> eCharakterPolozkyDph.VratenieTovaruShop AndAlso p.ColnySadzobnik IsNot Nothing AndAlso p.ColnySadzobnik Is lPolozka.ColnySadzobnik AndAlso p.MJ IsNot Nothing AndAlso p.MJ Is lPolozka.MJ).FirstOrDefault

                                If PovodnaPolozkaPDF IsNot Nothing Then
                                    PovodnaPolozkaPDF.CisloPovodnejFA = lPolozka.CisloPovodnejFA
                                End If
                            End If
                        End If
                    Else
                        ' Lines whose group is not negative lose any earlier mark.
                        lPolozka.Dobropis = False
                        lPolozka.CisloPovodnejFA = String.Empty
                    End If
                End If
            Next
        End If
    End Sub


    ''' <summary>
    ''' Keeps the cash payment in line with the document type. Typ must be set. ManualneCisloFa is
    ''' cleared before the deleted-object exit, so a deleted object also ends with it False.
    ''' </summary>
    Public Sub NaplnHotovostnyPrijem203()

        Me.ManualneCisloFa = False

        If IsDeleted Then Exit Sub

        'a. riešenie vkladanie do skl. dokladu
        If Me.Typ.TypPohybu.Kod = 203 And Not Me.Typ.BezhotovostnaPlatba And Not Zdroj = eZdrojOBJD.FiskalPro Then

            PridajAktualizujUhradu203()
            Uhrada203Pridana = True

            Me.ManualneCisloFa = True
        Else
            ' Otherwise an existing cash document created by this document is deleted, with
            ' CommitZInejAgendy set first, as in the other places that delete it.
            If PokladnaPol203 IsNot Nothing AndAlso PokladnaPol203.PokladnaDoklad.DokladFS Is Me Then
                PokladnaPol203.PokladnaDoklad.CommitZInejAgendy = True
                PokladnaPol203.PokladnaDoklad.Delete()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Saldo must exist. The payment is reused when Uhrada203 finds one; otherwise a new row is
    ''' added to Saldo.Uhrady. In the reused case the cached journal or cash line is taken from it.
    ''' </summary>
    Private Sub PridajAktualizujUhradu203()


        'b.i. pridaj úhradu
        Dim snUhrada As tSaldoPol

        If Uhrada203 Is Nothing Then
            snUhrada = New tSaldoPol(Uow)
            Saldo.Uhrady.Add(snUhrada)
        Else
            snUhrada = Uhrada203

            If CType(oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
                _PenaznyDennikPol203 = Uhrada203.PenaznyDennikPol
            Else
                _PokladnaPol203 = Uhrada203.PokladnicnyDokladPol
            End If


        End If

        If CType(oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
            snUhrada.Tabulka = GetType(tPenaznyDennik).ToString()
        Else
            snUhrada.Tabulka = GetType(tPokladnicnyDokladPol).ToString()
        End If
        snUhrada.Saldo = Me.Saldo
        snUhrada.RokZdroja = Me.AplikaciaDataEcoSun.ROT.AppRok.Rok
        snUhrada.Typ = eSaldoPolTyp.Úhrada
        snUhrada.Mena = Me.Mena
        snUhrada.Kurz = Me.Kurz
        snUhrada.CudziaMena = Me.CudziaMena
        snUhrada.Datum = Me.Datum
        snUhrada.HS = Me.HS
        snUhrada.Zakazka = Me.Zakazka
        ' The note carries the document number, and the cash writers use the same text.
        snUhrada.Poznamka = "Tržba z registračnej pokladnice, DL " & Me.Cislo.ToString

        snUhrada.ZauctUhr = True            'zúč. úhrada
        snUhrada.UctovaneInde = True


        ' The cash amount is whatever the other payments leave unpaid. The row is already in
        ' Saldo.Uhrady, so it is excluded by reference. For example, Celkom 100 with a card
        ' payment of 30 gives 70.
        snUhrada.Uhrada = Me.Celkom - (From snUh As tSaldoPol In Me.Saldo.Uhrady Where snUh IsNot snUhrada Select snUh.Uhrada).Sum
        snUhrada.CmUhrada = Me.CmCelkom - (From snUh As tSaldoPol In Me.Saldo.Uhrady Where snUh IsNot snUhrada Select snUh.CmUhrada).Sum


        snUhrada.FormaUhrady = eFormaUhrady.HOT

        If CType(oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
            ' Under the AppJU licence the payment goes to the money journal. The writer returns
            ' Guid.Empty when the type has no journal agenda, and then the payment is booked on
            ' the document's own DruhUctDokladu and CisloFa.
            snUhrada.OidPenaznyDennikPol = PridajAktualizujPenaznyDennik203(snUhrada, True)
            snUhrada.OidZdroj = snUhrada.OidPenaznyDennikPol

            If snUhrada.OidPenaznyDennikPol = Guid.Empty Then
                snUhrada.DruhDokladu = DruhUctDokladu
                snUhrada.CisloDokladu = CisloFa
                snUhrada.ZauctUhr = True
                snUhrada.UctovaneInde = True
            End If

            ' Every other payment is then written into the same journal document as a deduction
            ' line. This needs the cash line, which the call above has just created.
            For Each u As tSaldoPol In Uhrady
                If u Is snUhrada Then Continue For
                PridajAktualizujPenaznyDennik203(u, False)
            Next
        Else
            ' Without the licence a cash-document line is used. Guid.Empty means the type has no
            ' cash desk, and the same fallback booking applies.
            snUhrada.OidPokladnicnyDokladPol = PridajAktualizujPokladnicnyDoklad203(snUhrada)
            snUhrada.OidZdroj = snUhrada.OidPokladnicnyDokladPol

            If snUhrada.OidPokladnicnyDokladPol = Guid.Empty Then
                snUhrada.DruhDokladu = DruhUctDokladu
                snUhrada.CisloDokladu = CisloFa
                snUhrada.ZauctUhr = True
                snUhrada.UctovaneInde = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates or updates the cash-document line for the payment and returns its Oid, or Guid.Empty
    ''' when the type has no cash desk.
    ''' </summary>
    Private Function PridajAktualizujPokladnicnyDoklad203(Uhrada As tSaldoPol) As Guid
        Dim Doklad As tPokladnicnyDoklad
        Dim Polozka As tPokladnicnyDokladPol
        Dim ucet As String = String.Empty
        Dim pokladna As tPokladna = Me.Typ.Pokladna

        If pokladna Is Nothing Then Return Guid.Empty

        If _PokladnaPol203 Is Nothing Then

            ' A zero OidPokladnicnyDokladPol on the cash payment means no line exists yet, so a
            ' new line with its own new cash document is created. A fresh Oid is assigned at once,
            ' because the payment stores it.
            If Uhrada203.OidPokladnicnyDokladPol = Guid.Empty Then

                Polozka = New tPokladnicnyDokladPol(Uow)
                Polozka.Oid = Guid.NewGuid
                _PokladnaPol203 = Polozka

                Doklad = New tPokladnicnyDoklad(Uow)
                Polozka.PokladnaDoklad = Doklad
            Else
                Polozka = PokladnaPol203
                Doklad = Polozka.PokladnaDoklad
            End If
        Else
            Polozka = PokladnaPol203
            Doklad = Polozka.PokladnaDoklad
        End If

        ' CommitZInejAgendy is set on the cash document, as it is on every other document this
        ' class writes or deletes. DruhDokladu defaults to the desk's VydajDruhDokladu only when
        ' it is empty, so an existing choice is kept.
        Doklad.CommitZInejAgendy = True
        Doklad.Pokladna = pokladna
        Doklad.Datum = Datum
        If Doklad.DruhDokladu Is Nothing Then
            Doklad.DruhDokladu = Doklad.Pokladna.VydajDruhDokladu
        End If
        Doklad.PV = ePoklPohyb.Príjem
        Doklad.Zaradeny = False
        Doklad.Zauct = True
        Doklad.UctovaneInde = True
        Doklad.DokladFS = Me
        Doklad.Kurz = Kurz
        Doklad.CudziaMena = True

        Polozka.Prijem = Uhrada.Uhrada
        Polozka.PrijemCM = Uhrada.CmUhrada
        Polozka.Saldo = Me.Saldo
        Polozka.VS = Polozka.CisloDokladu.ToString
        Polozka.DphPlnenie = Nothing 'vynulovanie DPH
        ' The VAT rate is the tDphSadzba with Percento 0, so the receipt carries no VAT. Komu is
        ' cut to the column's maximum size.
        Polozka.DphSadzba = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))
        Polozka.Uhrada = Uhrada
        Polozka.Poznamka = "Tržba z registračnej pokladnice, DL " & Me.Cislo.ToString
        If Not String.IsNullOrEmpty(Organizacia?.Nazov) Then
            Polozka.Komu = Left(Organizacia.Nazov, Polozka.AplikaciaDataEcoSun.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), "Komu", False))
        End If
        Polozka.Organizacia = Me.Organizacia

        ' Prepocet runs before the numbers are read back, so the document number copied below is
        ' the one it leaves.
        Doklad.Prepocet()

        Uhrada.OidPokladnicnyDokladPol = Polozka.Oid
        Uhrada.DruhDokladu = Doklad.DruhDokladu
        Uhrada.Ucet = Doklad.Pokladna.Ucet
        Uhrada.HS = Doklad.Pokladna.HS
        Uhrada.CisloDokladu = Doklad.CisloDokladu

        Me.DruhUctDokladu = Uhrada.DruhDokladu
        Me.Ucet = Uhrada.Ucet
        Me.HS = Uhrada.HS
        ' The invoice number is overwritten with the cash document number, which is why
        ' NaplnHotovostnyPrijem203 sets ManualneCisloFa. Changing CisloFa also runs OnChanged,
        ' which copies it into VS unless the Daldavan rule applies.
        Me.CisloFa = Doklad.CisloDokladu
        ' Saldo gets the line's document number both as a number and as the variable symbol text.
        Me.Saldo.CisloDokladu = Polozka.CisloDokladu
        Me.Saldo.VarSymbol = Polozka.CisloDokladu.ToString

        Return Polozka.Oid
    End Function


    ''' <summary>
    ''' Writes one money-journal line for a payment and returns its Oid, or Guid.Empty when the type
    ''' has no journal agenda. With HotovostnaUhrada the line is the cash receipt for the whole
    ''' document; otherwise it is a deduction line for another payment in the same journal document.
    ''' </summary>
    Private Function PridajAktualizujPenaznyDennik203(Uhrada As tSaldoPol, HotovostnaUhrada As Boolean) As Guid
        Dim Doklad As tPenaznyDennikDoklad = Nothing
        Dim Polozka As tPenaznyDennik = Nothing
        Dim ucet As String = String.Empty
        Dim AgPenDen As tAgendaPenaznyDennik = Me.Typ.AgendaPenaznyDennik

        If AgPenDen Is Nothing Then Return Guid.Empty

        If _PenaznyDennikPol203 Is Nothing Then

            ' For the cash payment the cached line is used first, then the line stored on the
            ' payment. A new line and a new unassigned document are created when neither exists.
            If Uhrada203.OidPenaznyDennikPol = Guid.Empty Then
                VytvorPD(Doklad, Polozka)
            Else
                Polozka = PenaznyDennikPol203

                If Polozka Is Nothing Then
                    VytvorPD(Doklad, Polozka)
                End If
            End If
        Else
            If HotovostnaUhrada Then
                Polozka = PenaznyDennikPol203
            Else
                Polozka = Uhrada.PenaznyDennikPol
            End If
        End If

        Dim Suma, Cms As Decimal

        ' The cash line takes the full Celkom and CmCelkom. A deduction line takes the payment
        ' negated. For example, Celkom 100 with a card payment of 30 gives lines of 100 and -30.
        If HotovostnaUhrada Then
            Suma = Me.Celkom
            Cms = Me.CmCelkom
        Else
            ' A new deduction line joins the cash line's journal document, so the cash payment
            ' must have been written before any deduction.
            If Uhrada.PenaznyDennikPol Is Nothing Then
                Polozka = New tPenaznyDennik(Uow)
                Polozka.Oid = Guid.NewGuid
                Polozka.DennikDoklad = PenaznyDennikPol203.DennikDoklad
            End If

            Suma = -Uhrada.Uhrada
            Cms = Uhrada.CmUhrada
        End If

        Doklad = Polozka.DennikDoklad
        Doklad.CommitZInejAgendy = True
        Doklad.AgendaDennik = AgPenDen
        Doklad.Datum = Me.Datum
        Polozka.Datum = Me.Datum
        Doklad.DruhDokladu = Doklad.AgendaDennik.PrijemDruhDokladu
        Doklad.PV = ePoklPohyb.Príjem
        Doklad.DokladFS = Me
        Doklad.Kurz = Kurz
        Doklad.CudziaMena = True
        Doklad.Kurz = Kurz
        Doklad.CudziaMena = Me.CudziaMena

        Polozka.Prijem = Suma
        Polozka.ZakladNulova = Suma
        Polozka.PrijemCM = Cms
        Polozka.Saldo = Me.Saldo
        Polozka.VS = Polozka.CisloDokladu.ToString


        Polozka.DphPlnenieNulova = Nothing 'vynulovanie DPH
        Polozka.DphSadzbaNulova = Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))
        Polozka.Uhrada = Uhrada

        If HotovostnaUhrada Then
            Polozka.Poznamka = "Tržba z registračnej pokladnice, DL " & Me.Cislo.ToString
        Else
            Polozka.Poznamka = "Tržba z registračnej pokladnice, DL " & Me.Cislo.ToString & " - odpočítanie platby cez " & Uhrada.FormaUhrady.ToString()
        End If

        If Not String.IsNullOrEmpty(Organizacia?.Nazov) Then
            Polozka.Komu = Left(Organizacia.Nazov, Polozka.AplikaciaDataEcoSun.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), "Komu", False))
        End If
        Polozka.Organizacia = Me.Organizacia
        ' Only deduction lines get the transit-item classification. They are also switched to no
        ' VAT and recalculated, after the VAT fields have been copied from the document below.
        If HotovostnaUhrada Then
            Polozka.PohybClenenie = Nothing
        Else
            Polozka.PohybClenenie = Uow.Query(Of tPohybCleneniePenaznyDennik)().Where(Function(p) p.PrijemVydaj = eJUprijmyVydavky.PriebeznaPolozka).FirstOrDefault()
        End If

        Polozka.ZakladZakladna = Me.ZakladZakladna
        Polozka.ZakladZnizena = Me.ZakladZnizena
        Polozka.ZakladNulova = Me.ZakladNulova
        Polozka.DphZakladna = Me.DphZakladna
        Polozka.DphZnizena = Me.DphZnizena
        Polozka.Zaklad = Polozka.ZakladZakladna + Polozka.ZakladZnizena + Polozka.ZakladNulova
        Polozka.Dph = Polozka.DphZakladna + Polozka.DphZnizena

        Polozka.Polozka = 1


        If Not HotovostnaUhrada Then
            Polozka.UplatnenieDPH = eJuUplatnenieDPH.NieJeDPH
            Polozka.VynulujPoliaDPH()
            Polozka.Prepocet()
        End If

        ' Only the cash line sets this document as the Saldo source with type Príjem and writes
        ' the Saldo into the journal.
        If HotovostnaUhrada Then
            Saldo.SetZdroj(Me)
            Saldo.TypPlatby = eTypPlatbySaldo.Príjem

            Polozka.Zapis202_3_4_DoDennika(Saldo)
        End If

        Doklad.Prepocet()

        Uhrada.OidPenaznyDennikPol = Polozka.Oid
        Uhrada.DruhDokladu = Doklad.DruhDokladu
        Uhrada.HS = Polozka.HS
        Uhrada.CisloDokladu = Doklad.CisloDokladu

        Me.DruhUctDokladu = Uhrada.DruhDokladu
        Me.HS = Uhrada.HS
        ' Every call, deductions included, ends by copying the journal document's number into
        ' CisloFa and Saldo. All calls share one document, so the number is the same each time.
        Me.CisloFa = Doklad.CisloDokladu
        Me.Saldo.CisloDokladu = Polozka.CisloDokladu
        Me.Saldo.VarSymbol = Polozka.CisloDokladu.ToString

        Return Polozka.Oid
    End Function

    ''' <summary>
    ''' Creates a journal line with a fresh Oid and a new document marked Nezaradeny. The line goes
    ''' into the cache and both objects are returned through ByRef.
    ''' </summary>
    Private Sub VytvorPD(ByRef Doklad As tPenaznyDennikDoklad, ByRef Polozka As tPenaznyDennik)
        Polozka = New tPenaznyDennik(Uow)
        Polozka.Oid = Guid.NewGuid
        _PenaznyDennikPol203 = Polozka
        Doklad = New tPenaznyDennikDoklad(Uow)
        Doklad.Nezaradeny = True

        Polozka.DennikDoklad = Doklad
    End Sub

    ''' <summary>
    ''' Finds the cash document whose DokladFS is this document. CommitZInejAgendy is set before
    ''' Delete, as for every cash document this class touches.
    ''' </summary>
    Private Sub VymazHotPokladDoklad()
        Dim Doklad As tPokladnicnyDoklad = Uow.FindObject(Of tPokladnicnyDoklad)(CriteriaOperator.Parse($"{NameOf(tPokladnicnyDoklad.DokladFS)} = ?", Me))

        If Doklad IsNot Nothing Then
            Doklad.CommitZInejAgendy = True
            Doklad.Delete()
        End If
    End Sub


    ''' <summary>
    ''' Leaving movement code 202 for any other code deletes this document's register receipt. Only
    ''' receipts whose Stav is not 'U' are found, so a closed receipt is kept.
    ''' </summary>
    Private Sub VymazZaznamuHotovostShop(ByVal lOldTyp As tDokladTyp, ByVal lNewTyp As tDokladTyp)
        Dim vydaj As Boolean? = lOldTyp?.TypPohybu?.Kod = 202

        If vydaj AndAlso lNewTyp?.TypPohybu?.Kod <> 202 AndAlso vydaj.HasValue Then
            Dim lParagon As tParagon = Uow.FindObject(Of tParagon)(CriteriaOperator.Parse($"{NameOf(tParagon.DokladUzavierky)} = ? AND {NameOf(tParagon.Stav)} <> ?", Me.Oid, "U"c))

            If lParagon IsNot Nothing Then
                lParagon.Delete()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only new records take the type's payment form, so changing the type of a saved document
    ''' keeps the chosen form.
    ''' </summary>
    Public Sub NastavFormuUhrady()
        If Me.NovyZaznam Then
            If Typ IsNot Nothing Then
                Me.FormaUhrady = Typ.FormaUhrady
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tpoh is always VE. The default of one parcel is set only when application logic is on.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Me.Tpoh = eTpoh.VE
        If Me.AplikacnaLogikaVypnuta Then Exit Sub

        Me.PocetBalikov = 1

    End Sub

    ''' <summary>
    ''' FA set gives Pohľadávky and anything else gives Záväzky.
    ''' </summary>
    Public Overrides Function TypNorritec() As eTypNorritec

        Dim rTyp As eTypNorritec = If(Me.FA = True, eTypNorritec.Pohľadávky, eTypNorritec.Záväzky)

        Return rTyp

    End Function


    ''' <summary>
    ''' After the base fill, a pending NepocitatPenale is moved into Saldo and cleared, and the due
    ''' date, variable symbol and document number are copied. VarSymbol prefers VS and falls back to
    ''' CisloFa.
    ''' </summary>
    Public Overrides Sub NaplnSaldoPodlaTypuDokladu()

        MyBase.NaplnSaldoPodlaTypuDokladu()

        If Me._nepocitatPenale.HasValue Then
            Me.Saldo.NepocitatPenale = Me._nepocitatPenale.Value
            Me._nepocitatPenale = Nothing
        End If

        Me.Saldo.DatumSplatnosti = Me.DatumSplatnosti

        If VS.IsNotEmpty() Then
            Me.Saldo.VarSymbol = Me.VS.ToString()
        Else
            Me.Saldo.VarSymbol = Me.CisloFa.ToString()
        End If


        Me.Saldo.CisloDokladu = Me.CisloFa

        ' A Predpis, when present, gets the invoice number and the amounts Suma and CmSuma.
        If Me.Predpis IsNot Nothing Then
            Me.Predpis.CisloDokladu = Me.CisloFa
            Me.Predpis.MaDat = Me.Suma
            Me.Predpis.CmMaDat = Me.CmSuma
        End If

        ' With InaPohladavkaZavazok, only the listed movement codes, such as 215, switch the
        ' agenda to InéPohľadávky; other codes keep what the base set. Without it, codes 202 to
        ' 204 give InéPohľadávky and everything else gives FaktúryVystavené, including a missing
        ' type, because its comparisons are Nothing.
        If Me.Typ?.InaPohladavkaZavazok Then
            If {200, 205, 215, 216, 217, 218}.Contains(Me.Typ.TypPohybu.Kod) Then
                Me.Saldo.Agenda = eSaldoAgenda.InéPohľadávky
            End If
        Else
            If Me.Typ?.TypPohybu.Kod = 202 OrElse Me.Typ?.TypPohybu.Kod = 203 OrElse Me.Typ?.TypPohybu.Kod = 204 Then
                Me.Saldo.Agenda = eSaldoAgenda.InéPohľadávky
            Else
                Me.Saldo.Agenda = eSaldoAgenda.FaktúryVystavené
            End If
        End If

        ' A virtual type overrides every agenda chosen above with Nešpecifikované.
        If Me.Typ?.VirtualnyDoklad Then
            Me.Saldo.Agenda = eSaldoAgenda.Nešpecifikované
        End If
    End Sub



    ''' <summary>
    ''' After the base rewrite, payments that come from an advance or a pro forma also get the new
    ''' number.
    ''' </summary>
    Protected Overrides Sub PrepisCisloDokladuNaUhradach(ByVal OldCisloDokladu As Long, ByVal NewCisloDokladu As Long)

        MyBase.PrepisCisloDokladuNaUhradach(OldCisloDokladu, NewCisloDokladu)

        For Each Uhrada As tSaldoPol In Me.Uhrady
            If Uhrada.zPreddavku Or Uhrada.zPredfaktury Then
                Uhrada.CisloDokladu = NewCisloDokladu
            End If
        Next

    End Sub
#End Region
#Region "Priloha"
    Public Overrides Sub pridajPrilohuNaZbernuFA(priloha As tPrilohaNpBase)

        If Me.AplikaciaDataEcoSun.SpolocneAppData.Welbenex Then
            ' Welbenex: a 201 document attached to a collective invoice adds a Kopia of the
            ' attachment there. Typ must be set.
            If Me.Typ.TypPohybu.Kod = 201 AndAlso Me.TypZbernehoDokladu <> eTypZbernyDoklad.ZbernaFA AndAlso Me.ZbernaFa IsNot Nothing Then

                Dim kpriloha As XPObjectObneDor = CType(priloha, XPObjectObneDor).Kopia
                Me.ZbernaFa.Prilohy.Add(kpriloha)
            End If
        End If

    End Sub

    ''' <summary>
    ''' CisloKV wins when set, then a non-zero CisloFa, then the base value. For example, CisloFa
    ''' 123 with no CisloKV gives "123".
    ''' </summary>
    Public Overrides ReadOnly Property DajCisloKV As String
        Get
            Dim KV As String = MyBase.DajCisloKV
            If Not Me.CisloFa = 0 Then
                KV = Me.CisloFa.ToString
            End If
            If Not CisloKV.IsEmpty Then
                KV = CisloKV
            End If
            Return KV
        End Get
    End Property

    ''' <summary>
    ''' After the base recalculation, one flag can mark the case as completed.
    ''' </summary>
    Protected Overrides Sub ZakazkaPrepocet()
        MyBase.ZakazkaPrepocet()
        If AplikaciaDataEcoSun.SpolocneAppData.Norlazo Then DokonciZakazkuNorlazo()
    End Sub

    Public Overrides Sub MaOpravnenieNaDeleteZapis()
        MyBase.MaOpravnenieNaDeleteZapis()
        ' Also checks the FENREVEL_OpravaMimoDatumVystaveniaVE permission on top of the base
        ' checks.
        Me.OpravnenieMimoSystemovyDatum("FENREVEL_OpravaMimoDatumVystaveniaVE")
    End Sub


    ''' <summary>
    ''' The case is completed when, for every stock card, issues reach receipts minus the catalog
    ''' tolerance percentage. Receipts and issues are summed over the other documents of the case,
    ''' plus this document's issues. For example, receipts of 200 at a tolerance of 5 need issues of
    ''' at least 190.
    ''' </summary>
    Private Sub DokonciZakazkuNorlazo()
        Dim výdaje As Boolean = True
        Dim tolerance As Decimal
        Dim medziSucetZakazky As List(Of MedziSucetNorlazo)
        If Me.Zakazka Is Nothing Then Exit Sub

        ' The totals come from a database query grouped by stock card, excluding this document, so
        ' its current in-memory items are added separately below.
        medziSucetZakazky = (From pohyb In New XPQuery(Of tPolFS)(Uow) Where pohyb.DokladFS.Zakazka.Oid = Me.Zakazka.Oid And pohyb.DokladFS.Oid <> Me.Oid
                             Group By SkladKarta = pohyb.SkladKarta Into g = Group Select New MedziSucetNorlazo With {.SkladKarta = SkladKarta, .Prijem = g.Sum(Function(x) x.Prijem), .Vydaj = g.Sum(Function(x) x.Vydaj)}).ToList

        ' This document's issues are added only to cards that already appear in the other
        ' documents. Cards that appear only here are ignored.
        For Each p As tPolFS In Polozky
            For Each medzi As MedziSucetNorlazo In medziSucetZakazky
                If medzi.SkladKarta.Oid = p.SkladKarta.Oid Then
                    medzi.Vydaj += p.Vydaj
                    Exit For
                End If
            Next
        Next

        For Each medzi As MedziSucetNorlazo In medziSucetZakazky
            tolerance = (medzi.Prijem / 100) * medzi.SkladKarta.Katalog.Tolerancia

            If medzi.Prijem - tolerance > medzi.Vydaj Then
                výdaje = False
                Exit For
            End If
        Next

        ' With no other movements the list is empty and the case counts as completed. The code
        ' sets the completed state but never clears it.
        If výdaje Then
            Me.Zakazka.Dokoncene = True
            Me.Zakazka.HotovePercent = 100
        End If
    End Sub

    ''' <summary>
    ''' Per-card totals of receipts and issues for one case.
    ''' </summary>
    Private Class MedziSucetNorlazo

        Public SkladKarta As tKarta
        Public Prijem As Decimal
        Public Vydaj As Decimal

    End Class

    ''' <summary>
    ''' True for the legacy flag, or for a type with code 202 that has exactly one receipt in state
    ''' 'U'. Two closed receipts give False.
    ''' </summary>
    <ShowInGrid(InGrid.Auto)>
    <PersistentAlias("iif(MaUzatvorenyParagonZFoxky Or (not IsNull(Typ) And Typ.TypPohybu.Kod = 202 And Paragony[Stav='U'].Count() = 1), True, False)")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MaUzatvorenyParagon", "Paragón uzatvorený (Doklady typu 202)")>
    Public ReadOnly Property MaUzatvorenyParagon() As Boolean
        Get
            Return EvaluateAlias("MaUzatvorenyParagon")
        End Get
    End Property


    ''' <summary>
    ''' Only documents with JeDesiatka or BolaDesiatka set are checked, and only the first receipt's
    ''' Stav counts.
    ''' </summary>
    Public Function MaUzatvorenyBlocek() As Boolean
        If JeDesiatka = True Or BolaDesiatka = True Then
            If Paragony.Count > 0 Then
                Dim lparagon As tParagon = CType(Paragony(0), tParagon)
                If lparagon.Stav = "U"c Then Return True
            End If
        End If

        Return False
    End Function


    Public ReadOnly Property PelvinoCZ() As tOrganizacia
        Get
            Dim rOrg As tOrganizacia = Nothing

            ' The own organization is loaded by the Oid stored in the global settings. Typ is read
            ' only when the flag is set, and then it must not be Nothing.
            Dim vlastOrg As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", Uow.AplikaciaDataEcoSun.Nastavenia.Global?.VlastnaOrganizacia.Oid))

            Dim CZPelvinoIco As String = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IcoPelvinoCZ

            ' For virtual documents under Pelvino, the organization is looked up by the
            ' configured ICO and may be Nothing. Otherwise the own organization is returned.
            If Uow.AplikaciaDataEcoSun.SpolocneAppData.Pelvino AndAlso Typ.VirtualnyDoklad AndAlso CZPelvinoIco.IsNotEmpty Then
                rOrg = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{NameOf(tOrganizacia.ICO)} = ?", CZPelvinoIco))
            Else
                If vlastOrg IsNot Nothing Then
                    rOrg = vlastOrg
                End If
            End If


            Return rOrg
        End Get
    End Property

#End Region

End Class
