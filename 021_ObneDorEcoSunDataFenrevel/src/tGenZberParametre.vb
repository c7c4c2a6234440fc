' Persists generation settings: a set of dates, Boolean grouping, accumulation and discount
' switches, outgoing and incoming document types, currency, cost center, user, sort orders,
' CisloKV and VS. The constructor registers a tGenZberParametreValidator globally and binds it to
' this object, so its rules check these values. OnChanged keeps dependent fields in step. A new
' DatumGenr is copied into DatumDP unless AktualizovatDatumDanPlnPodlaZvolenychDL is set. DatumV
' plus the due days of the relevant document type gives DatumSplatnosti, and CisloKV and VS fill
' each other in. TypPoh is not stored, and it decides which document type supplies the due days
' and which validator type rule applies, so it needs setting before DatumV changes or validation.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Parametre na generovanie zbernej faktury
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.EcoSunGenOl), TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik), ZachovatPriCisteniAttribute(eZachovat.Vzdy), NazovTabulky("GenZberParametre", "GenZberParametre")>
Public Class tGenZberParametre
    Inherits XpoEcoSunRocna

    Private _medziSucetPrevadzky As Boolean
    Private _uplatZlavy As Boolean
    Private _kumulPolozky As Boolean
    Private _noSumBodkove As Boolean
    Private _groupByHS As Boolean
    Private _kumulovatPolNaDL As Boolean
    Private _vypniTypFaValidator As Boolean
    ''' <summary>
    ''' Changing this date can overwrite DatumDP; see the DatumGenr case in OnChanged.
    ''' </summary>
    Private _DatumGenr As Date
    Private _datumDP As Date
    Private _datumV As Date
    Private _datumP As Date
    Private _rozbitPoPrevadzkach As Boolean
    Private _preniestPrilohyDL As Boolean
    Private _hs As CostCenter
    Private _menaDokladu As tMena
    Private _typVystDokl As tDokladTyp
    Private _typDoslyDokl As tDokladTyp
    Private _uzivatelPar As tUzivatel
    Private _triedenie As eTriedeniePolozieDokladu
    Private _triedenieDokladov As eTriedenieDokladov
    Private _infoPolozkaSuma As Boolean
    ''' <summary>
    ''' CisloKV and VS derive from each other in OnChanged, so editing either one may change the
    ''' other.
    ''' </summary>
    Private _cisloKV As String
    Private _vs As String
    ''' <summary>
    ''' Recomputed from DatumV on every DatumV change. A direct edit stands only until DatumV is
    ''' changed again.
    ''' </summary>
    Private _datumSplatnosti As Date
    Private _nastavitZlavuOdberatela As Boolean
    ''' <summary>
    ''' While True, changes to DatumGenr no longer copy into DatumDP.
    ''' </summary>
    Private _aktualizovatDatumDanPlnPodlaZvolenychDL As Boolean
    Private _zlucitPolozkyPodlaPRevadzkyADph As Boolean
    Private _neskladovaKarta As tKartaNeskladova

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator receives the session's AplikaciaData, which it uses to check dates against
        ' the application year, so the session must carry it.
        InitValidator(ValidatorGlobal.PridajValidator(New tGenZberParametreValidator(session.AplikaciaData)))
    End Sub


    ''' <summary>
    ''' Not persisted, so it starts at the enum's zero value on every new or loaded instance.
    ''' DajSplatnost and the validators branch on whether it is PE or VE.
    ''' </summary>
    <NonPersistent>
    Public TypPoh As MovementType

    <NonPersistent>
    Public Property VypniTypFaValidator As Boolean
        Get
            Return _vypniTypFaValidator
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("VypniTypFaValidator", _vypniTypFaValidator, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Ano)>
    Public Property DatumGenr As Date
        Get
            Return _DatumGenr
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumGenr", _DatumGenr, value)
        End Set
    End Property

    Public Property DatumDP As Date
        Get
            Return _datumDP
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumDP", _datumDP, value)
        End Set
    End Property

    Public Property DatumV As Date
        Get
            Return _datumV
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumV", _datumV, value)
        End Set
    End Property

    Public Property DatumP As Date
        Get
            Return _datumP
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumP", _datumP, value)
        End Set
    End Property

    ''' <summary>
    ''' Values are persisted as integers through TriedenieDokladov, so renumbering them changes how
    ''' saved records read. The Description texts are what a bound editor can display.
    ''' </summary>
    Public Enum eTriedenieDokladov
        <Description("Objednávka - dodací list")>
        ObjednavkaDodaci = 0
        <Description("Dodací list - objednávka")>
        DodaciObjednavka = 1
        <Description("Prevádzka - dodací list")>
        PrevadzkaDodaci = 2
    End Enum

    Public Property GroupByHS As Boolean
        Get
            Return _groupByHS
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("GroupByHS", _groupByHS, value)
        End Set
    End Property

    Public Property RozbitPoPrevadzkach As Boolean
        Get
            Return _rozbitPoPrevadzkach
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("RozbitPoPrevadzkach", _rozbitPoPrevadzkach, value)
        End Set
    End Property
    Public Property PreniestPrilohyDL As Boolean
        Get
            Return _preniestPrilohyDL
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("PreniestPrilohyDL", _preniestPrilohyDL, value)
        End Set
    End Property

    Public Property KumulovatPolNaDL As Boolean
        Get
            Return _kumulovatPolNaDL
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("KumulovatPolNaDL", _kumulovatPolNaDL, value)
        End Set
    End Property
    Public Property NoSumBodkove As Boolean
        Get
            Return _noSumBodkove
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NoSumBodkove", _noSumBodkove, value)
        End Set
    End Property
    Public Property KumulPolozky As Boolean
        Get
            Return _kumulPolozky
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("KumulPolozky", _kumulPolozky, value)
        End Set
    End Property
    Public Property UplatZlavy As Boolean
        Get
            Return _uplatZlavy
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UplatZlavy", _uplatZlavy, value)
        End Set
    End Property
    Public Property MedziSucetPrevadzky As Boolean
        Get
            Return _medziSucetPrevadzky
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("MedziSucetPrevadzky", _medziSucetPrevadzky, value)
        End Set
    End Property

    Public Property HS As CostCenter
        Get
            Return _hs
        End Get
        Set(value As CostCenter)
            SetPropertyValue(Of CostCenter)("HS", _hs, value)
        End Set
    End Property
    Public Property MenaDokladu As tMena
        Get
            Return _menaDokladu
        End Get
        Set(value As tMena)
            SetPropertyValue(Of tMena)("MenaDokladu", _menaDokladu, value)
        End Set
    End Property
    Public Property TypVystDokl As tDokladTyp
        Get
            Return _typVystDokl
        End Get
        Set(value As tDokladTyp)
            SetPropertyValue(Of tDokladTyp)("TypVystDokl", _typVystDokl, value)
        End Set
    End Property
    Public Property TypDoslyDokl As tDokladTyp
        Get
            Return _typDoslyDokl
        End Get
        Set(value As tDokladTyp)
            SetPropertyValue(Of tDokladTyp)("TypDoslyDokl", _typDoslyDokl, value)
        End Set
    End Property
    Public Property UzivatelPar As tUzivatel
        Get
            Return _uzivatelPar
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(Of tUzivatel)("UzivatelPar", _uzivatelPar, value)
        End Set
    End Property
    Public Property Triedenie As eTriedeniePolozieDokladu
        Get
            Return _triedenie
        End Get
        Set(value As eTriedeniePolozieDokladu)
            SetPropertyValue(Of eTriedeniePolozieDokladu)("Triedenie", _triedenie, value)
        End Set
    End Property
    Public Property TriedenieDokladov As eTriedenieDokladov
        Get
            Return _triedenieDokladov
        End Get
        Set(value As eTriedenieDokladov)
            SetPropertyValue(Of eTriedenieDokladov)("TriedenieDokladov", _triedenieDokladov, value)
        End Set
    End Property
    Public Property InfoPolozkaSuma As Boolean
        Get
            Return _infoPolozkaSuma
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("InfoPolozkaSuma", _infoPolozkaSuma, value)
        End Set
    End Property
    Public Property CisloKV As String
        Get
            Return _cisloKV
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CisloKV", _cisloKV, value)
        End Set
    End Property
    Public Property VS As String
        Get
            Return _vs
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("VS", _vs, value)
        End Set
    End Property
    Public Property DatumSplatnosti As Date
        Get
            Return _datumSplatnosti
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumSplatnosti", _datumSplatnosti, value)
        End Set
    End Property
    Public Property NastavitZlavuOdberatela As Boolean
        Get
            Return _nastavitZlavuOdberatela
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NastavitZlavuOdberatela", _nastavitZlavuOdberatela, value)
        End Set
    End Property
    Public Property AktualizovatDatumDanPlnPodlaZvolenychDL As Boolean
        Get
            Return _aktualizovatDatumDanPlnPodlaZvolenychDL
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("AktualizovatDatumDanPlnPodlaZvolenychDL", _aktualizovatDatumDanPlnPodlaZvolenychDL, value)
        End Set
    End Property
    Public Property ZlucitPolozkyPodlaPRevadzkyADph As Boolean
        Get
            Return _zlucitPolozkyPodlaPRevadzkyADph
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZlucitPolozkyPodlaPRevadzkyADph", _zlucitPolozkyPodlaPRevadzkyADph, value)
        End Set
    End Property
    Public Property NeskladovaKarta As tKartaNeskladova
        Get
            Return _neskladovaKarta
        End Get
        Set(value As tKartaNeskladova)
            SetPropertyValue(Of tKartaNeskladova)("NeskladovaKarta", _neskladovaKarta, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Records of this type contribute empty log text.
            Return String.Empty
        End Get
    End Property
    ''' <summary>
    ''' Returns the incoming type's Splatnost when TypPoh is PE, and the outgoing type's otherwise.
    ''' A missing type gives 0, so DatumSplatnosti then equals DatumV. For example, DatumV plus a
    ''' Splatnost of 14 gives a due date fourteen days later.
    ''' </summary>
    Private Function DajSplatnost() As Integer
        If Me.TypPoh = MovementType.PE Then
            If Me.TypDoslyDokl Is Nothing Then Return 0

            Return Me.TypDoslyDokl.Splatnost
        Else
            If Me.TypVystDokl Is Nothing Then Return 0
            Return Me.TypVystDokl.Splatnost
        End If
    End Function
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        ' The base handler runs first so framework change tracking happens before any derived
        ' field is set.
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' With application logic switched off, none of the derived updates below run, so DatumDP,
        ' DatumSplatnosti, VS and CisloKV keep whatever is assigned to them.
        If Me.AplikacnaLogikaVypnuta Then Exit Sub
        Dim zmena As Boolean = False
        Select Case propertyName
            Case "DatumGenr"
                ' DatumDP follows DatumGenr only while the update-from-selected flag is off.
                If AktualizovatDatumDanPlnPodlaZvolenychDL = False Then
                    Me.DatumDP = Me.DatumGenr
                End If
            Case "DatumV"
                ' Uses the TypPoh and document type current at this moment. Changing the type
                ' afterwards does not recompute the due date; only a DatumV change does.
                Me.DatumSplatnosti = Me.DatumV.AddDays(DajSplatnost())
            Case "CisloKV"
                ' Assigning VS re-enters OnChanged with "VS". Because CisloKV then has a value,
                ' that branch does nothing, which stops the round trip.
                Me.VS = tDoklad.VytvorVS(Me.CisloKV, Me.AplikaciaDataEcoSun.Nastavenia.GlobalPu.Odstranit0zVS)
                zmena = True
            Case "VS"
                ' VS is copied into CisloKV only while CisloKV is empty, so an entered CisloKV is
                ' never overwritten from VS. That assignment re-enters with "CisloKV" and rebuilds
                ' VS from it through VytvorVS.
                If DataSpolFun.MaHodnotu(Me.VS) And Not DataSpolFun.MaHodnotu(Me.CisloKV) Then
                    Me.CisloKV = Me.VS
                    zmena = True
                End If
        End Select
        ' EndEdit is reached only from the CisloKV and VS cases; the date cases leave the edit
        ' open.
        If zmena Then
            Me.EndEdit()
        End If
    End Sub

End Class
