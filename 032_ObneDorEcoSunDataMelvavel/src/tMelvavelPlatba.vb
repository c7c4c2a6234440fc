' Defines persistent XPO records for a payment tied to one person and one collection, for a
' marriage entry kept as two mirrored records, and their validators. A payment recomputes its paid
' flag whenever the proposed or paid amount is set. ZapisPriNovom stamps the year and due date,
' then copies the person and both addresses into aggregated info records. Saving the first
' marriage record creates a shared tMelvavelSobas and a partner record, and each record points at
' the other through OdkazNaDurhySobase. Deleting either record clears spouse links and deletes the
' partner, then OnDeleted removes the wedding in a separate unit of work, with the UzMazem and
' NastvujemDruhySobas flags stopping the cascades from re-entering.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


''' <summary>
''' OwnTable mapping gives this class its own table for the members declared here, separate from the
''' tMelvavelKazualia table it inherits from.
''' </summary>
<MapInheritance(MapInheritanceType.OwnTable)> <Aplikacia(eAplikaciaTyp.FunkcneData)> Public Class tMelvavelPlatba
    Inherits tMelvavelKazualia

#Region " Identifikacia pre Nswag"
    ''' <summary>
    ''' Backing field for BolVydanyDoklad, written only through SetPropertyValue so that change
    ''' notification fires.
    ''' </summary>
    Private _bolVydanyDoklad As Boolean


#End Region

