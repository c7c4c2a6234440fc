' Persists a Krst record for one tMelvavelOsoba (Osoba) together with Otec, Matka and up to three
' KrstnyRodic persons, plus place and enum fields. Each of these persons is paired with a
' tMelvavelInfoOsoba snapshot that lives in the aggregated OsobyInfo collection. The Zapis methods
' create the snapshots lazily and fill them from the live persons through prelozUdajeoOsobe and
' prelozUdajeoAdrese, and ZapisPriNovom runs them in an order where every address step follows its
' person step. OnSaving pushes the date and MiestoKrstu onto Osoba, OnChanged copies Knaz onto
' Osoba, and OnDeleting hands each snapshot to PomazInfoVeci and deletes Plan. None of the three
' hooks does its own work while AplikacnaLogikaVypnuta is True.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.ComponentModel
''' <summary>
''' OwnTable keeps this class's fields in their own table, joined to the table of tMelvavelKazualia.
''' </summary>
<MapInheritanceAttribute(DevExpress.Xpo.MapInheritanceType.OwnTable),
Aplikacia(eAplikaciaTyp.Melvavel)>
Public Class tMelvavelKrst
    Inherits tMelvavelKazualia

    ''' <summary>
    ''' Shared by all instances and marked NonPersistent so XPO maps no column for it; it stays
    ''' Nothing until something assigns it.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' The session is cast to UnitOfWorkSun to reach AplikaciaData, so a session not convertible to
    ''' that type makes the cast throw. InitValidator receives the validator returned by
    ''' PridajValidator, not the freshly built one.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tMelvavelKrstValidator(CType(session, UnitOfWorkSun).AplikaciaData))
        MyBase.InitValidator(validator)
    End Sub



    ''' <summary>
    ''' OnSaving, OnChanged, ZapisOtca, ZapisMatku and dajpopis all dereference Osoba, so most of
    ''' this class's logic expects it to be assigned.
    ''' </summary>
    <Association("Osoba-Krst"),
   DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", "Osoba", "Osoba")>
    Public Property Osoba As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property
    Private _Osoba As tMelvavelOsoba

    ''' <summary>
    ''' Created by ZapisOsobu and added to OsobyInfo in the same step, so this property and that
    ''' collection entry are the same object.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", NameOf(OsobaInfo), "Osoba info")>
    Public Property OsobaInfo As tMelvavelInfoOsoba
        Get
            Return _OsobaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(NameOf(OsobaInfo), _OsobaInfo, value)
        End Set
    End Property
    Private _OsobaInfo As tMelvavelInfoOsoba

    ''' <summary>
    ''' When never entered this holds the default Date value; OnSaving then skips copying it to
    ''' Osoba, and dajdatum returns that default.
    ''' </summary>
    <ShowInGrid(InGrid.Show),
    DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", "DatumKrstu", "Dátum krstu")> Public Property DatumKrstu As Date
        Get
            Return _datumKrstu
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumKrstu", _datumKrstu, value)
        End Set
    End Property
    Private _datumKrstu As Date

    ''' <summary>
    ''' ZapisOtca overwrites this from Osoba.Otec whenever Osoba.Otec is set, so a value set here
    ''' directly survives only while Osoba has no Otec.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", "Otec", "Otec")>
    Public Property Otec As tMelvavelOsoba
        Get
            Return _Otec
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(NameOf(Otec), _Otec, value)
        End Set
    End Property
    Private _Otec As tMelvavelOsoba

    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", NameOf(OtecInfo), "Otec info")>
    Public Property OtecInfo As tMelvavelInfoOsoba
        Get
            Return _OtecInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(NameOf(OtecInfo), _OtecInfo, value)
        End Set
    End Property
    Private _OtecInfo As tMelvavelInfoOsoba

    ''' <summary>
    ''' Follows the same rule as Otec: ZapisMatku overwrites it from Osoba.Matka when that is set.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", "Matka", "Matka")>
    Public Property Matka As tMelvavelOsoba
        Get
            Return _Matka
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(NameOf(Matka), _Matka, value)
        End Set
    End Property
    Private _Matka As tMelvavelOsoba

    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", NameOf(MatkaInfo), "Matka info")>
    Public Property MatkaInfo As tMelvavelInfoOsoba
        Get
            Return _MatkaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(NameOf(MatkaInfo), _MatkaInfo, value)
        End Set
    End Property
    Private _MatkaInfo As tMelvavelInfoOsoba

    ''' <summary>
    ''' Unlike Otec and Matka, the three KrstnyRodic persons are not read from Osoba; their Zapis
    ''' methods snapshot whatever is assigned here.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", "KrstnyRodic1", "Krstný rodič 1")>
    Public Property KrstnyRodic1 As tMelvavelOsoba
        Get
            Return _KrstnyRodic1
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(NameOf(KrstnyRodic1), _KrstnyRodic1, value)
        End Set
    End Property
    Private _KrstnyRodic1 As tMelvavelOsoba

    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", NameOf(KrstnyRodic1Info), "Krstný rodič 1 info")>
    Public Property KrstnyRodic1Info As tMelvavelInfoOsoba
        Get
            Return _KrstnyRodic1Info
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(NameOf(KrstnyRodic1Info), _KrstnyRodic1Info, value)
        End Set
    End Property
    Private _KrstnyRodic1Info As tMelvavelInfoOsoba

    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", "KrstnyRodic2", "Krstný rodič 2")>
    Public Property KrstnyRodic2 As tMelvavelOsoba
        Get
            Return _KrstnyRodic2
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(NameOf(KrstnyRodic2), _KrstnyRodic2, value)
        End Set
    End Property
    Private _KrstnyRodic2 As tMelvavelOsoba

    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", NameOf(KrstnyRodic2Info), "Krstný rodič 2 info")>
    Public Property KrstnyRodic2Info As tMelvavelInfoOsoba
        Get
            Return _KrstnyRodic2Info
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(NameOf(KrstnyRodic2Info), _KrstnyRodic2Info, value)
        End Set
    End Property
    Private _KrstnyRodic2Info As tMelvavelInfoOsoba

    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", "KrstnyRodic3", "Krstný rodič 3")>
    Public Property KrstnyRodic3 As tMelvavelOsoba
        Get
            Return _KrstnyRodic3
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(NameOf(KrstnyRodic3), _KrstnyRodic3, value)
        End Set
    End Property
    Private _KrstnyRodic3 As tMelvavelOsoba

    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", NameOf(KrstnyRodic3Info), "Krstný rodič 3 info")>
    Public Property KrstnyRodic3Info As tMelvavelInfoOsoba
        Get
            Return _KrstnyRodic3Info
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue(NameOf(KrstnyRodic3Info), _KrstnyRodic3Info, value)
        End Set
    End Property
    Private _KrstnyRodic3Info As tMelvavelInfoOsoba

    ''' <summary>
    ''' OnSaving copies this onto Osoba.MiestoKrstu when it is not Nothing; its caption default is
    ''' "Mesto krstu".
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", NameOf(MiestoKrstu), "Mesto krstu")>
    Public Property MiestoKrstu As tObce
        Get
            Return _MiestoKrstu
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue(NameOf(MiestoKrstu), _MiestoKrstu, value)
        End Set
    End Property
    Private _MiestoKrstu As tObce

    ''' <summary>
    ''' Shown in the grid under the caption default "Miesto krstu", which differs from the property
    ''' name.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", NameOf(DomKrstu), "Miesto krstu"),
    ShowInGrid(InGrid.Show)>
    Public Property DomKrstu As EnumDomKrstu
        Get
            Return _DomKrstu
        End Get
        Set(ByVal value As EnumDomKrstu)
            SetPropertyValue(NameOf(DomKrstu), _DomKrstu, value)
        End Set
    End Property
    Private _DomKrstu As EnumDomKrstu

    ''' <summary>
    ''' Shown in the grid under the caption default "Zväzok", which differs from the property name.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelKrst), "EcoSunDataRes", NameOf(NarodenyAko), "Zväzok"),
    ShowInGrid(InGrid.Show)>
    Public Property NarodenyAko As EnumNarodeny
        Get
            Return _NarodenyAko
        End Get
        Set(ByVal value As EnumNarodeny)
            SetPropertyValue(NameOf(NarodenyAko), _NarodenyAko, value)
        End Set
    End Property
    Private _NarodenyAko As EnumNarodeny


    ''' <summary>
    ''' Aggregated, so XPO deletes these snapshots together with the record; every person snapshot
    ''' the Zapis methods create is added here. The CType cast throws if GetCollection returns
    ''' another collection type.
    ''' </summary>
    <Aggregated,
   Association("Krst-OsobaInfo", GetType(tMelvavelInfoOsoba)),
   DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", NameOf(OsobyInfo), "Osoby Info")>
    Public ReadOnly Property OsobyInfo As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(OsobyInfo)), XPCollectionSun)
        End Get
    End Property



    Protected Overrides Sub OnSaving()

        ' With application logic switched off, the save goes straight to the base class with no
        ' syncing onto Osoba.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If


        If Osoba IsNot Nothing Then
            ' Comparing a Date with Nothing tests for the default Date value, so an unset date
            ' never overwrites the one already on Osoba; an empty MiestoKrstu likewise leaves
            ' Osoba's place untouched.
            If DatumKrstu <> Nothing Then Osoba.DatumKrstu = DatumKrstu
            If MiestoKrstu IsNot Nothing Then Osoba.MiestoKrstu = MiestoKrstu


        End If
        ' Runs after the copy, so the changes to Osoba are in place before the base save proceeds.
        MyBase.OnSaving()


    End Sub
    Protected Overrides Sub OnDeleting()

        ' All six snapshot properties are passed even when Nothing, which is their state if the
        ' matching Zapis method never ran; Plan is deleted only when present. The base OnDeleting
        ' runs in either case.
        If AplikacnaLogikaVypnuta = False Then
            PomazInfoVeci(OsobaInfo)
            PomazInfoVeci(OtecInfo)
            PomazInfoVeci(MatkaInfo)
            PomazInfoVeci(KrstnyRodic1Info)
            PomazInfoVeci(KrstnyRodic2Info)
            PomazInfoVeci(KrstnyRodic3Info)
            If Plan IsNot Nothing Then Plan.Delete()
        End If
        MyBase.OnDeleting()
    End Sub


    ''' <summary>
    ''' The Kstenec snapshot is created once and reused afterwards, so repeated calls refresh it
    ''' rather than add duplicates. With no Osoba the snapshot still exists in OsobyInfo but stays
    ''' unfilled.
    ''' </summary>
    Public Sub ZapisOsobu()
        If OsobaInfo Is Nothing Then
            OsobaInfo = New tMelvavelInfoOsoba(CType(Session, UnitOfWorkEcoSun))
            OsobyInfo.Add(OsobaInfo)
            OsobaInfo.TypOsoby = EnumTypOsobyInfo.Kstenec

        End If
        If Osoba IsNot Nothing Then
            OsobaInfo.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoOsobe(Osoba, OsobaInfo)
        End If
    End Sub
    ''' <summary>
    ''' Needs OsobaInfo to exist whenever Osoba is set, because the second block uses it without a
    ''' check. ZapisPriNovom ensures this by calling ZapisOsobu first.
    ''' </summary>
    Public Sub ZapisAdrseuTrvaluOsoby()
        If OsobaInfo IsNot Nothing Then

            If OsobaInfo.AdrseaTrvalPobytu Is Nothing Then
                OsobaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(CType(Session, UnitOfWorkEcoSun))
                OsobaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Osoba IsNot Nothing Then
            ' The TrvaluPobyt snapshot is filled from Osoba.PostovaAdresa.
            OsobaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PostovaAdresa, OsobaInfo.AdrseaTrvalPobytu)
        End If

    End Sub
    ''' <summary>
    ''' Same pattern as the TrvaluPobyt method, but for the PrechdnyPobyt slot filled from
    ''' Osoba.PrechodnaAdresa; no other person in this record gets this second address.
    ''' </summary>
    Public Sub ZapisAdrseuPrechodOsoby()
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
    ''' The father is read from Osoba.Otec, not from the Otec property, so Osoba must be set. When
    ''' Osoba.Otec is Nothing, both the Otec property and any existing snapshot keep their earlier
    ''' values.
    ''' </summary>
    Public Sub ZapisOtca()
        If OtecInfo Is Nothing Then
            OtecInfo = New tMelvavelInfoOsoba(CType(Session, UnitOfWorkEcoSun))
            OtecInfo.TypOsoby = EnumTypOsobyInfo.Otec
            OsobyInfo.Add(OtecInfo)
        End If
        If Osoba.Otec IsNot Nothing Then
            Otec = Osoba.Otec
            OtecInfo.OidMelvavelOsoby = Osoba.Otec.Oid
            prelozUdajeoOsobe(Otec, OtecInfo)
        End If
    End Sub
    ''' <summary>
    ''' The guard tests Osoba.Otec but the body reads the Otec property, which holds the same object
    ''' only after ZapisOtca has copied it, so this must run after ZapisOtca.
    ''' </summary>
    Public Sub ZapisAdrseuOtca()
        If OtecInfo IsNot Nothing Then
            If OtecInfo.AdrseaTrvalPobytu Is Nothing Then
                OtecInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(CType(Session, UnitOfWorkEcoSun))
                OtecInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OtecInfo.AdrseyInfo.Add(OtecInfo.AdrseaTrvalPobytu)
            End If
        End If
        If Osoba.Otec IsNot Nothing Then
            OtecInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Otec.Oid
            prelozUdajeoAdrese(Otec.PostovaAdresa, OtecInfo.AdrseaTrvalPobytu)
        End If
    End Sub


    ''' <summary>
    ''' The godparent snapshots follow the ZapisOsobu pattern: each is created once with its own
    ''' TypOsoby slot, then refreshed only while the matching property is set.
    ''' </summary>
    Public Sub ZapisKrstnehoRodica1()
        If KrstnyRodic1Info Is Nothing Then
            KrstnyRodic1Info = New tMelvavelInfoOsoba(CType(Session, UnitOfWorkEcoSun))
            KrstnyRodic1Info.TypOsoby = EnumTypOsobyInfo.KrstnyRodic1
            OsobyInfo.Add(KrstnyRodic1Info)
        End If
        If KrstnyRodic1 IsNot Nothing Then
            KrstnyRodic1Info.OidMelvavelOsoby = KrstnyRodic1.Oid
            prelozUdajeoOsobe(KrstnyRodic1, KrstnyRodic1Info)
        End If
    End Sub
    ''' <summary>
    ''' Needs KrstnyRodic1Info to exist whenever KrstnyRodic1 is set, so ZapisKrstnehoRodica1 must
    ''' run first; the address comes from KrstnyRodic1.PostovaAdresa.
    ''' </summary>
    Public Sub ZapisAdrseuKrstnehoRodica1()
        If KrstnyRodic1Info IsNot Nothing Then
            If KrstnyRodic1Info.AdrseaTrvalPobytu Is Nothing Then
                KrstnyRodic1Info.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(CType(Session, UnitOfWorkEcoSun))
                KrstnyRodic1Info.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                KrstnyRodic1Info.AdrseyInfo.Add(KrstnyRodic1Info.AdrseaTrvalPobytu)
            End If
        End If
        If KrstnyRodic1 IsNot Nothing Then
            KrstnyRodic1Info.AdrseaTrvalPobytu.OidMelvavelOsoby = KrstnyRodic1.Oid
            prelozUdajeoAdrese(KrstnyRodic1.PostovaAdresa, KrstnyRodic1Info.AdrseaTrvalPobytu)
        End If
    End Sub
    ''' <summary>
    ''' Mirrors ZapisOtca: Matka is copied from Osoba.Matka, so Osoba must be set.
    ''' </summary>
    Public Sub ZapisMatku()
        If MatkaInfo Is Nothing Then
            MatkaInfo = New tMelvavelInfoOsoba(CType(Session, UnitOfWorkEcoSun))
            MatkaInfo.TypOsoby = EnumTypOsobyInfo.Matka
            OsobyInfo.Add(MatkaInfo)
        End If
        If Osoba.Matka IsNot Nothing Then
            Matka = Osoba.Matka
            MatkaInfo.OidMelvavelOsoby = Osoba.Matka.Oid
            prelozUdajeoOsobe(Matka, MatkaInfo)
        End If

    End Sub
    ''' <summary>
    ''' Like ZapisAdrseuOtca, it reads Matka after testing Osoba.Matka, so it belongs after
    ''' ZapisMatku.
    ''' </summary>
    Public Sub ZapisAdrseuMatku()
        If MatkaInfo IsNot Nothing Then
            If MatkaInfo.AdrseaTrvalPobytu Is Nothing Then
                MatkaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(CType(Session, UnitOfWorkEcoSun))
                MatkaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                MatkaInfo.AdrseyInfo.Add(MatkaInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Osoba.Matka IsNot Nothing Then
            MatkaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Matka.Oid
            prelozUdajeoAdrese(Matka.PostovaAdresa, MatkaInfo.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Same as ZapisKrstnehoRodica1, using the KrstnyRodic2 slot and property.
    ''' </summary>
    Public Sub ZapisKrstnehoRodica2()
        If KrstnyRodic2Info Is Nothing Then
            KrstnyRodic2Info = New tMelvavelInfoOsoba(CType(Session, UnitOfWorkEcoSun))
            KrstnyRodic2Info.TypOsoby = EnumTypOsobyInfo.KrstnyRodic2
            OsobyInfo.Add(KrstnyRodic2Info)
        End If
        If KrstnyRodic2 IsNot Nothing Then
            KrstnyRodic2Info.OidMelvavelOsoby = KrstnyRodic2.Oid
            prelozUdajeoOsobe(KrstnyRodic2, KrstnyRodic2Info)
        End If
    End Sub
    ''' <summary>
    ''' Needs ZapisKrstnehoRodica2 to have created KrstnyRodic2Info whenever KrstnyRodic2 is set.
    ''' </summary>
    Public Sub ZapisAdrseuKrstnehoRodica2()
        If KrstnyRodic2Info IsNot Nothing Then
            If KrstnyRodic2Info.AdrseaTrvalPobytu Is Nothing Then
                KrstnyRodic2Info.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(CType(Session, UnitOfWorkEcoSun))
                KrstnyRodic2Info.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                KrstnyRodic2Info.AdrseyInfo.Add(KrstnyRodic2Info.AdrseaTrvalPobytu)
            End If
        End If
        If KrstnyRodic2 IsNot Nothing Then
            KrstnyRodic2Info.AdrseaTrvalPobytu.OidMelvavelOsoby = KrstnyRodic2.Oid
            prelozUdajeoAdrese(KrstnyRodic2.PostovaAdresa, KrstnyRodic2Info.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Same as ZapisKrstnehoRodica1, using the KrstnyRodic3 slot and property.
    ''' </summary>
    Public Sub ZapisKrstnehoRodica3()
        If KrstnyRodic3Info Is Nothing Then
            KrstnyRodic3Info = New tMelvavelInfoOsoba(CType(Session, UnitOfWorkEcoSun))
            KrstnyRodic3Info.TypOsoby = EnumTypOsobyInfo.KrstnyRodic3
            OsobyInfo.Add(KrstnyRodic3Info)
        End If
        If KrstnyRodic3 IsNot Nothing Then
            KrstnyRodic3Info.OidMelvavelOsoby = KrstnyRodic3.Oid
            prelozUdajeoOsobe(KrstnyRodic3, KrstnyRodic3Info)
        End If
    End Sub
    ''' <summary>
    ''' Needs ZapisKrstnehoRodica3 to have created KrstnyRodic3Info whenever KrstnyRodic3 is set.
    ''' </summary>
    Public Sub ZapisAdrseuKrstnehoRodica3()
        If KrstnyRodic3Info IsNot Nothing Then
            If KrstnyRodic3Info.AdrseaTrvalPobytu Is Nothing Then
                KrstnyRodic3Info.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(CType(Session, UnitOfWorkEcoSun))
                KrstnyRodic3Info.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                KrstnyRodic3Info.AdrseyInfo.Add(KrstnyRodic3Info.AdrseaTrvalPobytu)
            End If
        End If
        If KrstnyRodic3 IsNot Nothing Then
            KrstnyRodic3Info.AdrseaTrvalPobytu.OidMelvavelOsoby = KrstnyRodic3.Oid
            prelozUdajeoAdrese(KrstnyRodic3.PostovaAdresa, KrstnyRodic3Info.AdrseaTrvalPobytu)
        End If
    End Sub


    ''' <summary>
    ''' Called for every property change raised through SetPropertyValue; only a change to the
    ''' inherited Knaz property is acted on.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)

        If AplikacnaLogikaVypnuta = False Then
            If propertyName = "Knaz" Then
                If Knaz IsNot Nothing Then
                    ' Osoba is dereferenced here, so giving Knaz a non-Nothing value requires
                    ' Osoba to be assigned.
                    Osoba.KnazKrstu = Knaz
                End If

                ' Runs on every Knaz change, including a change to Nothing.
                Me.EndEdit()
            End If

        End If
        ' The base handler is called for every change, whether or not application logic is off.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub
    ''' <summary>
    ''' Order matters here. Each address method reads the snapshot its person method creates, and
    ''' the parent address methods read Otec and Matka only after ZapisOtca and ZapisMatku have
    ''' copied them from Osoba. Osoba must be set, since the parent steps dereference it.
    ''' </summary>
    Public Sub ZapisPriNovom()
        ZapisOsobu()
        ZapisAdrseuTrvaluOsoby()
        ZapisAdrseuPrechodOsoby()
        ZapisMatku()
        ZapisAdrseuMatku()
        ZapisOtca()
        ZapisAdrseuOtca()
        ZapisKrstnehoRodica1()
        ZapisAdrseuKrstnehoRodica1()
        ZapisKrstnehoRodica2()
        ZapisAdrseuKrstnehoRodica2()
        ZapisKrstnehoRodica3()
        ZapisAdrseuKrstnehoRodica3()
    End Sub


    ''' <summary>
    ''' Returns the default Date value when DatumKrstu was never set.
    ''' </summary>
    Public Overrides Function dajdatum() As Date

        Return DatumKrstu
    End Function
    ''' <summary>
    ''' Prefixes Osoba.CeleMeno with "Krst :", so a CeleMeno of "A B" gives "Krst :A B"; Osoba must
    ''' not be Nothing.
    ''' </summary>
    Public Overrides Function dajpopis() As String
        Return "Krst :" & Osoba.CeleMeno
    End Function


    ''' <summary>
    ''' For plan, address-snapshot and person-snapshot objects, the member is cleared and
    ''' KontrolovatReferencie is set to False through a late-bound call on Object, resolved at run
    ''' time. Every object, matched or not, then goes on to the base ClearReferences.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelPlanKazualii Or TypeOf theObject Is tMelvavelInfoAdresa Or TypeOf theObject Is tMelvavelInfoOsoba Then
            ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function


End Class
