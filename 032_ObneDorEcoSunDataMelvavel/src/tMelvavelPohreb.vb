' Defines a persisted record, tMelvavelPrihlaseny, that links to a tMelvavelOsoba and keeps its
' own copies of that person's dates and places, plus a snapshot tMelvavelInfoOsoba with two
' tMelvavelInfoAdresa children. It also defines a validator with nested date rules for
' tMelvavelPohreb. ZapisPriNovom pulls values from Osoba into the record and builds or refreshes
' the snapshot. OnSaving then pushes the non-empty values back to Osoba, and OnDeleting hands the
' snapshot to PomazInfoVeci. Both hooks are skipped when AplikacnaLogikaVypnuta is set. The
' validator registers its rules in Init and stamps TypKazualie on new records in NovyZaznam.
Imports System.ComponentModel
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun

''' <summary>
''' ParentTable mapping stores these fields in the table of tMelvavelKazualia rather than in a table
''' of their own.
''' </summary>
<MapInheritanceAttribute(MapInheritanceType.ParentTable)> _
<ObneDor.Fw.Data.AplikaciaAttribute(eAplikaciaTyp.EvManager)> _
Public Class tMelvavelPrihlaseny
    Inherits tMelvavelKazualia

    ''' <summary>
    ''' Backs Prihlasoval. OnSaving sets it after the first save, so the membership update on Osoba
    ''' runs once per record.
    ''' </summary>
    Private _prihlasoval As Boolean

    <NonPersistent()> _
    Public Shared EditForm As Type
    <NonPersistent()> _
    Public Shared GridForm As Type

    ''' <summary>
    ''' DirectCast throws if the session is not a UnitOfWorkSun. The validator is built from that
    ''' session's AplikaciaData and registered through ValidatorGlobal before InitValidator receives
    ''' it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        'POUZIVAME aktualny session ->
        InitValidator(ValidatorGlobal.PridajValidator(New tMelvavelPrihlasenyValidator(DirectCast(session, UnitOfWorkSun).AplikaciaData)))

    End Sub

    Private _Osoba As tMelvavelOsoba
    ''' <summary>
    ''' XPO pairs this reference with the other end of the association by the name
    ''' "Osoba-Prihlaseny", so the name must match on both sides.
    ''' </summary>
    <Association("Osoba-Prihlaseny")> _
    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "Osoba", "Osoba")> _
    Public Property Osoba() As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As tMelvavelOsoba)
            ' SetPropertyValue compares the old and new value, stores the new one in the field and
            ' raises the XPO change notification that marks the object as modified.
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property

    ''' <summary>
    ''' Snapshot of the person at enrolment. It links back only through OidMelvavelOsoby, so later
    ''' edits to Osoba do not reach it.
    ''' </summary>
    Private _OsobaInfo As tMelvavelInfoOsoba
    ''' <summary>
    ''' Not an association by itself. ZapisOsobu also adds the same object to the aggregated
    ''' OsobyInfo collection, which ties its lifetime to this record.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "OsobaInfo", "Osoba info")> _
    Public Property OsobaInfo() As tMelvavelInfoOsoba
        Get
            Return _OsobaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue("OsobaInfo", _OsobaInfo, value)
        End Set
    End Property

    Private _DatumPrihlasenia As Date
    <ShowInGrid()> _
    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "DatumPrihlasenia", "Dátum prihlásenia")> _
    Public Property DatumPrihlasenia() As Date
        Get
            Return _DatumPrihlasenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumPrihlasenia", _DatumPrihlasenia, value)
        End Set
    End Property

    Private _StavOsoby As EnumStavOsoby
    <ShowInGrid()> _
    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "StavOsoby", "Stav osoby")> _
    Public Property StavOsoby() As EnumStavOsoby
        Get
            Return _StavOsoby
        End Get
        Set(ByVal value As EnumStavOsoby)
            SetPropertyValue("StavOsoby", _StavOsoby, value)
        End Set
    End Property

    Private _CirkZborPovodna As tCirkevnyZbor
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "CirkZborPovodna", "Pôvodný cirk. zbor")> _
    Public Property CirkZborPovodna() As tCirkevnyZbor
        Get
            Return _CirkZborPovodna
        End Get
        Set(ByVal value As tCirkevnyZbor)
            SetPropertyValue("CirkZborPovodna", _CirkZborPovodna, value)
        End Set
    End Property

    Private _datumKonfirmacie As Date
    <ShowInGrid()> _
    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "DatumKonfirmacie", "Dátum konfirmácie")> _
    Public Property DatumKonfirmacie() As Date
        Get
            Return _datumKonfirmacie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumKonfirmacie", _datumKonfirmacie, value)
        End Set
    End Property

    Private _MiestoKonfirmacie As tObce
    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "MiestoKonfirmacie", "Mesto konfirmácie")> _
    Public Property MiestoKonfirmacie() As tObce
        Get
            Return _MiestoKonfirmacie
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoKonfirmacie", _MiestoKonfirmacie, value)
        End Set
    End Property

    Private _datumKrstu As Date
    <ShowInGrid()> _
    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "DatumKrstu", "Dátum krstu")> _
    Public Property DatumKrstu() As Date
        Get
            Return _datumKrstu
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumKrstu", _datumKrstu, value)
        End Set
    End Property

    Private _MiestoKrstu As tObce
    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "MiestoKrstu", "Miesto krstu")> _
    Public Property MiestoKrstu() As tObce
        Get
            Return _MiestoKrstu
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoKrstu", _MiestoKrstu, value)
        End Set
    End Property

    ''' <summary>
    ''' Persisted flag that records whether the first-save branch in OnSaving has already run.
    ''' </summary>
    Public Property Prihlasoval() As Boolean
        Get
            Return _prihlasoval
        End Get
        Set
            SetPropertyValue("Prihlasoval", _prihlasoval, Value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated, so XPO saves and deletes the snapshot objects together with this record. The
    ''' string passed to GetCollection must equal the property name.
    ''' </summary>
    <Aggregated()> _
    <Association("Prihlasenie-OsobaInfo", GetType(tMelvavelInfoOsoba))> _
    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "OsobyInfo", "Osoby Info")> _
    Public ReadOnly Property OsobyInfo() As XPCollectionSun
        Get
            Return GetCollection("OsobyInfo")
        End Get
    End Property

    ''' <summary>
    ''' Info snapshot objects get their member cleared directly and KontrolovatReferencie switched
    ''' off before base processing. Because theObject is typed Object, that property is resolved
    ''' late-bound at run time. Or evaluates both TypeOf tests; other objects go straight to the
    ''' base.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelInfoAdresa Or TypeOf theObject Is tMelvavelInfoOsoba Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function


    ''' <summary>
    ''' Requires Osoba to be set, since it is read without a check. ZapisOsobu must run first,
    ''' because both address methods reach through OsobaInfo, which it creates.
    ''' </summary>
    Public Sub ZapisPriNovom()
        DatumKrstu = Osoba.DatumKrstu
        MiestoKrstu = Osoba.MiestoKrstu
        DatumKonfirmacie = Osoba.DatumKonfirmacie
        MiestoKonfirmacie = Osoba.MiestoKonfirmacie

        ZapisOsobu()
        ZapisAdrseuTrvaluOsoby()
        ZapisAdrseuPrechodOsoby()
    End Sub


    ''' <summary>
    ''' Copies back to Osoba before MyBase.OnSaving, so the base save already sees the updated
    ''' person in the same unit of work.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Not AplikacnaLogikaVypnuta Then
            ' Only on the first save: marks Osoba as a member with no DatumOdhlasenia, then sets
            ' Prihlasoval so later saves skip this.
            If Not Prihlasoval Then
                Osoba.ClenCirkvi = True
                Osoba.DatumOdhlasenia = Nothing
                Prihlasoval = True
            End If

            If Not Osoba Is Nothing Then
                ' A Date compared with Nothing means Date.MinValue. An unset date therefore never
                ' overwrites Osoba's value, and a Nothing place leaves Osoba's place as it is. For
                ' example, with DatumKrstu left empty, Osoba.DatumKrstu keeps what it had.
                If DatumPrihlasenia <> Nothing Then Osoba.DatumPrihlasenia = DatumPrihlasenia
                If DatumKonfirmacie <> Nothing Then Osoba.DatumKonfirmacie = DatumKonfirmacie
                If Not MiestoKonfirmacie Is Nothing Then Osoba.MiestoKonfirmacie = MiestoKonfirmacie
                If DatumKrstu <> Nothing Then Osoba.DatumKrstu = DatumKrstu
                If Not MiestoKrstu Is Nothing Then Osoba.MiestoKrstu = MiestoKrstu
            End If
        End If


        MyBase.OnSaving()

    End Sub

    ''' <summary>
    ''' The snapshot is passed to PomazInfoVeci before the base deletion runs. With application
    ''' logic switched off, only the base deletion happens.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Not AplikacnaLogikaVypnuta Then
            PomazInfoVeci(OsobaInfo)
        End If

        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' Creates the snapshot only once, marking it as TypOsoby Prihlasený and adding it to
    ''' OsobyInfo. Later calls reuse it and only refresh the copied data and OidMelvavelOsoby, so no
    ''' duplicate snapshots appear.
    ''' </summary>
    Sub ZapisOsobu()
        If OsobaInfo Is Nothing Then
            OsobaInfo = New tMelvavelInfoOsoba(Session)
            OsobyInfo.Add(OsobaInfo)
            OsobaInfo.TypOsoby = EnumTypOsobyInfo.Prihlasený
        End If
        If Not Osoba Is Nothing Then
            OsobaInfo.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoOsobe(Osoba, OsobaInfo)
        End If
    End Sub

    ''' <summary>
    ''' Adds the TrvaluPobyt address child to OsobaInfo.AdrseyInfo only if it is missing, then fills
    ''' it from Osoba.PostovaAdresa. When Osoba is set, OsobaInfo must already exist.
    ''' </summary>
    Sub ZapisAdrseuTrvaluOsoby()
        If Not OsobaInfo Is Nothing Then
            If OsobaInfo.AdrseaTrvalPobytu Is Nothing Then
                OsobaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Session)
                OsobaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaTrvalPobytu)
            End If
        End If
        If Not Osoba Is Nothing Then
            OsobaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PostovaAdresa, OsobaInfo.AdrseaTrvalPobytu)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the permanent address, but for the PrechdnyPobyt child filled from
    ''' Osoba.PrechodnaAdresa.
    ''' </summary>
    Sub ZapisAdrseuPrechodOsoby()
        If Not OsobaInfo Is Nothing Then
            If OsobaInfo.AdrseaPrechPobytu Is Nothing Then
                OsobaInfo.AdrseaPrechPobytu = New tMelvavelInfoAdresa(Session)
                OsobaInfo.AdrseaPrechPobytu.TypAdresy = EnumTypAdresyInfo.PrechdnyPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaPrechPobytu)
            End If
        End If
        If Not Osoba Is Nothing Then
            OsobaInfo.AdrseaPrechPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PrechodnaAdresa, OsobaInfo.AdrseaPrechPobytu)
        End If
    End Sub
