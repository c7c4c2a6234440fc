' Stores one Predpis or Úhrada row of a tSaldo as a persistent XPO object, and keeps its derived
' columns, linked records and postings in step with it. Amounts come in two parallel sets, the
' plain columns and the Cm-prefixed ones; OnChanged and OnSaving derive Rozdiel and the MaDat/Dal
' sides from them, and the parent Saldo is marked modified before it is saved. Links to other
' records are stored as table name, Oid and year (Tabulka/OidZdroj/RokZdroja,
' PreddavokOid/PreddavokRok) and resolved lazily, opening a unit of work for another year when
' needed. AktualizujKR maintains a separate aggregated KR row for foreign-currency payments, and
' VytvorKontaciu turns a row into two mirrored tKontacia postings. OnDeleting cascades into source
' documents, tDph rows and generated liabilities, and OnSaved may send a payment notification
' mail.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
Aplikacia(eAplikaciaTyp.EcoSun11),
VXOznac(VXOznacAttribute.TypOznacovaniaVX.ORO),
NazovTabulky("Položka norritec", "Položky norritec")>
Partial Public Class tSaldoPol
    Inherits XpoEcoSun


    ''' <summary>
    ''' Shared group caption: every PocStavVysporiadaniaZaloh* property below passes this constant
    ''' to GroupField, so the group name appears in one place only.
    ''' </summary>
    Public Const STR_PocStavVysporiadaniaZaloh As String = "Počiatočný stav vysporiadania záloh"

    <NonPersistent> Public CommitZInejAgendy As Boolean = False
    <NonPersistent> Public MazemZoZap As Boolean = False
    ''' <summary>
    ''' Records Saldo.Uhradene as it was at the start of OnSaving. PosliNotifikaciuOUhrade compares
    ''' it with the value after the save to detect a change from unpaid to paid. Being
    ''' NonPersistent, it lives only in this in-memory instance.
    ''' </summary>
    <NonPersistent> Private saldoUhradeneStavPocacOnSaving As Boolean = False
    <NonPersistent> Friend ChybaRozuctovaniaJU As String

    Private _cudziaMena As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "CudziaMena", "Cudzia mena")> Public Property CudziaMena() As Boolean
        Get
            Return _cudziaMena
        End Get
        Set(value As Boolean)
            SetPropertyValue("CudziaMena", _cudziaMena, value)
        End Set
    End Property

    Private _typCM As eTypCm

    <NonPersistent> Public Shared EditForm As Type
    ''' <summary>
    ''' Registers the property names that carry document type, number and date for the numbering
    ''' logic, then creates a tSaldoPolValidator, registers it through ValidatorGlobal and attaches
    ''' the returned validator to this object.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitDruhDokladuCislo("DruhDokladu", "CisloDokladu", "Datum")
        Dim v = ValidatorGlobal.PridajValidator(New tSaldoPolValidator)
        InitValidator(v)
    End Sub

    Public Overrides ReadOnly Property PodporujeDeleteBezVyhladaniaReferencii As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


    ''' <summary>
    ''' For the listed document and Saldo types, the referencing member is cleared and reference
    ''' checking on that object is switched off before the base handling runs. Other referencing
    ''' types go straight to the base implementation.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tDokladVE OrElse
           TypeOf theObject Is tDokladPE OrElse
           TypeOf theObject Is tSaldo OrElse
           TypeOf theObject Is tDokladPDFD OrElse
           TypeOf theObject Is tDokladPDFV Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' A referencing tDph has its reference check disabled, so deleting this row does not stop on
    ''' it; the base method still decides the outcome.
    ''' </summary>
    Public Overrides Function UplatnitDeleteReferenciu(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tDph Then DirectCast(theObject, XPObjectObneDor).KontrolovatReferencie = False
        Return MyBase.UplatnitDeleteReferenciu(theObject, member)
    End Function

    Private _neponukatDoPreddavku As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "NeponukatDoPreddavku", "Neponúkať do preddavku")>
    Public Property NeponukatDoPreddavku As Boolean
        Get
            Return _neponukatDoPreddavku
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(NeponukatDoPreddavku), _neponukatDoPreddavku, value)
        End Set
    End Property

    Private _manualneZadane As Boolean
    Public Property ManualneZadane As Boolean
        Get
            Return _manualneZadane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(ManualneZadane), _manualneZadane, value)
        End Set
    End Property

    Private _zaznam As String
    ''' <summary>
    ''' Size(8) caps the stored column at 8 characters; Indexed supports lookups by this value.
    ''' </summary>
    <Indexed, Size(8),
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Zaznam", "Záznam"),
     GroupField("Doplnkové polia")>
    Public Property Zaznam() As String
        Get
            Return _zaznam
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Zaznam", _zaznam, value)
        End Set
    End Property

    Private _VfpZaznam1 As String
    <Size(8),
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "VfpZaznam1", "Vfp Zaznam1"),
     GroupField("Doplnkové polia")>
    Public Property VfpZaznam1() As String
        Get
            Return _VfpZaznam1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VfpZaznam1", _VfpZaznam1, value)
        End Set
    End Property


    Private _druhDokladu As tDruhUctDokladu
    <ShowInGrid(InGrid.Vzdy),
     [Indexed](),
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "DruhDokladu", "Druh dokladu"),
     HromadnaZmenaPovolena("Druh")>
    Public Property DruhDokladu() As tDruhUctDokladu
        Get
            Return _druhDokladu
        End Get
        Set(ByVal value As tDruhUctDokladu)
            SetPropertyValue("DruhDokladu", _druhDokladu, value)
        End Set
    End Property

    Private _cisloDokladu As Long
    <IndexedAttribute(),
       System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu() As Long
        Get
            Return _cisloDokladu
        End Get
        Set(ByVal value As Long)
            SetPropertyValue("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property


    Private _datum As Date
    <IndexedAttribute(),
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property
    ''' <summary>
    ''' Evaluated by XPO from the alias, so the same expression works inside criteria and sorting in
    ''' queries. The getter turns the 1/0 result into a Boolean.
    ''' </summary>
    <PersistentAlias("iif(isnull(Datum), 1, 0)"),
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "JeDatumNothing", "Je dátum prázdny")>
    Public ReadOnly Property JeDatumNothing() As Boolean
        Get
            Return CBool(EvaluateAlias("JeDatumNothing"))
        End Get
    End Property

    Private _formaUhrady As eFormaUhrady
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "FormaUhrady", "Forma úhrady"),
     HromadnaZmenaPovolena("")>
    Public Property FormaUhrady() As eFormaUhrady
        Get
            Return _formaUhrady
        End Get
        Set(ByVal value As eFormaUhrady)
            SetPropertyValue("FormaUhrady", _formaUhrady, value)
        End Set
    End Property

    Private _predpis As Decimal
    Public Property Predpis() As Decimal
        Get
            Return _predpis
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Predpis", _predpis, value)
        End Set
    End Property

    Private _uhrada As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Uhrada", "Úhrada")>
    Public Property Uhrada() As Decimal
        Get
            Return _uhrada
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Uhrada", _uhrada, value)
        End Set
    End Property

    ''' <summary>
    ''' True for any non-zero Predpis, negative included: Predpis -50 gives True, Predpis 0 gives
    ''' False. JeUhrada below applies the same test to Uhrada.
    ''' </summary>
    <PersistentAlias("Predpis <> 0"),
    System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "JePredpis", "Je predpis")>
    Public ReadOnly Property JePredpis() As Boolean
        Get
            Return CBool(EvaluateAlias("JePredpis"))
        End Get
    End Property

    <PersistentAlias("Uhrada <> 0"),
    System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "JeUhrada", "Je úhrada")>
    Public ReadOnly Property JeUhrada() As Boolean
        Get
            Return CBool(EvaluateAlias("JeUhrada"))
        End Get
    End Property

    ''' <summary>
    ''' Reads Uhrada of the linked KR row through the PolozkaKR reference, so the exchange
    ''' difference can be printed with the payment it belongs to.
    ''' </summary>
    <PersistentAlias("PolozkaKR.Uhrada")>
    Public ReadOnly Property KurzRozdielPreTlac() As Decimal
        Get
            Return CDec(EvaluateAlias("KurzRozdielPreTlac"))
        End Get
    End Property
    ''' <summary>
    ''' Payment plus its KR row: Uhrada 1000.00 with a KR row of -15.00 gives 985.00.
    ''' </summary>
    <PersistentAlias("Uhrada+KurzRozdielPreTlac")>
    Public ReadOnly Property UhradaPreTlac() As Decimal
        Get
            Return CDec(EvaluateAlias("UhradaPreTlac"))
        End Get
    End Property

    ''' <summary>
    ''' Exposes CmUhrada under a print-oriented name; no KR amount is added here.
    ''' </summary>
    <PersistentAlias("CmUhrada")>
    Public ReadOnly Property UhradaPreTlacCM() As Decimal
        Get
            Return CDec(EvaluateAlias("UhradaPreTlacCM"))
        End Get
    End Property


    Private _CmPredpis As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "CmPredpis", "Predpis v CM")>
    Public Property CmPredpis() As Decimal
        Get
            Return _CmPredpis
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CmPredpis", _CmPredpis, value)
        End Set
    End Property

    Private _CmUhrada As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "CmUhrada", "Úhrada v CM")>
    Public Property CmUhrada() As Decimal
        Get
            Return _CmUhrada
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CmUhrada", _CmUhrada, value)
        End Set
    End Property

    Private _rozdiel As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Rozdiel", "Rozdiel")>
    Public Property Rozdiel() As Decimal
        Get
            Return _rozdiel
        End Get
        Set(value As Decimal)
            SetPropertyValue("Rozdiel", _rozdiel, value)
        End Set
    End Property

    Private _cmRozdiel As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "CmRozdiel", "Rozdiel v CM")>
    Public Property CmRozdiel() As Decimal
        Get
            Return _cmRozdiel
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmRozdiel", _cmRozdiel, value)
        End Set
    End Property

    Private _Mena As tMena
    <ShowInGrid(InGrid.Vzdy),
      System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Return _Mena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue("Mena", _Mena, value)
        End Set
    End Property

    Private _kurz As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Kurz", "Kurz")>
    Public Property Kurz() As Decimal
        Get
            Return _kurz
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Kurz", _kurz, value)
        End Set
    End Property

    Private _zadavatVCudzejMene As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "ZadavatVCudzejMene", "Uhrádzať v CM"),
     ShowInGrid(InGrid.Vzdy)>
    Public Property ZadavatVCudzejMene() As Boolean
        Get
            Return _zadavatVCudzejMene
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZadavatVCudzejMene", _zadavatVCudzejMene, value)
        End Set
    End Property

    Private _poznamka As String
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Poznamka", "Poznámka"),
     Size(100)>
    Public Property Poznamka() As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamka", _poznamka, value)
        End Set
    End Property

    Private _ucet As tUcetAnalytika
    <HromadnaZmenaPovolena("Ucet"),
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Ucet", "Účet")>
    Public Property Ucet() As tUcetAnalytika
        Get
            Return _ucet
        End Get
        Set(ByVal value As tUcetAnalytika)
            SetPropertyValue("Ucet", _ucet, value)
        End Set
    End Property

    Private _hS As tHS
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "HS", "HS")>
    Public Property HS() As tHS
        Get
            Return _hS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue("HS", _hS, value)
        End Set
    End Property

    Private _zakazka As tPripad
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Zakazka", "Zákazka")>
    Public Property Zakazka() As tPripad
        Get
            Return _zakazka
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue("Zakazka", _zakazka, value)
        End Set
    End Property

    Private _pohybClenenieOid As Guid
    <System.ComponentModel.DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PohybClenenie", "Pohyb členenie")>
    Public Property PohybClenenieOid() As Guid
        Get
            Return _pohybClenenieOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("PohybClenenieOid", _pohybClenenieOid, value)
        End Set
    End Property


    Private _maDat As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "MaDat", "Má dať")>
    Public Property MaDat() As Decimal
        Get
            Return _maDat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MaDat", _maDat, value)
        End Set
    End Property

    Private _dal As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Dal", "Dal")>
    Public Property Dal() As Decimal
        Get
            Return _dal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Dal", _dal, value)
        End Set
    End Property

    Private _cmMaDat As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "CmMaDat", "Má dať v CM")>
    Public Property CmMaDat() As Decimal
        Get
            Return _cmMaDat
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CmMaDat", _cmMaDat, value)
        End Set
    End Property

    Private _CmDal As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "CmDal", "Dal v CM")>
    Public Property CmDal() As Decimal
        Get
            Return _CmDal
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CmDal", _CmDal, value)
        End Set
    End Property

    Private _oidZdroj As Guid
    Public Property OidZdroj() As Guid
        Get
            Return _oidZdroj
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("OidZdroj", _oidZdroj, value)
        End Set
    End Property
    Private _tabulka As String
    Public Property Tabulka() As String
        Get
            Return _tabulka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Tabulka", _tabulka, value)
        End Set
    End Property
    Private _rokZdroja As String
    ''' <summary>
    ''' Size(6) limits the stored year key to 6 characters. It is compared as text with the current
    ''' AppRok.Rok when source records are resolved.
    ''' </summary>
    <Size(6)>
    Public Property RokZdroja() As String
        Get
            Return _rokZdroja
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RokZdroja", _rokZdroja, value)
        End Set
    End Property

    ''' <summary>
    ''' Cache for the resolved source record. Once set it is not cleared, so later changes to
    ''' Tabulka, OidZdroj or RokZdroja on the same instance are not reflected here.
    ''' </summary>
    Private _Zdroj As XPObjectObneDor = Nothing
    Public ReadOnly Property Zdroj() As XPObjectObneDor
        Get
            ' Resolution is attempted only while nothing is cached and Tabulka is non-empty; an
            ' empty Tabulka makes the property return Nothing. The class is looked up by the
            ' current assembly name together with Tabulka.
            If _Zdroj Is Nothing AndAlso Not String.IsNullOrEmpty(Tabulka) Then
                Dim assemblyName As String
                assemblyName = My.Application.Info.AssemblyName
                Dim ci = Uow.GetClassInfo(assemblyName, Tabulka)
                ' When the stored year is the open year, the record is read through this object's
                ' own unit of work. Otherwise a separate unit of work for RokZdroja is created.
                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    _Zdroj = Uow.GetObjectByKey(ci, OidZdroj)
                Else
                    Dim rot As AppRok = Nothing
                    Dim otvorRok As UnitOfWorkEcoSun
                    ' A main year found in HlavneRoky that is not calendar-based is opened by its
                    ' string key. Any other year goes through CInt(RokZdroja), so that text must
                    ' be numeric or the conversion throws.
                    If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, rot) AndAlso Not rot.JeKalendarny Then
                        otvorRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun10, "1")
                    Else
                        otvorRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.EcoSun10, "1")
                    End If
                    _Zdroj = otvorRok.GetObjectByKey(ci.ClassType, OidZdroj)
                End If
            End If
            Return _Zdroj
        End Get
    End Property

    ''' <summary>
    ''' True when Tabulka names one of the four listed source classes and OidZdroj is set. Example:
    ''' Tabulka resolving to tBankovyDokladPol with a non-empty OidZdroj gives True, but an empty
    ''' OidZdroj gives False. An empty Tabulka returns False before any class lookup.
    ''' </summary>
    Public Function UhradaZvonku() As Boolean
        If Tabulka.IsEmpty Then Return False
        Dim ci = Uow.GetClassInfo(My.Application.Info.AssemblyName, Tabulka)
        If (ci.ClassType Is GetType(tPokladnicnyDokladPol) Or
           ci.ClassType Is GetType(tBankovyDokladPol) Or
           ci.ClassType Is GetType(tDennik) Or
           ci.ClassType Is GetType(tPenaznyDennik)) And
           Not OidZdroj = Guid.Empty Then
            Return True
        End If
        Return False
    End Function


    Private _oidPokladnicnyDokladPol As Guid
    Public Property OidPokladnicnyDokladPol() As Guid
        Get
            Return _oidPokladnicnyDokladPol
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("OidPokladnicnyDokladPol", _oidPokladnicnyDokladPol, value)
        End Set
    End Property

    Private _PokladnicnyDokladPol As tPokladnicnyDokladPol
    ''' <summary>
    ''' Same year-switching lookup as Zdroj, but for a fixed type keyed by OidPokladnicnyDokladPol,
    ''' and without a check on the year text. The result is cached only once found; while the lookup
    ''' gives Nothing, it is repeated on every access.
    ''' </summary>
    Public ReadOnly Property PokladnicnyDokladPol() As tPokladnicnyDokladPol
        Get
            If _PokladnicnyDokladPol Is Nothing Then
                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    _PokladnicnyDokladPol = Uow.GetObjectByKey(Of tPokladnicnyDokladPol)(OidPokladnicnyDokladPol)
                Else
                    Dim rot As AppRok = Nothing
                    Dim otvorRok As UnitOfWorkEcoSun
                    If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, rot) AndAlso Not rot.JeKalendarny Then
                        otvorRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun10, "1")
                    Else
                        otvorRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.EcoSun10, "1")
                    End If
                    _PokladnicnyDokladPol = otvorRok.GetObjectByKey(Of tPokladnicnyDokladPol)(OidPokladnicnyDokladPol)
                End If
            End If
            Return _PokladnicnyDokladPol
        End Get
    End Property

    Private _oidPenaznyDennikPol As Guid
    Public Property OidPenaznyDennikPol() As Guid
        Get
            Return _oidPenaznyDennikPol
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("OidPenaznyDennikPol", _oidPenaznyDennikPol, value)
        End Set
    End Property

    Private _PenaznyDennikPol As tPenaznyDennik
    ''' <summary>
    ''' Same pattern again for a tPenaznyDennik row keyed by OidPenaznyDennikPol, with the same year
    ''' rules and caching.
    ''' </summary>
    Public ReadOnly Property PenaznyDennikPol() As tPenaznyDennik
        Get
            If _PenaznyDennikPol Is Nothing Then
                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    _PenaznyDennikPol = Uow.GetObjectByKey(Of tPenaznyDennik)(OidPenaznyDennikPol)
                Else
                    Dim rot As AppRok = Nothing
                    Dim otvorRok As UnitOfWorkEcoSun
                    If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, rot) AndAlso Not rot.JeKalendarny Then
                        otvorRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun10, "1")
                    Else
                        otvorRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.EcoSun10, "1")
                    End If
                    _PenaznyDennikPol = otvorRok.GetObjectByKey(Of tPenaznyDennik)(OidPenaznyDennikPol)
                End If
            End If
            Return _PenaznyDennikPol
        End Get
    End Property


    Private _zPredfaktury As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tHlavnaKniha), "EcoSunDataRes", "zPredfaktury", "Úhrada je vytvorená z PF")>
    Public Property zPredfaktury() As Boolean
        Get
            Return _zPredfaktury
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("zPredfaktury", _zPredfaktury, value)
        End Set
    End Property

    Private _zPreddavku As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "zPreddavku", "Úhrada je vytvorená z PDF")>
    Public Property zPreddavku() As Boolean
        Get
            Return _zPreddavku
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("zPreddavku", _zPreddavku, value)
        End Set
    End Property

    Private _preddavokVysporiadany As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "zPreddavku", "Preddavok je vysporiadaný")>
    Public Property PreddavokVysporiadany As Boolean
        Get
            Return _preddavokVysporiadany
        End Get
        Set(value As Boolean)
            SetPropertyValue("PreddavokVysporiadany", _preddavokVysporiadany, value)
        End Set
    End Property

    Private _Preddavok As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Preddavok", "Úhrada je PDFA")>
    Public Property Preddavok() As Boolean
        Get
            Return _Preddavok
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Preddavok", _Preddavok, value)
        End Set
    End Property

    ''' <summary>
    ''' Self-reference to the payment that this row was created from. UhradyVysporiadane,
    ''' UhradyVysporiadaniePF and NaplSumuPreddavku query rows by this link, and the Indexed
    ''' attribute supports those lookups.
    ''' </summary>
    Private _ZdrojovaUhradaPF As tSaldoPol
    <Indexed>
    Public Property ZdrojovaUhradaPF As tSaldoPol
        Get
            Return _ZdrojovaUhradaPF
        End Get
        Set(ByVal value As tSaldoPol)
            SetPropertyValue("ZdrojovaUhradaPF", _ZdrojovaUhradaPF, value)
        End Set
    End Property

    Private _preddavokOid As Guid
    Public Property PreddavokOid() As Guid
        Get
            Return _preddavokOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("PreddavokOid", _preddavokOid, value)
        End Set
    End Property

    Private _preddavokRok As String
    Public Property PreddavokRok() As String
        Get
            Return _preddavokRok
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PreddavokRok", _preddavokRok, value)
        End Set
    End Property

    Private _DokladPDF As tDokladPDF
    <ShowInGrid(InGrid.Vzdy),
    System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "DokladPDF", "Preddavková FA")>
    Public ReadOnly Property DokladPDF() As tDokladPDF
        Get
            ' Uses PreddavokRok and PreddavokOid rather than RokZdroja and OidZdroj. A different
            ' year opens its unit of work with eAplikaciaTyp.EcoSun11 and passes the year as text,
            ' without the calendar check used elsewhere.
            Dim otvorRok As UnitOfWorkEcoSun = Nothing
            If _DokladPDF Is Nothing AndAlso Not String.IsNullOrEmpty(PreddavokRok) Then
                If PreddavokRok = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    otvorRok = Uow
                Else
                    otvorRok = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, PreddavokRok, eAplikaciaTyp.EcoSun11, "1")
                End If
                _DokladPDF = otvorRok.GetObjectByKey(Of tDokladPDF)(PreddavokOid)
            End If
            Return _DokladPDF
        End Get
    End Property

    <NonPersistent,
    ShowInGrid(InGrid.All),
    System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "DokladPDF_CisloFA", "Číslo preddavkovej FA")>
    Public ReadOnly Property DokladPDF_CisloFA() As Long
        Get
            ' Returns 0 when no document is linked or it cannot be loaded, so grids can show the
            ' column without null handling.
            If DokladPDF IsNot Nothing Then Return DokladPDF.CisloFa
            Return 0
        End Get
    End Property

    <NonPersistent,
    ShowInGrid(InGrid.All),
    System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "DokladPDF_DatumDanPln", "Dátum preddavkovej FA")>
    Public ReadOnly Property DokladPDF_DatumDanPln() As Date
        Get
            If DokladPDF IsNot Nothing Then Return DokladPDF.DatumDanPln
            ' Returning Nothing from a Date property yields the default Date value, not a null.
            Return Nothing
        End Get
    End Property


    Private _sumaPrePreddavok As Decimal
    Public Property SumaPrePreddavok() As Decimal
        Get
            Return _sumaPrePreddavok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("SumaPrePreddavok", _sumaPrePreddavok, value)
        End Set
    End Property

    Private _cMSumaPrePreddavok As Decimal
    Public Property CMSumaPrePreddavok() As Decimal
        Get
            Return _cMSumaPrePreddavok
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("CMSumaPrePreddavok", _cMSumaPrePreddavok, value)
        End Set
    End Property

    ''' <summary>
    ''' Builds a new collection on every access of all rows whose ZdrojovaUhradaPF is this row, so
    ''' each caller gets a fresh query rather than a shared list.
    ''' </summary>
    Public ReadOnly Property UhradyVysporiadane() As XPCollectionSun(Of tSaldoPol)
        Get
            Return New XPCollectionSun(Of tSaldoPol)(Session, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(ZdrojovaUhradaPF)), Oid))
        End Get
    End Property

    Private _ZauctUhr As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "ZauctUhr", "Zaúčt. úhrada")>
    Public Property ZauctUhr() As Boolean
        Get
            Return _ZauctUhr
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZauctUhr", _ZauctUhr, value)
        End Set
    End Property

    Private _uctovaneInde As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "UctovaneInde", "Účtované inde")>
    Public Property UctovaneInde() As Boolean
        Get
            Return _uctovaneInde
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("UctovaneInde", _uctovaneInde, value)
        End Set
    End Property

    Private _DennikDokladOid As Guid
    <NekopirovatAttribute,
     Indexed,
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "DennikDokladOid", "Denník doklad Oid")>
    Public Property DennikDokladOid() As Guid
        Get
            Return _DennikDokladOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("DennikDokladOid", _DennikDokladOid, value)
        End Set
    End Property

    ''' <summary>
    ''' The margin of the parent is scaled by this row's share of the parent's Predpis, with a zero
    ''' Predpis guarded to avoid division by zero. Example: MarzaDokladu 40, Saldo.Predpis 200 and
    ''' Uhrada 50 give 50*100/200 = 25, then 25/100 = 0.25, so 10.
    ''' </summary>
    <PersistentAlias("iif(Saldo.Predpis=0, 0, Saldo.MarzaDokladu*((Uhrada*100/Saldo.Predpis)/100))"),
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "MarzaUhrady", "Marža úhrady"),
     ShowInGrid(InGrid.Vzdy)>
    Public ReadOnly Property PolozkovaMarza As Decimal
        Get
            ' EvaluateAlias returns Object; the value is converted to Decimal on return.
            Return EvaluateAlias(NameOf(PolozkovaMarza))
        End Get
    End Property


    Private _saldo As tSaldo
    ''' <summary>
    ''' This is one end of the Saldo-Polozka association, so setting Saldo places the row in that
    ''' Saldo's item collection. Most logic below reads Saldo.Agenda or Saldo.Typ and does nothing,
    ''' or returns early, when it is Nothing.
    ''' </summary>
    <Association("Saldo-Polozka"),
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "Saldo", "Saldo")>
    Public Property Saldo() As tSaldo
        Get
            Return _saldo
        End Get
        Set(ByVal value As tSaldo)
            SetPropertyValue("Saldo", _saldo, value)
        End Set
    End Property

    ''' <summary>
    ''' Chooses whether the row counts as Predpis or Úhrada. NaplnMadatDal, OnChanged, AktualizujKR
    ''' and GenerujZavazok all branch on it.
    ''' </summary>
    Private _typ As eSaldoPolTyp
    <[Indexed]()>
    Public Property Typ() As eSaldoPolTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As eSaldoPolTyp)
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property


    Private _paragonOid As Guid
    <ShowInGrid(InGrid.All),
     System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "ParagonOid", "Bloček ID")>
    Public Property ParagonOid() As Guid
        Get
            Return _paragonOid
        End Get
        Set(value As Guid)
            SetPropertyValue("ParagonOid", _paragonOid, value)
        End Set
    End Property

    Private _oznacX As String
    <ShowInGrid(InGrid.Vzdy),
     Size(1),
     Indexed(),
     System.ComponentModel.DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "OznacX", "Označ X"),
     GroupField("Príznaky")>
    Public Property OznacX() As String
        Get
            Return _oznacX
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OznacX", _oznacX, value)
        End Set
    End Property

    Private _polozkaKR As tSaldoPol
    ''' <summary>
    ''' Link to the separate row that holds this payment's exchange difference. With Aggregated, XPO
    ''' deletes that row together with this one. AktualizujKR creates, updates and removes it.
    ''' </summary>
    <Aggregated(),
    Indexed(),
     System.ComponentModel.DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PolozkaKR", "Položka KR")>
    Public Property PolozkaKR() As tSaldoPol
        Get
            Return _polozkaKR
        End Get
        Set(ByVal value As tSaldoPol)
            SetPropertyValue("PolozkaKR", _polozkaKR, value)
        End Set
    End Property

    Private _kurzovyRozdiel As Boolean
    <System.ComponentModel.DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "KurzovyRozdiel", "Kurzový rozdiel")>
    Public Property KurzovyRozdiel As Boolean
        Get
            Return _kurzovyRozdiel
        End Get
        Set(value As Boolean)
            SetPropertyValue("KurzovyRozdiel", _kurzovyRozdiel, value)
        End Set
    End Property


    Private _SuvisiaceSaldoOid As Guid
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "SuvisiaceSaldoOid", "Súvisiace saldo")>
    Public Property SuvisiaceSaldoOid() As Guid
        Get
            Return _SuvisiaceSaldoOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("SuvisiaceSaldoOid", _SuvisiaceSaldoOid, value)
        End Set
    End Property

    Private _ZdrojovaUhradaPreKR As tSaldoPol
    ''' <summary>
    ''' Reverse lookup from a KR row to the payment that owns it, by searching for the row whose
    ''' PolozkaKR is this object. A found result is cached; when none exists the query runs again on
    ''' each access.
    ''' </summary>
    Public ReadOnly Property ZdrojovaUhradaPreKR() As tSaldoPol
        Get
            If _ZdrojovaUhradaPreKR Is Nothing Then
                _ZdrojovaUhradaPreKR = Uow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(PolozkaKR)), Me))
            End If
            Return _ZdrojovaUhradaPreKR
        End Get
    End Property

    Private _druhPlatidla As eDruhPlatidla
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "DruhPlatidla", "Druh platidla")>
    Public Property DruhPlatidla() As eDruhPlatidla
        Get
            Return _druhPlatidla
        End Get
        Set(ByVal value As eDruhPlatidla)
            SetPropertyValue("DruhPlatidla", _druhPlatidla, value)
        End Set
    End Property

    Private _pocStavVysporiadaniaZalohTyp As ePocStavVysporiadanieTyp
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "PocStavVysporiadaniaZalohTyp", "Typ poč. stavu vysporiadania záloh"),
    GroupField(STR_PocStavVysporiadaniaZaloh)>
    Public Property PocStavVysporiadaniaZalohTyp() As ePocStavVysporiadanieTyp
        Get
            Return _pocStavVysporiadaniaZalohTyp
        End Get
        Set(ByVal value As ePocStavVysporiadanieTyp)
            SetPropertyValue("PocStavVysporiadaniaZalohTyp", _pocStavVysporiadaniaZalohTyp, value)
        End Set
    End Property

    Private _pocStavVysporiadaniaZalohHodnota As Decimal
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "PocStavVysporiadaniaZalohHodnota", "Poč. stav vysporiadania záloh"),
    GroupField(STR_PocStavVysporiadaniaZaloh)>
    Public Property PocStavVysporiadaniaZalohHodnota As Decimal
        Get
            Return _pocStavVysporiadaniaZalohHodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PocStavVysporiadaniaZalohHodnota", _pocStavVysporiadaniaZalohHodnota, value)
        End Set
    End Property

    Private _pocStavVysporiadaniaZalohDatum As Date
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "PocStavVysporiadaniaZalohDatum", "Dátum poč. stavu vysporiadania záloh"),
    GroupField(STR_PocStavVysporiadaniaZaloh)>
    Public Property PocStavVysporiadaniaZalohDatum As Date
        Get
            Return _pocStavVysporiadaniaZalohDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("PocStavVysporiadaniaZalohDatum", _pocStavVysporiadaniaZalohDatum, value)
        End Set
    End Property

    Private _pocStavVysporiadaniaZalohPoznamka As String
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "PocStavVysporiadaniaZalohPoznamka", "Poznámka poč. stavu vysporiadania záloh"),
    GroupField(STR_PocStavVysporiadaniaZaloh)>
    Public Property PocStavVysporiadaniaZalohPoznamka As String
        Get
            Return _pocStavVysporiadaniaZalohPoznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PocStavVysporiadaniaZalohPoznamka", _pocStavVysporiadaniaZalohPoznamka, value)
        End Set
    End Property

    Private _pocStavVysporiadaniaZalohCislaDokladov As String
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "PocStavVysporiadaniaZalohCislaDokladov", "Čísla dokladov poč. stavu vysporiadania záloh"),
    GroupField(STR_PocStavVysporiadaniaZaloh)>
    Public Property PocStavVysporiadaniaZalohCislaDokladov As String
        Get
            Return _pocStavVysporiadaniaZalohCislaDokladov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PocStavVysporiadaniaZalohCislaDokladov", _pocStavVysporiadaniaZalohCislaDokladov, value)
        End Set
    End Property

    Private _pocStavVysporiadaniaZalohDruhyDokladov As String
    <System.ComponentModel.DXDisplayName(GetType(tSaldoPol), "EcoSunDataRes", "PocStavVysporiadaniaZalohDruhyDokladov", "Druhy dokladov poč. stavu vysporiadania záloh"),
    GroupField(STR_PocStavVysporiadaniaZaloh)>
    Public Property PocStavVysporiadaniaZalohDruhyDokladov As String
        Get
            Return _pocStavVysporiadaniaZalohDruhyDokladov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PocStavVysporiadaniaZalohDruhyDokladov", _pocStavVysporiadaniaZalohDruhyDokladov, value)
        End Set
    End Property

    ''' <summary>
    ''' Same content as UhradyVysporiadane, but the query goes through Uow and compares
    ''' ZdrojovaUhradaPF.Oid rather than the reference itself.
    ''' </summary>
    Public ReadOnly Property UhradyVysporiadaniePF As XPCollectionSun(Of tSaldoPol)
        Get
            Return New XPCollectionSun(Of tSaldoPol)(Uow, CriteriaOperator.Parse("ZdrojovaUhradaPF.Oid=?", Oid))
        End Get
    End Property

    ''' <summary>
    ''' With no Saldo, the null-conditional yields Nothing and concatenation treats it as empty, so
    ''' the text is just " (Úhrada)" or " (Predpis)".
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Saldo?.LogString & " (" & Typ.ToString & ")"
        End Get
    End Property

    ''' <summary>
    ''' Runs after the base notification. With application logic switched off, no field is
    ''' recalculated here, so imports and bulk changes keep the values they set.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Return
        ' A change of Uhrada ends the current edit; the sides and Rozdiel are recomputed later in
        ' OnSaving.
        If propertyName = NameOf(Uhrada) Then
            EndEdit()
        End If
        ' A change of CmUhrada with a parent present resets both Cm sides and fills one side based
        ' on Agenda and Typ. Agendas not listed leave both sides at zero.
        If propertyName = NameOf(CmUhrada) Then
            If Saldo IsNot Nothing Then
                CmDal = 0
                CmMaDat = 0
                ' Example: in FaktúryPrijaté, an Úhrada with CmUhrada 80 gets CmMaDat 80 and CmDal
                ' 0. CmRozdiel receives the amount itself here, and NapocetRozdielu replaces it
                ' with CmPredpis - CmUhrada when the row is saved.
                If Saldo.Agenda = eSaldoAgenda.FaktúryVystavené Or
                   Saldo.Agenda = eSaldoAgenda.PredfaktúryPrijaté Then
                    If Typ = eSaldoPolTyp.Predpis Then
                        CmMaDat = CmPredpis
                        CmRozdiel = CmPredpis
                    Else
                        CmDal = CmUhrada
                        CmRozdiel = CmUhrada
                    End If
                ElseIf Saldo.Agenda = eSaldoAgenda.FaktúryPrijaté Or
                       Saldo.Agenda = eSaldoAgenda.PredfaktúryVystavené Then
                    If Typ = eSaldoPolTyp.Predpis Then
                        CmDal = CmPredpis
                        CmRozdiel = CmPredpis
                    Else
                        CmMaDat = CmUhrada
                        CmRozdiel = CmUhrada
                    End If
                End If
            End If
            EndEdit()
        End If
    End Sub


    ''' <summary>
    ''' Keeps the KR row in line with this payment. It creates the row when a difference appears,
    ''' removes it when the difference rounds to nothing, and sets amount and date only for a new
    ''' row or when AktualizovatSumuKR is True.
    ''' </summary>
    Public Sub AktualizujKR(ByVal AktualizovatSumuKR As Boolean)
        If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
        End If
        ' Returns early unless the parent Saldo is flagged CudziaMena, this row has zero Predpis
        ' and its Typ is Úhrada; predpis rows and home-currency Saldos keep no KR row.
        If Not (Saldo?.CudziaMena AndAlso Predpis = 0 AndAlso Typ = eSaldoPolTyp.Úhrada) Then Return
        Dim RozdielUhrady = DajKrUhradu(PolozkaKR)
        ' The difference is rounded to two decimals before the threshold test, so tiny computation
        ' remainders do not create a KR row.
        RozdielUhrady = Matematicke.Round2(RozdielUhrady, 2)
        ' Example: a computed difference of 0.004 rounds to 0.00, which is below 0.01, so any
        ' existing KR row is removed; 0.35 stays and is written to the KR row.
        If Math.Abs(RozdielUhrady) < 0.01 Then
            'rozdiel takmer nula, nulujeme KR vo valute a v tuzemskej mene
            If PolozkaKR IsNot Nothing Then
                ' The amount is zeroed before Delete, and the reference cleared afterwards, so
                ' this row no longer points at a deleted object.
                PolozkaKR.Uhrada = 0
                PolozkaKR.Delete()
                PolozkaKR = Nothing
            End If
        Else
            'toto je pre to, ze kdyz nove pridam, tak za ten prepocet neupravuje Uhradu, a bylo
            'by potreba upravit datum uhrady na datum ostatnych uhrad
            Dim bolNovy As Boolean = False
            ' A new KR row copies the parent Saldo and the source link fields (OidZdroj,
            ' RokZdroja, Tabulka), so its Zdroj resolves to the same source document as the
            ' payment. HS comes from the parent's first Predpis row when there is one.
            If PolozkaKR Is Nothing Then
                PolozkaKR = New tSaldoPol(Uow)
                PolozkaKR.Saldo = Saldo
                PolozkaKR.KurzovyRozdiel = True
                PolozkaKR.DruhDokladu = Uow.GetObjectByOid(Of tDruhUctDokladu)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DruhDokladuKR)
                PolozkaKR.FormaUhrady = eFormaUhrady.KR
                PolozkaKR.Typ = eSaldoPolTyp.Úhrada
                PolozkaKR.OidZdroj = OidZdroj
                PolozkaKR.Poznamka = "Kurzový rozdiel"
                PolozkaKR.RokZdroja = RokZdroja
                PolozkaKR.Tabulka = Tabulka
                PolozkaKR.HS = Saldo.PrvyPredpis?.HS
                bolNovy = True
            End If
            ' An existing KR row keeps its date and amount unless the caller asks for a refresh. A
            ' new row is dated with this payment's Datum.
            If bolNovy Or AktualizovatSumuKR Then
                PolozkaKR.Datum = Datum
                PolozkaKR.Uhrada = RozdielUhrady
            End If
            If bolNovy Then
                ' Accounts are chosen only for a newly created KR row. Under the
                ' ObvoFenRumunskyKurzRozdiel condition, document type and accounts are found by
                ' their codes in the settings, and an empty code leaves the account unset.
                If ObvoFenRumunskyKurzRozdiel() Then
                    PolozkaKR.DruhDokladu = Uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDruhUctDokladu.Druh)), AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoDruhDokladu))
                    If Saldo.Typ = eTypNorritec.Pohľadávky Then
                        If PolozkaKR.Uhrada < 0 Then
                            If Not String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoUcetKurzovehoZisku) Then
                                PolozkaKR.Ucet = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUcetAnalytika.Ucet)), AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoUcetKurzovehoZisku))
                            Else
                                PolozkaKR.Ucet = Nothing
                            End If
                        Else
                            If String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoUcetKurzovejStraty) = False Then
                                PolozkaKR.Ucet = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUcetAnalytika.Ucet)), AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoUcetKurzovejStraty))
                            End If
                        End If
                    Else
                        If PolozkaKR.Uhrada < 0 Then
                            If String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoUcetKurzovejStraty) = False Then
                                PolozkaKR.Ucet = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUcetAnalytika.Ucet)), AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoUcetKurzovejStraty))
                            End If
                        Else
                            If Not String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoUcetKurzovehoZisku) Then
                                PolozkaKR.Ucet = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUcetAnalytika.Ucet)), AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoUcetKurzovehoZisku))
                            Else
                                PolozkaKR.Ucet = Nothing
                            End If
                        End If
                    End If
                Else
                    ' With the AppJU licence, no account is set on the new KR row here.
                    If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
                    Else
                        ' For Pohľadávky, a negative difference goes to UcetKrZisk and a positive
                        ' one to UcetKrStrata; other Saldo types swap the two. Example: Pohľadávky
                        ' with a KR amount of -3.20 uses UcetKrZisk, a Záväzky Saldo with -3.20
                        ' uses UcetKrStrata.
                        If Saldo.Typ = eTypNorritec.Pohľadávky Then
                            If PolozkaKR.Uhrada < 0 Then
                                PolozkaKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetKrZisk)
                            Else
                                PolozkaKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetKrStrata)
                            End If
                        Else
                            If PolozkaKR.Uhrada < 0 Then
                                PolozkaKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetKrStrata)
                            Else
                                PolozkaKR.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetKrZisk)
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies only under Obvofen. True when the document type code is one of the ';'-separated
    ''' codes in RoTypyDoklKurzRozdiel. Codes must match exactly; nothing is trimmed.
    ''' </summary>
    Private Function ObvoFenRumunskyKurzRozdiel() As Boolean
        Dim result = False
        If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Obvofen Then
            If Saldo IsNot Nothing AndAlso Saldo.Doklad IsNot Nothing AndAlso Saldo.Doklad.Typ IsNot Nothing AndAlso Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoTypyDoklKurzRozdiel IsNot Nothing Then
                result = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.RoTypyDoklKurzRozdiel.Split(";"c).Contains(Saldo.Doklad.Typ.Kod)
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Computes the KR amount as the difference between a recomputed home value and the stored
    ''' Uhrada. The kr argument is used only to ask the parent for its remaining balance without
    ''' that KR row.
    ''' </summary>
    Private Function DajKrUhradu(kr As tSaldoPol) As Decimal
        Dim rozdiel As Decimal
        ' Uses this row's CudziaMena flag, not the parent's. Both branches convert CmUhrada with
        ' PrepoctyOasis.DajCenuZoZahranicnej at Saldo.KurzNezaokruhleny, rounded to hundredths.
        ' Example: if that conversion yields 251.30 and Uhrada is 250.00, the result is 1.30.
        If CudziaMena Then
            If Mena Is Saldo.Mena Then
                rozdiel = PrepoctyOasis.DajCenuZoZahranicnej(CmUhrada, Saldo.KurzNezaokruhleny, eZaokruhlenie.NaStotiny) - Uhrada
            Else
                rozdiel = PrepoctyOasis.DajCenuZoZahranicnej(CmUhrada, Saldo.KurzNezaokruhleny, eZaokruhlenie.NaStotiny) - Uhrada
            End If
        Else
            ' Without CudziaMena on the row, Uhrada is converted with the Saldo currency's rate
            ' for this row's Datum and then back at the parent's unrounded rate. The difference
            ' between that round trip and Uhrada is the result.
            Dim novyKurz As Decimal = Saldo.Mena.DajKurzPreDatum(Datum)
            Dim novaTuzemka As Decimal = PrepoctyOasis.DajCenuZTuzemskej(Uhrada, novyKurz, eZaokruhlenie.NaStotiny)
            rozdiel = PrepoctyOasis.DajCenuZoZahranicnej(novaTuzemka, Saldo.KurzNezaokruhleny, eZaokruhlenie.NaStotiny) - Uhrada
        End If
        ' When the parent's balance with the True argument comes out at exactly zero, the computed
        ' difference is replaced by the balance from the False call.
        If Saldo.DajRozdielBezAktualnehoKR(kr, True) = 0 Then
            rozdiel = Saldo.DajRozdielBezAktualnehoKR(kr, False)
        End If
        Return rozdiel
    End Function

    ''' <summary>
    ''' Marks the parent Saldo as modified, so it is saved in the same commit as this row and can
    ''' recompute its state.
    ''' </summary>
    Public Sub ZmenaNorritec()
        If Saldo IsNot Nothing Then
            Saldo.SetModified()
        End If
    End Sub

    ''' <summary>
    ''' Updates the SumaPrePreddavok pair, first on the payment this row was created from and then
    ''' on this row itself when it is a payment in a predfaktúry Saldo.
    ''' </summary>
    Public Sub NaplSumuPreddavku()
        If zPredfaktury And Not zPreddavku Then
            If ZdrojovaUhradaPF IsNot Nothing Then
                ' InTransaction makes the criteria see uncommitted changes in the session,
                ' including this row, which points at ZdrojovaUhradaPF. Example: a source Uhrada
                ' of 500 with linked qualifying rows of 200 and 100 gives SumaPrePreddavok 200.
                Dim c = New XPCollectionSun(Of tSaldoPol)(PersistentCriteriaEvaluationBehavior.InTransaction, Session, CriteriaOperator.Parse("ZdrojovaUhradaPF.Oid = ?", ZdrojovaUhradaPF.Oid))
                ZdrojovaUhradaPF.SumaPrePreddavok = ZdrojovaUhradaPF.Uhrada - (From x In c Where x.zPredfaktury And Not x.zPreddavku Select x.Uhrada).Sum
                ZdrojovaUhradaPF.CMSumaPrePreddavok = ZdrojovaUhradaPF.CmUhrada - (From x In c Where x.zPredfaktury And Not x.zPreddavku Select x.CmUhrada).Sum
            End If
        End If
        ' For Úhrada rows of PredfaktúryPohľadávky or PredfaktúryZáväzky, this row is treated as
        ' the source. Rows derived from it with zPredfaktury set and zPreddavku clear are
        ' subtracted from its own Uhrada and CmUhrada.
        If (Saldo?.Typ = eTypNorritec.PredfaktúryPohľadávky Or Saldo?.Typ = eTypNorritec.PredfaktúryZáväzky) AndAlso Typ = eSaldoPolTyp.Úhrada Then
            Dim c = New XPCollectionSun(Of tSaldoPol)(PersistentCriteriaEvaluationBehavior.InTransaction, Session, CriteriaOperator.Parse("ZdrojovaUhradaPF.Oid = ?", Oid))
            SumaPrePreddavok = Uhrada - (From x In c Where x.zPredfaktury And Not x.zPreddavku Select x.Uhrada).Sum
            CMSumaPrePreddavok = CmUhrada - (From x In c Where x.zPredfaktury And Not x.zPreddavku Select x.CmUhrada).Sum
        End If
    End Sub


    ''' <summary>
    ''' Order matters here. The write check comes first, the paid state is recorded before anything
    ''' can change it, the derived columns are recomputed, and only then do the cascades run.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        ManualnaKontaciaSluzba.OverZapis(Me, False, False)
        MyBase.OnSaving()
        ' Snapshot for PosliNotifikaciuOUhrade in OnSaved; a row without a Saldo keeps the default
        ' False.
        If Saldo IsNot Nothing Then saldoUhradeneStavPocacOnSaving = Saldo.Uhradene
        ' Rozdiel and the MaDat/Dal sides are recomputed even with application logic switched off,
        ' so the stored columns always match the amounts being saved.
        NapocetRozdielu()
        NaplnMadatDal()
        ' Everything after this point, including the parent update, DPH recalculation and the
        ' generated liability, is skipped while application logic is off.
        If AplikacnaLogikaVypnuta Then Return

        If Saldo Is Nothing Then Return
        NaplSumuPreddavku()
        ZmenaNorritec()
        If Saldo Is Nothing Then Return
        ' For Dph68D or JCD Saldos, the document's DPH is recalculated only when Datum or Uhrada
        ' differ from their old values in this session.
        If (Saldo.Dph68D Or Saldo.JCD) Then
            Dim datSkV As Date = GetOldValue("Datum", Nothing)
            Dim ucVom As Decimal = GetOldValue("Uhrada", Nothing)
            If datSkV <> Datum Or ucVom <> Uhrada Then
                If Saldo.Doklad IsNot Nothing Then
                    Saldo.Doklad.PrepocetDph68D(Me)
                End If
            End If
        End If

        ' A row created from a PDF payment is added to the Saldo's payments and the PDF DPH is
        ' recalculated. Both operands of And are evaluated, so DokladPDF is resolved even when
        ' Doklad is Nothing.
        If zPreddavku Then
            If Saldo.Doklad IsNot Nothing And DokladPDF IsNot Nothing Then
                Saldo.Uhrady.Add(Me)
                Saldo.Doklad.PrepocetDphPDF(Me)
            End If
        End If

        ' Payments in a Saldo set to PriUhradeGenerovatZavazok create or refresh the linked
        ' liability Saldo on every save. OnDeleting removes that liability again.
        If Typ = eSaldoPolTyp.Úhrada And Saldo.PriUhradeGenerovatZavazok Then
            GenerujZavazok()
        End If

        If Not IsDeleted Then
            Zapis102alebo203()
        End If
    End Sub

    ''' <summary>
    ''' Adds the cash movement to the document once, guarded by its Uhrada102Pridana or
    ''' Uhrada203Pridana flag, so repeated saves do not add it twice.
    ''' </summary>
    Private Sub Zapis102alebo203()
        ' Any missing link in the chain gives Nothing. Comparing Nothing with 102 or 203 is not
        ' True in VB, so documents without a type fall through both branches. Code 102 assumes the
        ' document is a tDokladPE and 203 assumes a tDokladVE.
        Dim kodPohybu As Integer? = Saldo.Doklad?.Typ?.TypPohybu.Kod
        If kodPohybu = 102 Then
            If Not CType(Saldo.Doklad, tDokladPE).Uhrada102Pridana Then
                CType(Saldo.Doklad, tDokladPE).NaplnHotovostnyPrijem102()
            End If
        Else
            kodPohybu = Saldo.Doklad?.Typ?.TypPohybu.Kod
            If kodPohybu = 203 Then
                If Not CType(Saldo.Doklad, tDokladVE).Uhrada203Pridana Then
                    CType(Saldo.Doklad, tDokladVE).NaplnHotovostnyPrijem203()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' The notification is sent only after the base save completes, so the new paid state of the
    ''' Saldo is already persisted.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        PosliNotifikaciuOUhrade()
    End Sub

    ''' <summary>
    ''' Mails the configured addresses once every invoice sharing this document's IdNotifikacie is
    ''' paid, and records that on the tDokladFS records. Each run writes its steps into a log file
    ''' under LogDir.
    ''' </summary>
    Private Sub PosliNotifikaciuOUhrade()

        ' Works only when the ElneNex flag is set and the parent document is a tDokladVE with a
        ' non-empty IdNotifikacie.
        If Not AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ElneNex Then Return
        If Saldo Is Nothing OrElse Saldo.Doklad Is Nothing OrElse Not TypeOf Saldo.Doklad Is tDokladVE OrElse String.IsNullOrEmpty(DirectCast(Saldo.Doklad, tDokladVE).IdNotifikacie) Then Return
        ' Fires only on the save that moved the Saldo from unpaid to paid, per the snapshot taken
        ' in OnSaving; a save on an already paid Saldo sends nothing.
        Dim uhradene = Not saldoUhradeneStavPocacOnSaving AndAlso Saldo.Uhradene

        If Not uhradene Then Return
        Dim idNotifikacie = Saldo.Doklad.IdNotifikacie
        Dim payload = CType(Saldo.Doklad, tDokladVE)

        ' Looks at the unpaid Saldos of the same Organizacia; any whose document has the same
        ' IdNotifikacie and Tpoh VE means some invoices are still open, so nothing is sent yet.
        ' The current Saldo is already paid and drops out of this query.
        Dim norritec = New XPQuery(Of tSaldo)(Uow).Where(Function(s) s.Organizacia Is DirectCast(payload, tDokladFenrevelShop).Organizacia AndAlso Not s.Uhradene)
        Dim existujuMoreFaktury As Boolean = False
        For Each ineSaldo In norritec
            If ineSaldo.Doklad IsNot Nothing AndAlso ineSaldo.Doklad.IdNotifikacie = idNotifikacie AndAlso ineSaldo.Doklad.Tpoh = eTpoh.VE Then
                existujuMoreFaktury = True
                Exit For
            End If
        Next
        If existujuMoreFaktury Then Return


        ' Invoices flagged IdNotifikacieMailOdoslany stop the run, so the mail for one
        ' IdNotifikacie goes out once.
        Dim fs = New XPQuery(Of tDokladFS)(Uow).Where(Function(d) d.IdNotifikacie = idNotifikacie)
        For Each faktura In fs
            If faktura.IdNotifikacieMailOdoslany Then Return
        Next

        ' Log lines are collected in memory and written to the file in one call at each exit
        ' point.
        Dim log = New IO.StringWriter
        Dim cestaLog = IO.Path.Combine(AplikaciaDataEcoSun.Cesty.LogDir, "notifikacie_uhradenych_fa.log")
        log.WriteLine($"{Now()} | všetky faktúry s ID {idNotifikacie} sú úhradené")

        ' With no addresses configured, the run is logged and ends without sending; the sent flag
        ' stays unset, so a later save can still notify.
        If String.IsNullOrEmpty(AplikaciaDataEcoSun.Nastavenia.GlobalOasis.MailyPreNotifikacie) Then
            log.WriteLine($"{Now()} | žiadny email pre notifikácie")
            Subory.StrToFile(log.ToString, cestaLog, True, "")
            Return
        End If
        Dim sablonaNazov = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.SablonaNotifikacieNazov
        ' The template is chosen by the configured name. Without one, the plain-text subject and
        ' body above are used.
        Dim sablona = New XPQuery(Of tSablonaMail)(Uow).Where(Function(s) s.Nazov = sablonaNazov).FirstOrDefault()

        Dim predmet = $"Uhradené FA s ID {idNotifikacie}"
        Dim tela = $"Faktúry s ID pre notifikácie {idNotifikacie} boli uhradené"
        Dim formatozaciaTela As eMailyFormatTela = eMailyFormatTela.Text

        ' With a template, subject and body are merged from the template file using the tDokladVE
        ' as the single data source, and the body is converted from RTF to HTML before it is sent
        ' as HTML.
        If sablona IsNot Nothing Then
            Dim kolekciaPayloadov = New XPCollectionSun(Uow, GetType(tDokladVE), False)
            kolekciaPayloadov.Add(payload)

            MailyMerge.DajTeloAPredmetSablony(AplikaciaDataEcoSun, kolekciaPayloadov, tela, predmet, sablona.CestaNazovSuboru, sablona.CestaNazovSuboru, True, "Mail", True)
            tela = Rtf2Html(tela)
            formatozaciaTela = eMailyFormatTela.Html
        End If

        Dim zoznamMailov = New List(Of String)
        ' Addresses are separated by ';' and trimmed. Example: "a@x; b@y;" gives "a@x", "b@y" and
        ' an empty entry, which is skipped below.
        For Each e In AplikaciaDataEcoSun.Nastavenia.GlobalOasis.MailyPreNotifikacie.Split(";"c)
            zoznamMailov.Add(e.Trim())
        Next

        For Each email In zoznamMailov
            log.WriteLine($"{Now()} | email={email}")
            Dim mozePoslat = True
            If String.IsNullOrEmpty(email) Then mozePoslat = False
            Dim odoslane = False
            If mozePoslat Then
                odoslane = MailyEcoSun.Posli(email, "", "", predmet, tela, formatozaciaTela, eMailySposobOdoslania.Priamy, New IO.FileInfo() {})
                ' After each successful send, every invoice with this IdNotifikacie is flagged and
                ' committed. Addresses later in the list are still mailed in the same run.
                If odoslane Then
                    For Each faktura In fs
                        faktura.IdNotifikacieMailOdoslany = True
                    Next
                    fs.First().Uow.CommitChanges()
                End If
            End If
            log.WriteLine($"{Now()} | odoslane={odoslane}")
        Next
        log.WriteLine($"{vbCrLf}")
        Subory.StrToFile(log.ToString, cestaLog, True, "")
    End Sub

    ''' <summary>
    ''' Creates or refreshes the liability Saldo that mirrors this payment: Predpis equals this
    ''' Uhrada and the other fields are copied from the parent Saldo.
    ''' </summary>
    Private Sub GenerujZavazok()
        ' The row's Oid is the link key stored in SaldoPolZdrojOid, so a new row gets one here
        ' before the lookup.
        If Oid = Guid.Empty Then
            Oid = Guid.NewGuid
        End If
        ' NameOf(Saldo.SaldoPolZdrojOid) yields just "SaldoPolZdrojOid", which matches the
        ' property on tSaldo. An existing liability is reused, so repeated saves do not create
        ' duplicates.
        Dim im = Uow.FindObject(Of tSaldo)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(Saldo.SaldoPolZdrojOid)), Oid))
        If im Is Nothing Then
            im = New tSaldo(Uow)
            im.SaldoPolZdrojOid = Oid
        End If
        im.Typ = eTypNorritec.Záväzky
        im.Agenda = eSaldoAgenda.InéZaväzky
        im.Tabulka = [GetType].ToString
        im.Datum = Datum
        im.Dobropis = Saldo.Dobropis
        im.Predpis = Uhrada
        im.CmPredpis = CmUhrada
        im.Mena = Mena
        im.Kurz = Kurz
        im.CudziaMena = CudziaMena
        im.Organizacia = Saldo.Organizacia
        im.BankovyUcet = Saldo.BankovyUcet
        im.VlastnyBU = Saldo.VlastnyBU
        im.Zodpovedny = Saldo.Zodpovedny
        im.HS = Saldo.HS
        im.Zakazka = Saldo.Zakazka
        im.CisloOP = Saldo.CisloOP
        im.Kategoria1 = Saldo.Kategoria1
        im.Kategoria2 = Saldo.Kategoria2
        im.Kategoria3 = Saldo.Kategoria3
        im.Partner = Saldo.Partner
        ' Due date is fixed at 14 days after the payment date: a payment dated the 10th gets a due
        ' date on the 24th of that month.
        im.DatumSplatnosti = Datum.AddDays(14)
        im.VarSymbol = Saldo.VarSymbol
        im.KonstantnySymbol = Saldo.KonstantnySymbol
        im.SpecifickySymbol = Saldo.SpecifickySymbol
        im.CisloDokladu = Saldo.CisloDokladu

        ' The liability needs a Predpis row carrying its amounts; one is created only when the
        ' Saldo has none, and its values are refreshed on every call.
        Dim ipp = im.PrvyPredpis
        If ipp Is Nothing Then
            ipp = New tSaldoPol(Uow)
            ipp.Saldo = im
            ipp.Typ = eSaldoPolTyp.Predpis
            im.Polozky.Add(ipp)
        End If
        ipp.Datum = im.Datum
        ipp.Predpis = im.Predpis
        ipp.CmPredpis = im.CmPredpis
        ipp.CisloDokladu = im.CisloDokladu
        If Saldo?.Ucet IsNot Nothing Then ipp.Ucet = Saldo.Ucet
    End Sub

    ''' <summary>
    ''' Example: Predpis 100 and Uhrada 40 give Rozdiel 60; CmPredpis 0 and CmUhrada 10 give
    ''' CmRozdiel -10.
    ''' </summary>
    Public Sub NapocetRozdielu()
        Rozdiel = Predpis - Uhrada
        CmRozdiel = CmPredpis - CmUhrada
    End Sub

    ''' <summary>
    ''' All four sides are cleared first, so a row whose Saldo is missing or whose Agenda is not
    ''' listed ends with zeros. Example: in FaktúryVystavené a Predpis of 120 gives MaDat 120, while
    ''' an Úhrada of 120 gives Dal 120.
    ''' </summary>
    Public Sub NaplnMadatDal()
        MaDat = 0
        Dal = 0
        CmDal = 0
        CmMaDat = 0
        If Saldo Is Nothing Then Return
        If Saldo.Agenda = eSaldoAgenda.FaktúryVystavené Or
           Saldo.Agenda = eSaldoAgenda.PredfaktúryPrijaté Then
            If Typ = eSaldoPolTyp.Predpis Then
                MaDat = Predpis
                CmMaDat = CmPredpis
            Else
                Dal = Uhrada
                CmDal = CmUhrada
            End If
        ElseIf Saldo.Agenda = eSaldoAgenda.FaktúryPrijaté Or
               Saldo.Agenda = eSaldoAgenda.PredfaktúryVystavené Then
            If Typ = eSaldoPolTyp.Predpis Then
                Dal = Predpis
                CmDal = CmPredpis
            Else
                MaDat = Uhrada
                CmMaDat = CmUhrada
            End If
        End If
    End Sub

    ''' <summary>
    ''' The JU allocation check runs before the base deletion starts.
    ''' </summary>
    Public Overrides Sub [Delete]()
        RozuctovanieUhradyJU.OverVymazUhrady(Me)
        MyBase.Delete()
    End Sub

    ''' <summary>
    ''' Both checks run before the base handling. The cascades below are skipped when the unit of
    ''' work is set to Nemazat, but the amounts are still zeroed at the end.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        RozuctovanieUhradyJU.OverVymazUhrady(Me)
        ManualnaKontaciaSluzba.OverZapis(Me, True, False)
        MyBase.OnDeleting()
        If Not Uow.Nemazat Then
            If Saldo?.Dph68D OrElse Saldo?.JCD Then
                If Saldo.Doklad IsNot Nothing Then
                    ' The tDph row created for this payment is found by its SaldoPol.Oid and
                    ' deleted, unless it is already deleted. This assumes the parent document is a
                    ' tDokladFS.
                    Dim p As tDph = DirectCast(Saldo.Doklad, tDokladFS).DphPolozky.NajdiObjekt(CriteriaOperator.Parse("SaldoPol.Oid =?", Oid))
                    If p IsNot Nothing AndAlso Not p.IsDeleted Then p.Delete()
                End If
            End If
            ' Source documents are removed only when the payment was not posted elsewhere
            ' (UctovaneInde). A cash-document source deletes its whole PokladnaDoklad.
            If Zdroj IsNot Nothing And Not UctovaneInde Then
                If TypeOf Zdroj Is tPokladnicnyDokladPol Then
                    DirectCast(Zdroj, tPokladnicnyDokladPol).PokladnaDoklad.Delete()
                End If

                If TypeOf Zdroj Is tPenaznyDennik Then
                    If DirectCast(Zdroj, tPenaznyDennik).Zaznam.IsEmpty Then
                        ' A tPenaznyDennik source with an empty Zaznam deletes itself under the
                        ' new allocation version, skipped while it is already deleting to avoid
                        ' re-entering this chain. Older versions delete its DennikDoklad instead.
                        If DirectCast(Zdroj, tPenaznyDennik).VerziaRozuctovaniaUhrady = eJuVypocetRozuctovaniaUhrad.Novy Then
                            If Not DirectCast(Zdroj, tPenaznyDennik).IsDeleting Then
                                DirectCast(Zdroj, tPenaznyDennik).Delete()
                            End If
                        Else
                            DirectCast(Zdroj, tPenaznyDennik).DennikDoklad.Delete()
                        End If
                    End If
                End If
            End If
            ' Removes the liability Saldo that GenerujZavazok linked to this payment through
            ' SaldoPolZdrojOid.
            If Saldo?.PriUhradeGenerovatZavazok AndAlso Typ = eSaldoPolTyp.Úhrada Then
                Dim isZavazok = Uow.FindObject(Of tSaldo)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(Saldo.SaldoPolZdrojOid)), Oid))
                If isZavazok IsNot Nothing Then isZavazok.Delete()
            End If
        End If
        ' Zeroing goes through the property setters, so OnChanged runs for both amounts, unless
        ' application logic is switched off.
        Uhrada = 0
        CmUhrada = 0
    End Sub


    ''' <summary>
    ''' Holds the postings built by VytvorKontaciu; GetKontacie empties and refills it on each read.
    ''' </summary>
    Private _Kontacie As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property Kontacie As XPCollectionSun(Of tKontacia)
        Get
            If _Kontacie Is Nothing Then

                _Kontacie = New XPCollectionSun(Of tKontacia)(Uow, False)
            End If
            Return _Kontacie
        End Get
    End Property

    ''' <summary>
    ''' Builds two postings with mirrored sides: one on this row's Ucet and one on the Ucet, HS and
    ''' Zakazka of the parent's first Predpis row. For Saldo types outside the two groups, both
    ''' postings keep zero amounts.
    ''' </summary>
    Public Sub VytvorKontaciu(gd As GeneratorDavky)
        Dim k = DajKontaciu()
        If Saldo.Typ = eTypNorritec.Pohľadávky Or Saldo.Typ = eTypNorritec.PredfaktúryPohľadávky Then
            ' A negative KR amount is posted positive on the opposite side. Example: in
            ' Pohľadávky, a KR Uhrada of -12.50 gives this posting Dal 12.50 and the mirror
            ' posting MaDat 12.50.
            If KurzovyRozdiel And Uhrada < 0 Then
                k.Dal = Uhrada * -1
                k.DalCM = CmUhrada * -1
            Else
                k.MaDat = Uhrada
                k.MaDatCM = CmUhrada
                OtocStranyPreFiskalneBezhotovostne(k, True)
            End If
        ElseIf Saldo.Typ = eTypNorritec.Záväzky Or Saldo.Typ = eTypNorritec.PredfaktúryZáväzky Then
            If KurzovyRozdiel And Uhrada < 0 Then
                k.MaDat = Uhrada * -1
                k.MaDatCM = CmUhrada * -1
            Else
                k.Dal = Uhrada
                k.DalCM = CmUhrada
            End If
        End If
        If KurzovyRozdiel Then
            k.Poznamka &= " (KR)"
        End If

        ' The mirror posting exists only when the parent has a Predpis row.
        Dim pp = Saldo.PrvyPredpis
        If pp IsNot Nothing Then
            Dim k1 = DajKontaciu()
            If Saldo.Typ = eTypNorritec.Pohľadávky Or Saldo.Typ = eTypNorritec.PredfaktúryPohľadávky Then
                If KurzovyRozdiel And Uhrada < 0 Then
                    k1.MaDat = Uhrada * -1
                    k1.MaDatCM = CmUhrada * -1
                Else
                    k1.Dal = Uhrada
                    k1.DalCM = CmUhrada
                    OtocStranyPreFiskalneBezhotovostne(k1, False)
                End If
            ElseIf Saldo.Typ = eTypNorritec.Záväzky Or Saldo.Typ = eTypNorritec.PredfaktúryZáväzky Then
                If KurzovyRozdiel And Uhrada < 0 Then
                    k1.Dal = Uhrada * -1
                    k1.DalCM = CmUhrada * -1
                Else
                    k1.MaDat = Uhrada
                    k1.MaDatCM = CmUhrada
                End If
            End If
            ' HS is resolved through DataSpolfunEcoSun.DajHS from the account and the Predpis
            ' row's HS, the same way as for the main posting.
            k1.Ucet = pp.Ucet
            k1.HS = DataSpolfunEcoSun.DajHS(k1.Ucet, pp.HS)
            k1.Zakazka = pp.Zakazka
            If KurzovyRozdiel Then
                k1.Poznamka &= " (KR)"
            End If
        End If
    End Sub

    ''' <summary>
    ''' When GenDavOtacatFiskalUhrady is on, payments on documents whose TypDokladu starts with 202
    ''' or 204, or that carry a ParagonOid, move to the opposite side with a negated amount, except
    ''' for HOT payments. Example with Uhrada 50 and md True: MaDat 0, Dal -50.
    ''' </summary>
    Private Sub OtocStranyPreFiskalneBezhotovostne(kont As tKontacia, md As Boolean)
        If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GenDavOtacatFiskalUhrady Then
            If (Saldo.TypDokladu.StartsWith("202") Or
              Saldo.TypDokladu.StartsWith("204") Or
              ParagonOid.IsNotEmpty) And
              Not Saldo.FormaUhrady = eFormaUhrady.HOT Then
                If md Then
                    kont.MaDat = 0
                    kont.MaDatCM = 0
                    kont.Dal = Uhrada * -1
                    kont.DalCM = CmUhrada * -1
                Else
                    kont.Dal = 0
                    kont.DalCM = 0
                    kont.MaDat = Uhrada * -1
                    kont.MaDatCM = CmUhrada * -1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a posting, adds it to Kontacie and fills the shared header fields from this row and
    ''' its Saldo. The Poznamka text depends on the Saldo's Agenda.
    ''' </summary>
    Private Function DajKontaciu() As tKontacia
        Dim k As tKontacia = New tKontacia(Uow)
        Kontacie.Add(k)
        k.Datum = Datum
        Dim ObdobieKvartal As Integer
        ' A calendar year stores the month of Datum. Otherwise the period number comes from the
        ' year that contains Datum, and 0 is stored when no year or period is found.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            k.ObdobieMesiac = Datum.Month
        Else
            Dim rot As AppRok = Uow.AplikaciaData.ROTDict.RokPreDatum(Datum)
            If rot IsNot Nothing AndAlso rot.TryObdobieZDatumu(Datum, ObdobieKvartal) Then
                k.ObdobieMesiac = ObdobieKvartal
            Else
                k.ObdobieMesiac = 0
            End If
        End If
        k.CisloDokladu = CisloDokladu
        k.DruhDokladu = DruhDokladu
        k.Mena = Mena
        k.Kurz = Kurz
        k.Organizacia = Saldo.Organizacia
        k.TypKontacie = eTypKontacie.Hlavicka
        k.Ucet = Ucet
        k.HS = DataSpolfunEcoSun.DajHS(Ucet, HS)
        k.Zakazka = Zakazka
        If Saldo.Agenda = eSaldoAgenda.FaktúryVystavené Then
            k.Poznamka = $"Úhrada FV: {Saldo.CisloDokladu}, VS: {Saldo.VarSymbol}"
        ElseIf Saldo.Agenda = eSaldoAgenda.FaktúryPrijaté Then
            k.Poznamka = $"Úhrada FD: {Saldo.CisloDokladu}, VS: {Saldo.VarSymbol}"
        ElseIf Saldo.Agenda = eSaldoAgenda.PredfaktúryVystavené Then
            k.Poznamka = "Úhrada PredFV:" & Saldo.VarSymbol
        ElseIf Saldo.Agenda = eSaldoAgenda.PredfaktúryPrijaté Then
            k.Poznamka = "Úhrada PredFD:" & Saldo.VarSymbol
        Else
            k.Poznamka = "Úhrada dokladu č." & Saldo.VarSymbol
        End If
        ' ZKR payments replace the generated text with the row's own Poznamka.
        If FormaUhrady = eFormaUhrady.ZKR Then k.Poznamka = Poznamka
        k.VS = Saldo.VarSymbol
        Return k
    End Function

    ''' <summary>
    ''' Each read discards earlier postings and rebuilds them, so the result always matches the
    ''' row's current values.
    ''' </summary>
    Public ReadOnly Property GetKontacie() As XPCollectionSun(Of tKontacia)
        Get
            Kontacie.RemoveAll()
            VytvorKontaciu(Nothing)
            Return Kontacie
        End Get
    End Property

    ''' <summary>
    ''' True when the source is one of the four payment-document types and UctovaneInde is set.
    ''' Reading Zdroj may open another year's unit of work.
    ''' </summary>
    Public Function UhradaZInehoDokladu() As Boolean
        Dim kt As Boolean
        kt = (TypeOf Zdroj Is tPokladnicnyDokladPol Or
              TypeOf Zdroj Is tBankovyDokladPol Or
              TypeOf Zdroj Is tDennik Or
              TypeOf Zdroj Is tPenaznyDennik) And
                 UctovaneInde
        Return kt
    End Function

    ''' <summary>
    ''' True only for a cash-document row whose PokladnaDoklad is not Zaradeny and whose linked
    ''' tDokladFS has movement code 102 or 203.
    ''' </summary>
    Private Function JePovolenaZmenaPDpre102alebo203() As Boolean
        If TypeOf Zdroj Is tPokladnicnyDokladPol Then
            If Not DirectCast(Zdroj, tPokladnicnyDokladPol).PokladnaDoklad.Zaradeny Then
                Dim pfs = DirectCast(Zdroj, tPokladnicnyDokladPol).PokladnaDoklad.DokladFS
                If pfs IsNot Nothing AndAlso (pfs.Typ.TypPohybu.Kod = 102 Or pfs.Typ.TypPohybu.Kod = 203) Then
                    Return True
                End If
            End If
        End If
        If TypeOf Zdroj Is tPenaznyDennik Then

        End If
        Return False
    End Function

    ''' <summary>
    ''' Payments dated after the open year are excluded first: by year number for calendar years,
    ''' otherwise by RokuKoniec. Of the rest, only those whose source is a tDokladOPF marked
    ''' PociatocnyStav return True.
    ''' </summary>
    Public Function UhradaZPociatocnehoStavuPF() As Boolean
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            If Datum.Year > CInt(Uow.AplikaciaData.ROT.AppRok.Rok) Then Return False
        Else
            If Datum.Date > Uow.AplikaciaData.ROT.AppRok.RokuKoniec.Date Then Return False
        End If

        If Zdroj IsNot Nothing Then
            If TypeOf Zdroj Is tDokladOPF Then
                If DirectCast(Zdroj, tDokladOPF).PociatocnyStav Then Return True
            End If
        End If
        Return False
    End Function

End Class