#Region " Identifikacia pre Nswag"

    ''' <summary>
    ''' Shared type slots, so one value serves every instance, and NonPersistent keeps XPO from
    ''' mapping them to columns.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

#End Region


    Private _zaplatene As Boolean
    Private _povinnaPLatba As Boolean
#Region " Atributy "
    ''' <summary>
    ''' The validator is registered globally first, and the instance that comes back is then bound
    ''' to this record, so its rules come from a tMelvavelPlatbaValidator built on the session's
    ''' application data.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim validator As ValidatorBase
        validator = ValidatorGlobal.PridajValidator(New tMelvavelPlatbaValidator(session.AplikaciaData))
        InitValidator(validator)

    End Sub
    Private _Osoba As tMelvavelOsoba
    ''' <summary>
    ''' Two-way XPO association, so the association name has to match the collection side declared
    ''' on tMelvavelOsoba.
    ''' </summary>
    <Association("Osoba-Platba")>
    <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(Osoba), "Osoba")>
    Public Property Osoba As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(NameOf(Osoba), _Osoba, value)
        End Set
    End Property


    ''' <summary>
    ''' Snapshot of the person filled by ZapisOsobu; the same object is also added to the aggregated
    ''' OsobyInfo collection, so this payment owns it.
    ''' </summary>
    Private _OsobaInfo As tMelvavelInfoOsoba
    <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(OsobaInfo), "Osoba info")>
    Public Property OsobaInfo As tMelvavelInfoOsoba
        Get
            Return _OsobaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(NameOf(OsobaInfo), _OsobaInfo, value)
        End Set
    End Property

    Private _Zbierka As tMelvavelZbierky
    ''' <summary>
    ''' Two-way association with the collection, paired by name with the collection side on
    ''' tMelvavelZbierky.
    ''' </summary>
    <Association("Zbierka-Platba")>
    <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(Zbierka), "Zbierka")>
    Public Property Zbierka As tMelvavelZbierky
        Get
            Return _Zbierka
        End Get
        Set(ByVal value As tMelvavelZbierky)
            SetPropertyValue(NameOf(Zbierka), _Zbierka, value)
        End Set
    End Property

    Private _Nazov As String
    <Size(50)> <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(Nazov), "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property

    Private _Popis As String
    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(Popis), "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Popis), _Popis, value)
        End Set
    End Property

    Private _DatumVytvoreniaCP As Date
    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(DatumVytvoreniaCP), "Dátum vytvorenia")>
    Public Property DatumVytvoreniaCP As Date
        Get
            Return _DatumVytvoreniaCP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumVytvoreniaCP), _DatumVytvoreniaCP, value)
        End Set
    End Property

    ''' <summary>
    ''' ZapisPriNovom sets this to the last day of the calendar year in which it runs.
    ''' </summary>
    Private _DatumPovinnostiZaplateniaCP As Date
    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(DatumPovinnostiZaplateniaCP), "Dátum povinnosti zaplatenia")>
    Public Property DatumPovinnostiZaplateniaCP As Date
        Get
            Return _DatumPovinnostiZaplateniaCP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumPovinnostiZaplateniaCP), _DatumPovinnostiZaplateniaCP, value)
        End Set
    End Property

    ''' <summary>
    ''' ZapisPriNovom fills this from the current year; unlike the other captions here, its display
    ''' name is looked up under tMelvavelKazualia.
    ''' </summary>
    Private _ZaRok As Integer
    <ShowInGrid> <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", NameOf(ZaRok), "Za rok")>
    Public Property ZaRok As Integer
        Get
            Return _ZaRok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(ZaRok), _ZaRok, value)
        End Set
    End Property

    ''' <summary>
    ''' Derived flag: the NavrhHodnota and ZaplatenaHodnota setters overwrite it, so a value set
    ''' directly lasts only until either amount is set again.
    ''' </summary>
    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(Zaplatene), "Zaplatené")>
    Public Property Zaplatene As Boolean
        Get
            Return _zaplatene
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Zaplatene), _zaplatene, value)
        End Set
    End Property

    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(PovinnaPLatba), "Povinná platba")>
    Public Property PovinnaPLatba As Boolean
        Get
            Return _povinnaPLatba
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(PovinnaPLatba), _povinnaPLatba, value)
        End Set
    End Property

    Private _DatumZaplateniaCP As Date
    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(DatumZaplateniaCP), "Dátum zaplatenia")>
    Public Property DatumZaplateniaCP As Date
        Get
            Return _DatumZaplateniaCP
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumZaplateniaCP), _DatumZaplateniaCP, value)
        End Set
    End Property


    Private _TypPlatby As EnumTypPlatby
    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(TypPlatby), "Typ platby")>
    Public Property TypPlatby As EnumTypPlatby
        Get
            Return _TypPlatby
        End Get
        Set(ByVal value As EnumTypPlatby)
            SetPropertyValue(NameOf(TypPlatby), _TypPlatby, value)
        End Set
    End Property


    Private _NavrhHodnota As Decimal
    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(NavrhHodnota), "Navrhovaná hodnota")>
    Public Property NavrhHodnota As Decimal
        Get
            Return _NavrhHodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(NavrhHodnota), _NavrhHodnota, value)

            ' Paid means the paid amount reaches the proposed one: proposed 20 with paid 15 gives
            ' False, while paid 20 or 25 gives True; with both amounts at zero the record counts
            ' as paid.
            If _ZaplatenaHodnota >= _NavrhHodnota Then
                Zaplatene = True
            Else
                Zaplatene = False
            End If
        End Set
    End Property

    Private _ZaplatenaHodnota As Decimal
    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(ZaplatenaHodnota), "Zaplatená hodnota")>
    Public Property ZaplatenaHodnota As Decimal
        Get
            Return _ZaplatenaHodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ZaplatenaHodnota), _ZaplatenaHodnota, value)

            ' Same rule as in NavrhHodnota, so the flag matches the two amounts no matter which of
            ' them is set last.
            If _ZaplatenaHodnota >= _NavrhHodnota Then
                Zaplatene = True
            Else
                Zaplatene = False
            End If
        End Set
    End Property

    <ShowInGrid()> <DXDisplayName(GetType(tMelvavelPlatba), "EcoSunDataRes", NameOf(BolVydanyDoklad), "Bol vydaný doklad")>
    Public Property BolVydanyDoklad As Boolean
        Get
            Return _bolVydanyDoklad
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(BolVydanyDoklad), _bolVydanyDoklad, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated, so the info records added here belong to this payment and are handled with it;
    ''' ZapisOsobu and the two address methods add into this collection.
    ''' </summary>
    <Aggregated, Association("Platba-OsobaInfo", GetType(tMelvavelInfoOsoba))>
    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", NameOf(OsobyInfo), "Osoby Info")>
    Public ReadOnly Property OsobyInfo As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(OsobyInfo)), XPCollectionSun)
        End Get
    End Property

#End Region

#Region " Funkcie "

    ''' <summary>
    ''' Run on a new payment after Osoba is set, because Osoba is read without a check. ZapisOsobu
    ''' must come before the address steps, since they rely on the OsobaInfo it creates.
    ''' </summary>
    Public Sub ZapisPriNovom()
        DatumPovinnostiZaplateniaCP = New Date(Now.Year, 12, 31)
        CirkZbor = Osoba.CirkZbor
        ZaRok = Now.Year
        ZapisOsobu()
        ZapisAdrseuTrvaluOsoby()
        ZapisAdrseuPrechodOsoby()

    End Sub

