' Defines the shared persistent part of an abstract document type built on XPO, adding flags, the
' Cislo and CisloFa numbers, Intrastat references, transport fields and totals computed from its
' Polozky. The constructor registers a validator for the concrete runtime type. OnLoaded copies
' the loaded FA, DL, Cislo and CisloFa values into private fields, which are exposed read-only as
' the *Pred properties so other code can compare stored and edited values. PovodnyDoklad resolves
' the document that this one refers to through CisloPovodnejFA, possibly in another year's unit of
' work. Most computed properties are PersistentAlias expressions read back through EvaluateAlias.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad

    ''' <summary>
    ''' Passes Me.GetType() rather than GetType(tDokladFS), so each concrete subclass gets a
    ''' validator keyed to its own type. The validator returned by ValidatorGlobal.PridajValidator
    ''' is the one handed to InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tDokladFSValidator(Me.GetType()))
        InitValidator(validator)
    End Sub

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for loaded ones, so records
    ''' read from the database keep their stored Vytvoril.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Runs after the base initialisation, so any value the base class put into Vytvoril is
        ' cleared again for this document type.
        Vytvoril = Nothing
    End Sub

    ''' <summary>
    ''' OnLoaded runs after XPO has filled the fields from storage. The snapshot is taken at that
    ''' point, before any edits are made.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        ' These snapshots are not refreshed by the property setters. They keep the loaded values
        ' until the object is loaded again or DLFAPredNuluj clears the two flag copies. A new
        ' object never passes through here, so all four stay at False or 0.
        _DLPred = DL
        _FAPred = FA
        _CisloFaPred = Me.CisloFa
        _CisloPred = Me.Cislo
    End Sub

    ''' <summary>
    ''' Clears only the FA and DL snapshots. CisloPred and CisloFaPred keep their loaded numbers.
    ''' </summary>
    Public Sub DLFAPredNuluj()
        _FAPred = False
        _DLPred = False
    End Sub

    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "DatumSplatnosti", "Splatnosť")>
    <GroupFieldAttribute("Dátumy")>
    Public Property DatumSplatnosti As Date

        Get
            Return _datumSplatnosti
        End Get
        Set(value As Date)
            ' SetPropertyValue writes the backing field and raises XPO's change notification, so
            ' the object is marked modified. Most setters in this class follow the same pattern.
            SetPropertyValue(Of Date)("DatumSplatnosti", _datumSplatnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' There is no setter. The value comes only from OnLoaded or from DLFAPredNuluj.
    ''' </summary>
    Public ReadOnly Property FAPred As Boolean
        Get
            Return _FAPred
        End Get
    End Property

    Public Property CiselnePole1 As Decimal
        Get
            Return _ciselnePole1
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("CiselnePole1", _ciselnePole1, value)
        End Set
    End Property

    Public ReadOnly Property DLPred As Boolean
        Get
            Return _DLPred
        End Get
    End Property

    ''' <summary>
    ''' Indexed creates a database index on the FA column so that criteria filtering on the flag can
    ''' use it. DL and VyradenyZoSkladu below are indexed the same way.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "FA", "FA")>
    <GroupFieldAttribute("Príznaky")>
    Public Property FA As Boolean
        Get
            Return _FA
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("FA", _FA, value)
        End Set
    End Property

    <Indexed>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "DL", "DL")>
    <GroupFieldAttribute("Príznaky")>
    Public Property DL As Boolean
        Get
            Return _DL
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("DL", _DL, value)
        End Set
    End Property

    <Indexed>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "VyradenyZoSkladu", "Vyradený zo skladu")>
    <GroupFieldAttribute("Príznaky")>
    Public Property VyradenyZoSkladu As Boolean
        Get
            Return _vyradenyZoSkladu
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("VyradenyZoSkladu", _vyradenyZoSkladu, value)
        End Set
    End Property


    ''' <summary>
    ''' Holds Cislo as it was when the object was loaded, and 0 for an object that has not been
    ''' loaded.
    ''' </summary>
    Public ReadOnly Property CisloPred As Long
        Get
            Return _CisloPred
        End Get

    End Property
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "Cislo", "Číslo")>
    <Indexed>
    <GroupFieldAttribute("Čísla")>
    <FilterLookupAttribute>
    Public Property Cislo As Long
        Get
            Return _cislo
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("Cislo", _cislo, value)
        End Set
    End Property

    Public ReadOnly Property CisloFaPred As Long
        Get
            Return _CisloFaPred
        End Get
    End Property
    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "CisloFa", "Číslo FA")>
    <Indexed>
    <GroupFieldAttribute("Čísla")>
    <FilterLookupAttribute>
    Public Property CisloFa As Long
        Get
            Return _cisloFa
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("CisloFa", _cisloFa, value)
        End Set
    End Property

    ''' <summary>
    ''' The Indexed attribute with "Cislo" and Unique:=True builds one composite unique index named
    ''' UniqueCislo over this column together with Cislo. The database therefore rejects two rows
    ''' with the same pair, not two rows with the same Cislo alone.
    ''' </summary>
    <GroupFieldAttribute("Systémové polia")>
    <Size(38)>
    <Indexed("Cislo", Unique:=True, Name:="UniqueCislo")>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "UniqueCislo", "UniqueCislo")>
    <Nekopirovat>
    Public Property UniqueCislo As String
        Get
            Return _UniqueCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("UniqueCislo", _UniqueCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as UniqueCislo, but the composite unique index UniqueCisloFA pairs this column
    ''' with CisloFa.
    ''' </summary>
    <GroupFieldAttribute("Systémové polia")>
    <Size(38)>
    <Indexed("CisloFa", Unique:=True, Name:="UniqueCisloFA")>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "UniqueCisloFA", "UniqueCisloFA")>
    <Nekopirovat>
    Public Property UniqueCisloFA As String
        Get
            Return _UniqueCisloFA
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("UniqueCisloFA", _UniqueCisloFA, value)
        End Set
    End Property

    <Size(300)>
    <GroupFieldAttribute("Čísla")>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CisloPovodnejFA", "Číslo pôvodnej FA")>
    <Nekopirovat>
    Public Property CisloPovodnejFA As String
        Get
            Return _cisloPovodnejFA
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CisloPovodnejFA", _cisloPovodnejFA, value)
        End Set
    End Property
    ''' <summary>
    ''' Converts the free-text CisloPovodnejFA to a number and yields 0 whenever parsing fails. For
    ''' example "1234" gives 1234, while "12A", an empty string, Nothing or a value beyond the Long
    ''' range all give 0. PovodnyDoklad treats 0 as having no reference.
    ''' </summary>
    <ShowInGrid(Not (InGrid.Tlac))>
    Public ReadOnly Property CisloPovodnejFANum As Long
        Get
            Dim pcisFA As Long = 0
            If Not Long.TryParse(CisloPovodnejFA, pcisFA) Then Return 0
            Return pcisFA
        End Get
    End Property
    <ShowInGrid(Not (InGrid.Tlac))>
    Public ReadOnly Property PovodnyDoklad As tDokladFS
        Get
            ' A lookup happens only when Dobropis is set and the reference parses to a non-zero
            ' number. Otherwise the property returns Nothing without querying.
            If Dobropis AndAlso CisloPovodnejFANum <> 0 Then

                Dim uowRocnik As UnitOfWorkEcoSun = Nothing
                Dim ret As tDokladFS = Nothing
                ' For tDokladPIVI the reference is matched against Cislo in the current unit of
                ' work. For the other types it is matched against CisloFa, either in that year's
                ' unit of work or in the current one.
                If TypeOf Me Is tDokladPIVI Then
                    ' FindObject is called with Me.GetType(), so only a document of the same
                    ' concrete class can be found.
                    ret = CType(Uow.FindObject(Me.GetType(), CriteriaOperator.Parse($"{NameOf(Cislo)} = ? ", CisloPovodnejFANum)), tDokladFS)
                ElseIf ExtensionsString.IsNotEmpty(RokPovoduDobropisu) Then
                    Dim tmpRokt As AppRok = Nothing
                    ' The year text is looked up in HlavneRoky. A known year that is not
                    ' calendar-based is passed on as the original string. Any other value goes
                    ' through CInt, so it must convert to an integer.
                    If (CType(Uow.AplikaciaData, AplikaciaBase).ROTDict.HlavneRoky.TryGetValue(RokPovoduDobropisu, tmpRokt) _
                            AndAlso Not tmpRokt.JeKalendarny) Then
                        uowRocnik = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, RokPovoduDobropisu, eAplikaciaTyp.Ecosun, "1")
                    Else
                        uowRocnik = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, CInt(RokPovoduDobropisu), eAplikaciaTyp.Ecosun, "1")
                    End If
                    ' The document is searched in a separately created unit of work, so a match
                    ' belongs to that unit of work and not to Uow.
                    ret = CType(uowRocnik.FindObject(Me.GetType(), CriteriaOperator.Parse($"{NameOf(CisloFa)} = ? ", CisloPovodnejFANum)), tDokladFS)

                Else

                    ret = CType(Uow.FindObject(Me.GetType(), CriteriaOperator.Parse($"{NameOf(CisloFa)} = ? ", CisloPovodnejFANum)), tDokladFS)
                End If
                ' This is a second attempt that only tDokladPEVE makes. When the first search
                ' found nothing, the same number is matched against tDokladPEVE.CisloKV, using the
                ' same choice between a year-specific unit of work and the current one.
                If ret Is Nothing AndAlso TypeOf Me Is tDokladPEVE Then
                    If ExtensionsString.IsNotEmpty(RokPovoduDobropisu) Then
                        Dim tmpRokt As AppRok = Nothing
                        If (CType(Uow.AplikaciaData, AplikaciaBase).ROTDict.HlavneRoky.TryGetValue(RokPovoduDobropisu, tmpRokt) _
                                AndAlso Not tmpRokt.JeKalendarny) Then
                            uowRocnik = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, RokPovoduDobropisu, eAplikaciaTyp.Ecosun, "1")
                        Else
                            uowRocnik = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, CInt(RokPovoduDobropisu), eAplikaciaTyp.Ecosun, "1")
                        End If
                        ret = CType(uowRocnik.FindObject(Me.GetType(), CriteriaOperator.Parse($"{NameOf(tDokladPEVE.CisloKV)} = ? ", CisloPovodnejFANum)), tDokladFS)
                    Else
                        ret = CType(Uow.FindObject(Me.GetType(), CriteriaOperator.Parse($"{NameOf(tDokladPEVE.CisloKV)} = ? ", CisloPovodnejFANum)), tDokladFS)
                    End If
                End If

                ' May still be Nothing if no branch found a match.
                Return ret
            End If
            Return Nothing
        End Get
    End Property

    <ShowInGrid(InGrid.True)>
    <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "CisloDobropisu", "Číslo dobropisu")>
    <GroupFieldAttribute("Čísla")>
    <Nekopirovat>
    <FilterLookupAttribute>
    Public Property CisloDobropisu As Long
        Get
            Return _cisloDobropisu
        End Get
        Set(value As Long)
            ' The field is assigned directly. Unlike the other setters, this one raises no change
            ' notification through SetPropertyValue.
            _cisloDobropisu = value
        End Set
    End Property
    <DXDisplayName(GetType(tSklad), "EcoSunDataRes", "PohybClenenie", "Pohyb PD")>
    Public Property PohybClenenie As tPohybCleneniePenaznyDennik
        Get
            Return _pohybClenenie
        End Get

        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(Of tPohybCleneniePenaznyDennik)("PohybClenenie", _pohybClenenie, value)

        End Set
    End Property

    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "NeevidovatDSN", "Neevidovať DSN")>
    Public Property NeevidovatDSN As Boolean
        Get
            Return _neevidovatDSN
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NeevidovatDSN", _neevidovatDSN, value)
        End Set
    End Property

    ''' <summary>
    ''' Only stores the given string in _PomOidDobroDokl with a plain assignment. Nothing is parsed
    ''' or checked, and no change notification is raised.
    ''' </summary>
    Public Sub SetOidDobropisovanehoDokl(loiddobrop As String)
        _PomOidDobroDokl = loiddobrop
    End Sub


    ''' <summary>
    ''' The alias prefers the delivery address. If AdresaDorucenia exists, its Stat.Skratka2 is
    ''' used, or '' if that address has no Stat, and the billing address is not consulted. Only when
    ''' AdresaDorucenia is null does FakturacnaAdresa.Stat.Skratka2 apply, and '' is returned when
    ''' both addresses are null. As a PersistentAlias the expression can also be used in server-side
    ''' criteria and sorting.
    ''' </summary>
    <PersistentAlias("iif(not isnull(AdresaDorucenia),iif(not isnull(AdresaDorucenia.Stat),AdresaDorucenia.Stat.Skratka2,''),   iif(not isnull(FakturacnaAdresa),iif(not isnull(FakturacnaAdresa.Stat),FakturacnaAdresa.Stat.Skratka2,''),'')    )")>
    <GroupFieldAttribute("Intrastat")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IntrastatClenskyStat", "Intrastat členský štát")>
    Public ReadOnly Property IntrastatClenskyStat As String
        Get
            Return DirectCast(EvaluateAlias(NameOf(IntrastatClenskyStat)), String)
        End Get
    End Property
    ''' <summary>
    ''' NoForeignKey tells XPO not to create a database foreign-key constraint for this reference.
    ''' The same applies to the Intrastat references that follow.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DopravaIntrastat", "Doprava intrastat")>
    <GroupFieldAttribute("Intrastat")>
    <NoForeignKey>
    Public Property DopravaIntrastat As tDopravaIntrastat
        Get
            Return _dopravaIntrastat
        End Get
        Set(value As tDopravaIntrastat)
            SetPropertyValue(Of tDopravaIntrastat)("DopravaIntrastat", _dopravaIntrastat, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IntrastatDodaciePodmienky", "Dodacie podmienky")>
    <GroupFieldAttribute("Intrastat")>
    <NoForeignKey>
    Public Property IntrastatDodaciePodmienky As tIntrastatDodaciePodmienky
        Get
            Return _IntrastatDodaciePodmienky
        End Get
        Set(value As tIntrastatDodaciePodmienky)
            SetPropertyValue(Of tIntrastatDodaciePodmienky)("IntrastatDodaciePodmienky", _IntrastatDodaciePodmienky, value)
        End Set
    End Property

    <GroupFieldAttribute("Intrastat")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IntrastatDruhObchodu", "Druh obchodu")>
    <NoForeignKey>
    Public Property IntrastatDruhObchodu As tIntrastatDruhObchodu
        Get
            Return _IntrastatDruhObchodu
        End Get
        Set(value As tIntrastatDruhObchodu)
            SetPropertyValue(Of tIntrastatDruhObchodu)("IntrastatDruhObchodu", _IntrastatDruhObchodu, value)
        End Set
    End Property

    <GroupFieldAttribute("Intrastat")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IntrastatRegion", "Región")>
    <NoForeignKey>
    Public Property IntrastatRegion As tKraj
        Get
            Return _IntrastatRegion
        End Get
        Set(value As tKraj)
            SetPropertyValue(Of tKraj)("IntrastatRegion", _IntrastatRegion, value)
        End Set
    End Property
    'Krajina povodu
    <GroupFieldAttribute("Intrastat")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IntrastatKrajinaPovodu", "Krajina pôvodu")>
    <NoForeignKey>
    Public Property IntrastatKrajinaPovodu As tStat
        Get
            Return _IntrastatKrajinaPovodu
        End Get
        Set(value As tStat)
            SetPropertyValue(Of tStat)("IntrastatKrajinaPovodu", _IntrastatKrajinaPovodu, value)
        End Set
    End Property
    <GroupFieldAttribute("Intrastat")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IntrastatClenskyStatEU", "Členský štát")>
    <NoForeignKey>
    Public Property IntrastatClenskyStatEU As tStat
        Get
            Return _IntrastatClenskyStatEU
        End Get
        Set(value As tStat)
            SetPropertyValue(Of tStat)("IntrastatClenskyStatEU", _IntrastatClenskyStatEU, value)
        End Set
    End Property

    <GroupFieldAttribute("Intrastat")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IntrastatObdobie", "Obdobie Intrastatu")>
    <NoForeignKey>
    Public Property IntrastatObdobie As String
        Get
            Return _IntrastatObdobie
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("IntrastatObdobie", _IntrastatObdobie, value)
        End Set
    End Property

    <GroupFieldAttribute("Intrastat")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "IntrastatNezaradit", "Nezaradiť do Intrastatu")>
    <NoForeignKey>
    Public Property IntrastatNezaradit As Boolean
        Get
            Return _IntrastatNezaradit
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("IntrastatNezaradit", _IntrastatNezaradit, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias yields the IntrastatNezaradit value itself, reading a null column as False. For
    ''' example, a null column gives False and a stored True gives True.
    ''' </summary>
    <PersistentAlias("iif(IsNull(IntrastatNezaradit),False,IntrastatNezaradit)")>
    Public ReadOnly Property DoIntrastatu As Boolean

        Get
            ' EvaluateAlias returns an Object, which is converted implicitly to Boolean on return.
            Return EvaluateAlias(NameOf(DoIntrastatu))
        End Get
    End Property

    'Dobropis
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "RokPovoduDobropisu", "Rok pôvodu dobropisu")>
    Public Property RokPovoduDobropisu As String
        Get
            Return _RokPovoduDobropisu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("RokPovoduDobropisu", _RokPovoduDobropisu, value)
        End Set
    End Property


    ''' <summary>
    ''' The column is limited to 8 characters and indexed so it can be searched directly.
    ''' </summary>
    <GroupFieldAttribute("VFP")>
    <Size(8)>
    <Indexed>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "Zaz_hpr", "Zaz_hpr")>
    <Nekopirovat>
    Public Property Zaz_hpr As String
        Get
            Return _zaz_hpr
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Zaz_hpr", _zaz_hpr, value)
        End Set
    End Property

    <GroupFieldAttribute("Systémové polia")>
    <Size(12)>
    <Indexed>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "P_ico", "p_ico")>
    Public Property P_ico As String
        Get
            Return _p_ico
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("P_ico", _p_ico, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Skladnik", "Skladník")>
    Public Property Skladnik As tUzivatel
        Get
            Return _skladnik
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(Of tUzivatel)("Skladnik", _skladnik, value)
        End Set
    End Property

    <Size(100)>
    Public Property Preukaz As String
        Get
            Return _preukaz
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Preukaz", _preukaz, value)
        End Set
    End Property
    <Size(100)>
    Public Property SPZ As String
        Get
            Return _sPZ
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("SPZ", _sPZ, value)
        End Set
    End Property

    <Size(100)>
    Public Property Prepravky As String
        Get
            Return _prepravky
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Prepravky", _prepravky, value)
        End Set
    End Property


    ''' <summary>
    ''' Stored as a plain Guid rather than an object reference, so no association or referential
    ''' constraint links it to another record.
    ''' </summary>
    <Indexed>
    <Nekopirovat>
    Public Property GeneratorFaOid As Guid
        Get
            Return _generatorFaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("GeneratorFaOid", _generatorFaOid, value)
        End Set
    End Property


    <Nekopirovat>
    <ShowInGrid(Not (InGrid.Tlac))>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "IdBlocku", "ID bločku")>
    Public Property IdBlocku As String
        Get
            Return _IdBlocku
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("IdBlocku", _IdBlocku, value)
        End Set
    End Property

    ''' <summary>
    ''' Sums the Marza of every item in Polozky. The sum is evaluated in memory by EvaluateAlias, or
    ''' by the database when the alias appears in a query. The sibling totals below follow the same
    ''' pattern with their own item fields.
    ''' </summary>
    <PersistentAlias("[Polozky].Sum(Marza)")>
    <GroupFieldAttribute("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Marza", "Marža")>
    Public ReadOnly Property Marza As Decimal
        Get
            Return EvaluateAlias(NameOf(Marza))
        End Get
    End Property

    <PersistentAlias("[Polozky].Sum(MarzaFA)")>
    <GroupFieldAttribute("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "MarzaFA", "Marža FA")>
    Public ReadOnly Property MarzaFA As Decimal
        Get
            Return EvaluateAlias(NameOf(MarzaFA))
        End Get
    End Property

    <PersistentAlias("[Polozky].Sum(MarzaTovar)")>
    <GroupFieldAttribute("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "MarzaTovar", "Marža tovar")>
    Public ReadOnly Property MarzaTovar As Decimal
        Get
            Return EvaluateAlias(NameOf(MarzaTovar))
        End Get
    End Property

    <PersistentAlias("[Polozky].Sum(MarzaTovarFA)")>
    <GroupFieldAttribute("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "MarzaTovarFA", "Marža tovar FA")>
    Public ReadOnly Property MarzaTovarFA As Decimal
        Get
            Return EvaluateAlias(NameOf(MarzaTovarFA))
        End Get
    End Property

    <PersistentAlias("[Polozky].Sum(TrzbaTovar)")>
    <GroupFieldAttribute("Sumár")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TrzbaTovar", "Tržba tovar")>
    Public ReadOnly Property TrzbaTovar As Decimal
        Get
            Return EvaluateAlias(NameOf(TrzbaTovar))
        End Get
    End Property

    <PersistentAlias("[Polozky].Sum(SpoluPriemCena)")>
    <GroupFieldAttribute("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomPriemCena", "Celkom priem.cena")>
    Public ReadOnly Property CelkomPriemCena As Decimal
        Get
            Return EvaluateAlias(NameOf(CelkomPriemCena))
        End Get
    End Property

    <PersistentAlias("[Polozky].Sum(SpoluUctovna)")>
    <GroupFieldAttribute("Sumár")>
    <OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomUctovnaCena", "Celkom účtovná cena")>
    Public ReadOnly Property CelkomUctovnaCena As Decimal
        Get
            Return EvaluateAlias(NameOf(CelkomUctovnaCena))
        End Get
    End Property

    ''' <summary>
    ''' Sums Prijem_mj over Polozky. CelkomVydajMj below does the same over Vydaj_mj.
    ''' </summary>
    <PersistentAlias("[Polozky].Sum(Prijem_mj)")>
    <GroupFieldAttribute("Sumár")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomUctovnaCena", "Celkom príjem MJ")>
    Public ReadOnly Property CelkomPrijemMj As Decimal
        Get
            Return EvaluateAlias(NameOf(CelkomPrijemMj))
        End Get
    End Property

    <PersistentAlias("[Polozky].Sum(Vydaj_mj)")>
    <GroupFieldAttribute("Sumár")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CelkomUctovnaCena", "Celkom výdaj MJ")>
    Public ReadOnly Property CelkomVydajMj As Decimal
        Get
            Return EvaluateAlias(NameOf(CelkomVydajMj))
        End Get
    End Property

    ''' <summary>
    ''' Counts Zaklad only when FA is set. For example, FA=True with Zaklad=100 gives 100, and
    ''' FA=False gives 0 whatever Zaklad holds. Trzba applies the same rule to Celkom.
    ''' </summary>
    <PersistentAlias("iif(FA, Zaklad, 0m)")>
    <GroupFieldAttribute("Sumár")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TrzbaBezDPH", "Tržba bez DPH")>
    Public ReadOnly Property TrzbaBezDPH As Decimal
        Get
            ' DirectCast requires the evaluated value to be a boxed Decimal, which the 0m literal
            ' in the alias provides for the false branch.
            Return DirectCast(EvaluateAlias(NameOf(TrzbaBezDPH)), Decimal)
        End Get
    End Property

    <PersistentAlias("iif(FA, Celkom, 0m)")>
    <GroupFieldAttribute("Sumár")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Trzba", "Tržba")>
    Public ReadOnly Property Trzba As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(Trzba)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Aggregated makes the tPolFS items part of this document in XPO, so they are saved and
    ''' deleted together with it. The association name must match the one declared on the item side.
    ''' </summary>
    <Aggregated>
    <Association("polFS-dokladFS", GetType(tPolFS))>
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            ' XPO keeps one collection per association for the object, and the aggregate aliases
            ' above are summed over it.
            Return (GetCollection("Polozky"))
        End Get
    End Property


    ''' <summary>
    ''' Each read builds a new server-mode collection source over tPolFS filtered by DokladFS.Oid.
    ''' Callers get a fresh instance every time rather than a shared one.
    ''' </summary>
    <ServerCollectionTypAttribute(GetType(tPolFS))>
    Public ReadOnly Property PolozkyS As XPServerCollectionSourceSun
        Get
            Dim rs As New XPServerCollectionSourceSun(Session, GetType(tPolFS), CriteriaOperator.Parse("DokladFS.Oid = ?", Oid), True)
            Return rs
        End Get
    End Property

    ''' <summary>
    ''' True as soon as Prilohy contains at least one item. Convert.ToBoolean turns the evaluated
    ''' Object into the Boolean result.
    ''' </summary>
    <PersistentAlias("Prilohy.Count>0")>
    <ShowInGrid(InGrid.All - InGrid.Tlac)>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "Priloha", "Príloha")>
    Public ReadOnly Property Priloha As Boolean
        Get
            Return Convert.ToBoolean(EvaluateAlias(NameOf(Priloha)))
        End Get
    End Property

    ''' <summary>
    ''' Like Polozky, the attachments are aggregated, so they are owned by this document and deleted
    ''' with it.
    ''' </summary>
    <Aggregated>
    <Association("DokladFS-Prilohy", GetType(tPrilohaRocna))>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    ''' <summary>
    ''' Not marked Aggregated, so the linked tParagon objects are associated with the document but
    ''' are not treated as its parts.
    ''' </summary>
    <Association("DokladFS-Paragony", GetType(tParagon))>
    <Nekopirovat>
    Public ReadOnly Property Paragony As XPCollectionSun
        Get
            Return GetCollection("Paragony")
        End Get
    End Property

    Public ReadOnly Property UdalostiDokladu As XPCollectionSun(Of tUdalostZaznam)
        Get
            ' Returns Nothing instead of a collection while Oid is Guid.Empty.
            If Oid = Guid.Empty Then Return Nothing
            ' The records are matched through a plain DokladOid value rather than an association,
            ' and a new collection is built on every read.
            Dim rs As New XPCollectionSun(Of tUdalostZaznam)(Session, CriteriaOperator.Parse("DokladOid = ?", Oid))
            rs.NoSecurity = True
            Return rs
        End Get
    End Property
End Class