End Class


''' <summary>
''' Validator for tMelvavelPohreb. It adds the evidence-number rule and four date rules after the
''' base rules from tMelvavelKazualiaValidator.
''' </summary>
Public Class tMelvavelPohrebValidator
    Inherits tMelvavelKazualiaValidator

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaEvidencneCislo(), Me)
        PridajPravidlo(New ValidaciaDatumUmrtia(), Me)
        PridajPravidlo(New ValidaciaDatumPohrebu(), Me)
        PridajPravidlo(New ValidaciaDatumKonfirmacie(), Me)
        PridajPravidlo(New ValidaciaDatumKrstu(), Me)

    End Sub

    ''' <summary>
    ''' New records are stamped as funerals before base initialisation. BussinessObjekt must be
    ''' a tMelvavelPohreb, or the implicit cast throws.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim Kazualia As tMelvavelPohreb = BussinessObjekt
        Kazualia.TypKazualie = EnumTypKazualie.Pohreb
        Return MyBase.NovyZaznam(BussinessObjekt)

    End Function


    ''' <summary>
    ''' The AplikaciaData is passed through unchanged to the base validator.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Checks DatumPohrebu. An empty value gives a Warning. A date not after Osoba.DatumNarodenia,
    ''' or not after a set DatumUmrtia, gives a Critical error. Osoba must be set.
    ''' </summary>
    Public Class ValidaciaDatumPohrebu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DatumPohrebu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum pohrebu musí byť zadany !"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets Sprava and TypChyby on each call, because a previous failing call may have
            ' left a different message or severity behind.
            NastavDefaultChybu()
            Dim BO As tMelvavelPohreb = BussinessObjekt
            If BO.DatumPohrebu = Nothing Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            ' The comparison is strict: a funeral on the birth date fails. If the birth date is
            ' unset (MinValue), any set date passes.
            If Not (BO.DatumPohrebu > BO.Osoba.DatumNarodenia) Then
                Sprava = "Dátum pohrebu musí byť po dátume narodenia!"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            If BO.DatumUmrtia <> Nothing Then
                ' A funeral on the same day as the death fails. For example, DatumUmrtia and
                ' DatumPohrebu both on 2020-03-01 returns False with Critical.
                If Not (BO.DatumPohrebu > BO.DatumUmrtia) Then
                    Sprava = "Dátum smrti  musí byť pred  dátumom pohrebu!"
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If

            Return True
        End Function
    End Class
    ''' <summary>
    ''' Mirrors the funeral rule from the DatumUmrtia side. It uses the same strict order, so
    ''' whichever of the two dates is edited, equal dates are rejected.
    ''' </summary>
    Public Class ValidaciaDatumUmrtia
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DatumUmrtia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum pohrebu musí byť zadany !"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim BO As tMelvavelPohreb = BussinessObjekt
            If BO.DatumUmrtia = Nothing Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            ' Strict here as well: DatumUmrtia equal to Osoba.DatumNarodenia fails as Critical.
            If Not (BO.DatumUmrtia > BO.Osoba.DatumNarodenia) Then
                Sprava = "Dátum pohrebu musí byť po dátume narodenia!"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            If BO.DatumPohrebu <> Nothing Then
                If Not (BO.DatumPohrebu > BO.DatumUmrtia) Then
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    Sprava = "Dátum smrti  musí byť pred  dátumom pohrebu!"
                    Return False
                End If
            End If

            Return True
        End Function
    End Class
    ''' <summary>
    ''' Checks DatumKonfirmacie. An empty value gives a Warning, a date not after birth gives a
    ''' Critical error, and a date not after DatumKrstu gives only a Warning.
    ''' </summary>
    Public Class ValidaciaDatumKonfirmacie
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DatumKonfirmacie"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum konfirmacie musí byť zadany !"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim BO As tMelvavelPohreb = BussinessObjekt
            If BO.DatumKonfirmacie = Nothing Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            If Not (BO.DatumKonfirmacie > BO.Osoba.DatumNarodenia) Then
                Sprava = "Dátum konfirmácie musí byť po dátume narodenia!"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            If BO.DatumKonfirmacie <> Nothing Then
                ' If DatumKrstu is unset (MinValue), any set DatumKonfirmacie passes this check.
                If Not (BO.DatumKonfirmacie > BO.DatumKrstu) Then
                    TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                    Sprava = "Dátum konfirmácie by mal byť po dátume krstu!"
                    Return False
                End If
            End If

            Return True
        End Function
    End Class
    ''' <summary>
    ''' Checks only that DatumKrstu is set and strictly after Osoba.DatumNarodenia.
    ''' </summary>
    Public Class ValidaciaDatumKrstu
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DatumKrstu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum krstu musí byť zadany !"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim BO As tMelvavelPohreb = BussinessObjekt
            If BO.DatumKrstu = Nothing Then
                ' Overrides the Critical default set by NastavDefaultChybu, so an empty DatumKrstu
                ' is reported as a Warning while the default message is kept.
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Return False
            End If

            If Not (BO.DatumKrstu > BO.Osoba.DatumNarodenia) Then
                Sprava = "Dátum krstu musí byť po dátume narodenia!"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            Return True
        End Function


    End Class


End Class