#End Region

#Region " Overrides "
    ''' <summary>
    ''' Info snapshots are removed before the base deletion runs, unless application logic is
    ''' switched off.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Not AplikacnaLogikaVypnuta Then
            PomazInfoVeci(OsobaInfo)
        End If
        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' Creates the info snapshot only once and reuses it on later calls, so calling it again
    ''' refreshes the copied data instead of adding a second record.
    ''' </summary>
    Sub ZapisOsobu()
        If OsobaInfo Is Nothing Then
            OsobaInfo = New tMelvavelInfoOsoba(CType(Session, UnitOfWorkEcoSun))
            OsobyInfo.Add(OsobaInfo)
            OsobaInfo.TypOsoby = EnumTypOsobyInfo.Prihlasený
        End If
        If Osoba IsNot Nothing Then
            ' The person's Oid is stored as a plain value, so the snapshot keeps a link to the
            ' person without an association.
            OsobaInfo.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoOsobe(Osoba, OsobaInfo)
        End If


    End Sub

    ''' <summary>
    ''' Copies the person's PostovaAdresa into the permanent-residence info address, creating and
    ''' registering that address record on first use.
    ''' </summary>
    Sub ZapisAdrseuTrvaluOsoby()
        If OsobaInfo IsNot Nothing Then
            If OsobaInfo.AdrseaTrvalPobytu Is Nothing Then
                OsobaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(CType(Session, UnitOfWorkEcoSun))
                OsobaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaTrvalPobytu)
            End If
        End If
        If Osoba IsNot Nothing Then
            ' OsobaInfo is read here without a check, so this relies on ZapisOsobu having created
            ' it.
            OsobaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PostovaAdresa, OsobaInfo.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the permanent address, but copies PrechodnaAdresa into the
    ''' temporary-residence info record.
    ''' </summary>
    Sub ZapisAdrseuPrechodOsoby()
        If OsobaInfo IsNot Nothing Then
            If OsobaInfo.AdrseaPrechPobytu Is Nothing Then
                OsobaInfo.AdrseaPrechPobytu = New tMelvavelInfoAdresa(CType(Session, UnitOfWorkEcoSun))
                OsobaInfo.AdrseaPrechPobytu.TypAdresy = EnumTypAdresyInfo.PrechdnyPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaPrechPobytu)
            End If
        End If
        If Osoba IsNot Nothing Then
            OsobaInfo.AdrseaPrechPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PrechodnaAdresa, OsobaInfo.AdrseaPrechPobytu)
        End If
    End Sub

    ''' <summary>
    ''' For info addresses and info persons, the member is cleared directly and reference checking
    ''' is turned off on that object before the base handles it; every other object goes straight to
    ''' the base. KontrolovatReferencie is reached by late binding because theObject is typed
    ''' Object.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelInfoAdresa Or TypeOf theObject Is tMelvavelInfoOsoba Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
            Return MyBase.ClearReferences(theObject, member)
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

#End Region

End Class

''' <summary>
''' Adds no behaviour of its own: Init and NovyZaznam only call through to ValidatorBase.
''' </summary>
Public Class tMelvavelSobaseValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub
End Class


''' <summary>
''' Marriage entry seen from one spouse's side, given by Osoba. OnSaving pairs each entry with a
''' partner record, and the two share one tMelvavelSobas and point at each other by Oid.
''' </summary>
<Aplikacia(eAplikaciaTyp.FunkcneData)> Public Class tMelvavelSobase
    Inherits XPObjectObneDor

    Rem  dokumentácia https://docs.devexpress.com/eXpressAppFramework/113546/concepts/business-model-design-orm/ways-to-define-business-classes/non-persistent-business-classes

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type
    <NonPersistent> Public Shared Platnost As Object

#Region " Identifikacia pre Nswag"
    ' slúži v produckcií (SP) na identifikáciu joinu s bussines logic na strane ObneDor.Melvavel

    Private _Zenich As tMelvavelOsoba
    ''' <summary>
    ''' Plain reference rather than an association, so the person holds no collection of these
    ''' records.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelSobase), "EcoSunDataRes", NameOf(Zenich), "Ženích")>
    Public Property Zenich As tMelvavelOsoba
        Get
            Return _Zenich
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(NameOf(Zenich), _Zenich, value)
        End Set
    End Property

    Private _Nevesta As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelSobase), "EcoSunDataRes", NameOf(Nevesta), "Nevesta")>
    Public Property Nevesta As tMelvavelOsoba
        Get
            Return _Nevesta
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(NameOf(Nevesta), _Nevesta, value)
        End Set
    End Property

    Private _Osoba As tMelvavelOsoba
    <Association("Osoba-Sobase")> <DXDisplayName(GetType(tMelvavelSobase), "EcoSunDataRes", NameOf(Osoba), "Osoba")>
    Public Property Osoba As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(NameOf(Osoba), _Osoba, value)
        End Set
    End Property

    Private _CirkZbor As tCirkevnyZbor
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", NameOf(CirkZbor), "CirkZbor")>
    Public Property CirkZbor As tCirkevnyZbor
        Get
            Return _CirkZbor
        End Get
        Set(ByVal value As tCirkevnyZbor)
            SetPropertyValue(NameOf(CirkZbor), _CirkZbor, value)
        End Set
    End Property

    ''' <summary>
    ''' With the groom's first and last names A and B and the bride's C and D, the expression yields
    ''' "A B  &amp; C D", with two spaces before the ampersand. Empty name parts and their spaces
    ''' drop out, and the outer Trim removes the bride's trailing space.
    ''' </summary>
    <PersistentAlias("Trim(Concat(iif(IsNullOrEmpty(Zenich.Meno),'',trim(Zenich.Meno)), iif(IsNullOrEmpty(Zenich.Meno),'',' '),  iif(IsNullOrEmpty(Zenich.Priezvisko),'',trim(Zenich.Priezvisko)), iif(IsNullOrEmpty(Zenich.Priezvisko),'',' '),' & ',iif(IsNullOrEmpty(Nevesta.Meno),'',trim(Nevesta.Meno)), iif(IsNullOrEmpty(Nevesta.Meno),'',' '),  iif(IsNullOrEmpty(Nevesta.Priezvisko),'',trim(Nevesta.Priezvisko)), iif(IsNullOrEmpty(Nevesta.Priezvisko),'',' ')))")>
    <ShowInGrid(InGrid.Vzdy)> <DXDisplayName(GetType(tOsoba), "EcoSunDataRes", NameOf(Sobasiaci), "Sobášiaci")>
    Public ReadOnly Property Sobasiaci As String
        Get
            ' The getter evaluates the alias expression above instead of repeating its logic in
            ' code.
            Return EvaluateAlias("Sobasiaci").ToString
        End Get
    End Property

    ''' <summary>
    ''' Oid of the partner marriage record, stored as a plain Guid rather than a reference;
    ''' Guid.Empty means there is no partner.
    ''' </summary>
    Private _odkazNaDurhySobase As Guid
    Public Property OdkazNaDurhySobase As Guid
        Get
            Return _odkazNaDurhySobase
        End Get
        Set
            SetPropertyValue(NameOf(OdkazNaDurhySobase), _odkazNaDurhySobase, Value)
        End Set
    End Property

    ''' <summary>
    ''' Shared wedding record: the first save creates it, both partners point at it, and OnDeleted
    ''' deletes it.
    ''' </summary>
    Private _Sobas As tMelvavelSobas
    <DXDisplayName(GetType(tMelvavelSobase), "EcoSunDataRes", NameOf(Sobas), "Sobáš")>
    Public Property Sobas As tMelvavelSobas
        Get
            Return _Sobas
        End Get
        Set(ByVal value As tMelvavelSobas)
            SetPropertyValue(NameOf(Sobas), _Sobas, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Guards against re-entrant deletion and also makes OnSaving skip its logic while deleting; it
    ''' is set on the partner so that the partner's own OnDeleting stops at once.
    ''' </summary>
    <NonPersistent()> Public UzMazem As Boolean = False
    ''' <summary>
    ''' Oid of the wedding, captured in OnDeleting so that OnDeleted can delete the wedding after
    ''' the couple records are gone; Guid.Empty means there is nothing to delete.
    ''' </summary>
    Dim Oidsobasa As Guid = Guid.Empty
    ''' <summary>
    ''' Set only on the partner record that OnSaving creates.
    ''' </summary>
    <NonPersistent> Public NastvujemDruhySobas As Boolean = False ' stiahnuté zo Session
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region " Override "

    ''' <summary>
    ''' The partner's OnDeleted finds Oidsobasa empty, because its OnDeleting returned before
    ''' assigning it, so only the record whose deletion started the cascade removes the wedding.
    ''' </summary>
    Protected Overrides Sub OnDeleted()
        MyBase.OnDeleted()
        If AplikacnaLogikaVypnuta Then Exit Sub
        If Not Oidsobasa.Equals(Guid.Empty) Then
            ' The current session is committed first, so the cleared wedding references are stored
            ' before a separate unit of work loads the wedding by Oid and deletes it.
            CType(Session, UnitOfWorkSun).CommitChanges()
            Using NajdiSobas = New UnitOfWorkEcoSun(CType(Session, UnitOfWorkSun).AplikaciaData)
                Dim SobasNaVymazanie As tMelvavelSobas = CType(NajdiSobas.FindObject(GetType(tMelvavelSobas), CriteriaOperator.Parse("Oid = ?", Oidsobasa)), tMelvavelSobas)
                If SobasNaVymazanie IsNot Nothing Then
                    SobasNaVymazanie.Delete()
                    ' Assigning Nothing to a Guid resets it to Guid.Empty, so a later call finds
                    ' nothing to do.
                    Oidsobasa = Nothing
                    NajdiSobas.CommitChanges()
                End If
            End Using
        End If

    End Sub

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        If AplikacnaLogikaVypnuta Then Exit Sub
        If UzMazem = True Then Exit Sub 'úplnu logiku na úrovni sobasu vykoná až Sobas

        UzMazem = True

        ' FindObject returns a single person whose Manzel points at the groom, and that back link
        ' is cleared; only the first match is handled.
        If Zenich IsNot Nothing Then
            'Napr. prechodné manželstvo osôb (s ktorými bol opustený/á, a s ktorými sa opätovne manželstvo uzavrie) 
            Dim Manzel As tMelvavelOsoba = CType(Session.FindObject(GetType(tMelvavelOsoba), CriteriaOperator.Parse("Manzel = ?", Zenich)), tMelvavelOsoba)
            If Manzel IsNot Nothing Then
                Manzel.Manzel = Nothing
            End If
        End If
        If Nevesta IsNot Nothing Then
            Dim Manzel As tMelvavelOsoba = CType(Session.FindObject(GetType(tMelvavelOsoba), CriteriaOperator.Parse("Manzel = ?", Nevesta)), tMelvavelOsoba)
            If Manzel IsNot Nothing Then
                Manzel.Manzel = Nothing
            End If
        End If

        ' Sobas must be set at this point. The Oid is captured even when no partner is found, so
        ' OnDeleted still deletes the wedding.
        Oidsobasa = Sobas.Oid
        Dim oidSobaseZenicha As Guid = OdkazNaDurhySobase
        Dim Sobasec As tMelvavelSobase = CType(Session.FindObject(GetType(tMelvavelSobase), CriteriaOperator.Parse("Oid = ?", oidSobaseZenicha)), tMelvavelSobase)
        If Sobasec IsNot Nothing Then
            ' Marking the partner first makes its own OnDeleting and OnSaving exit early during
            ' the cascade.
            Sobasec.UzMazem = True
            If Sobasec.Sobas IsNot Nothing Then
                Sobasec.Sobas = Nothing
                Sobasec.OdkazNaDurhySobase = Nothing
            End If

            ' Both records drop the wedding and their mutual link before the partner is deleted,
            ' so neither still references the object that OnDeleted removes.
            Sobas = Nothing
            OdkazNaDurhySobase = Nothing

            ' People are cleared on the partner before its Delete and on this record afterwards,
            ' so neither deleted record keeps person references.
            Sobasec.Osoba = Nothing
            Sobasec.Zenich = Nothing
            Sobasec.Nevesta = Nothing
            Sobasec.Delete()
            Osoba = Nothing
            Zenich = Nothing
            Nevesta = Nothing

        End If

    End Sub

    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        If AplikacnaLogikaVypnuta Then Exit Sub
        ' While a deletion is in progress, the save logic is skipped entirely.
        If UzMazem = True Then Exit Sub
        ' The partner record created below carries this flag, so its own first save skips the
        ' block that creates a wedding entry; otherwise each save would spawn another tMelvavelSobas
        ' and another partner record. The flag is cleared on that first skip, so later saves of
        ' the partner run the normal checks.
        If NastvujemDruhySobas = True Then
            NastvujemDruhySobas = False
            Exit Sub
        End If
        ' The shared tMelvavelSobas is built only while Sobas is empty, so only the record saved first
        ' creates it. Zenich, Nevesta and Osoba must all be set by then, because they are read
        ' below without checks.
        If Sobas Is Nothing Then
            Rem ak aj Nevesta aj Zenich uzavrú manželstvo (týka sa to latinskej bohoslužby)
            Oid = Guid.NewGuid
            Sobas = New tMelvavelSobas(Session)
            Sobas.Zenich = Zenich
            Sobas.Nevesta = Nevesta
            Dim NovePriezviskoNevesty As String = ""
            ' The bride's new surname is the groom's trimmed surname plus "ová", so "Sokol"
            ' becomes "Sokolová". An empty groom surname leaves it empty.
            If Not String.IsNullOrEmpty(Zenich.Priezvisko) Then
                NovePriezviskoNevesty = Zenich.Priezvisko.Trim + "ová"
                ' A final A, Á or O, in either case, is dropped before the suffix is added, so
                ' "Brada" becomes "Bradová".
                If Right$(Zenich.Priezvisko, 1).Trim.ToUpper.Equals("A") Or Right$(Zenich.Priezvisko, 1).Trim.ToUpper.Equals("Á") Or Right$(Zenich.Priezvisko, 1).Trim.ToUpper.Equals("O") Then
                    NovePriezviskoNevesty = Left(Zenich.Priezvisko.Trim, Zenich.Priezvisko.Trim.Length - 1) + "ová"
                End If
            End If
            ' Baptism and confirmation data of both spouses are copied onto the wedding, so it
            ' holds the values as they stand at this save.
            Sobas.DatumKonfirmacieNevesty = Nevesta.DatumKonfirmacie
            Sobas.MiestoKonfirmacieNevesty = Nevesta.MiestoKonfirmacie
            Sobas.DatumKrstuNevesty = Nevesta.DatumKrstu
            Sobas.MiestoKrstuNevesty = Nevesta.MiestoKrstu

            Sobas.DatumKonfirmacieZenicha = Zenich.DatumKonfirmacie
            Sobas.MiestoKonfirmacieZenicha = Zenich.MiestoKonfirmacie
            Sobas.DatumKrstuZenicha = Zenich.DatumKrstu
            Sobas.MiestoKrstuZenicha = Zenich.MiestoKrstu

            Sobas.NovePriezviskoNevesty = NovePriezviskoNevesty


            Sobas.ZapisPriNovom()
            'Platby pôvodne sme malu - ale rozhodli sme sa, aby pri evidencii sobasu pre oboch bola iba jedna platba, nie 2 ako by to bolo v prípade duplicít
            Dim SobaseZenicha As tMelvavelSobase = New tMelvavelSobase(Session)
            SobaseZenicha.Oid = Guid.NewGuid
            SobaseZenicha.CirkZbor = CirkZbor
            SobaseZenicha.OdkazNaDurhySobase = Oid
            OdkazNaDurhySobase = SobaseZenicha.Oid
            ' Makes the partner's first OnSaving exit before it could build a second wedding.
            SobaseZenicha.NastvujemDruhySobas = True
            SobaseZenicha.Sobas = Sobas
            SobaseZenicha.Zenich = Zenich
            SobaseZenicha.Nevesta = Nevesta

            ' The partner's Osoba is the other spouse: if this record belongs to the groom, the
            ' partner belongs to the bride, and the reverse. If Osoba matches neither spouse, the
            ' partner's Osoba stays Nothing.
            If Zenich.Oid.Equals(Osoba.Oid) Then
                SobaseZenicha.Osoba = Nevesta
            ElseIf Nevesta.Oid.Equals(Osoba.Oid) Then
                SobaseZenicha.Osoba = Zenich
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same handling as in the payment class, but applied only to tMelvavelSobas objects;
    ''' KontrolovatReferencie is again reached by late binding.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelSobas Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
            Return MyBase.ClearReferences(theObject, member)
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function


#End Region

End Class

''' <summary>
''' Validator for wedding records, adding a registry-number rule to the rules of
''' tMelvavelKazualiaValidator.
''' </summary>
Public Class tMelvavelSobasValidator
    Inherits tMelvavelKazualiaValidator

#Region " Override "

    Public Overrides Sub Init()
        MyBase.Init()
        ' The registry-number rule is added only after the base rules have been set up.
        PridajPravidlo(New ValidaciaEvidencneCislo, Me)
    End Sub

    ''' <summary>
    ''' Every new record is tagged as a wedding before the base logic runs. BussinessObjekt must be
    ''' a tMelvavelSobas, or CType throws InvalidCastException.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim Kazualia As tMelvavelSobas = CType(BussinessObjekt, tMelvavelSobas)
        Kazualia.TypKazualie = EnumTypKazualie.Sobáš
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

#End Region

End Class
