' Records three membership events for a tMelvavelOsoba (leaving with a new confession, entering,
' and deregistering), all stored in the tMelvavelKazualia parent table, each paired with a
' validator whose NovyZaznam sets TypKazualie before delegating to the base. Each record owns an
' aggregated OsobyInfo collection holding one tMelvavelInfoOsoba snapshot, which in turn holds a
' permanent and a temporary tMelvavelInfoAdresa snapshot. ZapisPriNovom builds these snapshots,
' calling ZapisOsobu first because both address methods hang their rows on the OsobaInfo it
' creates. On save, unless AplikacnaLogikaVypnuta is set, the record pushes membership state and
' entered dates onto the person, once per record for membership, guarded by a persisted flag. On
' delete, the snapshot is passed to PomazInfoVeci.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

''' <summary>
'''     Vystupeny nového vierovyznania
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.MELVAVEL), DevExpress.Xpo.MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable)> _
Public Class tMelvavelVystupeny
    Inherits tMelvavelKazualia

    ''' <summary>
    ''' Shared field, so one form type is held per class for all instances; NonPersistent keeps it
    ''' out of the stored columns.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As Type
    <NonPersistent()> _
    Public Shared GridForm As Type

    ''' <summary>
    ''' Builds a tMelvavelVystupenyValidator from the session's AplikaciaData, registers it through
    ''' ValidatorGlobal.PridajValidator and binds the returned validator to this record with
    ''' InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tMelvavelVystupenyValidator(session.AplikaciaData)))
    End Sub

    ''' <summary>
    '''     Opytarava osoba vystupeneho.
    ''' </summary>
    <AssociationAttribute("Osoba-Vystupeny"), DXDisplayName(GetType(tMelvavelVystupeny), "EcoSunDataRes", "Osoba", "Osoba")> _
    Public Property Osoba As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tMelvavelOsoba)
            ' This reference is this record's end of the Osoba-Vystupeny association, so it is
            ' what ties the record to the person's collection of such records.
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property
    Private _Osoba As tMelvavelOsoba


    ''' <summary>
    '''     Aktualat informacii o osobe v case vystupenia
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelVystupeny), "EcoSunDataRes", "OsobaInfo", "Osoba info")> _
    Public Property OsobaInfo() As tMelvavelInfoOsoba
        Get
            Return _OsobaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            ' Holds the snapshot that ZapisOsobu creates and also adds to OsobyInfo; OnDeleting
            ' passes this reference to PomazInfoVeci.
            SetPropertyValue("OsobaInfo", _OsobaInfo, value)
        End Set
    End Property
    Private _OsobaInfo As tMelvavelInfoOsoba

    ''' <summary>
    '''     Datum vystupenia
    ''' </summary>
    <ShowInGridAttribute(InGrid.Automaticky), DXDisplayName(GetType(tMelvavelVystupeny), "EcoSunDataRes", "DatumVystupenia", "Dátum vystúpenia")> _
    Public Property DatumVystupenia As Date
        Get
            Return _DatumVystupenia
        End Get
        Set(value As Date)
            ' The default Date.MinValue counts as not entered: OnSaving then leaves the person's
            ' own DatumVystupenia untouched.
            SetPropertyValue("DatumVystupenia", _DatumVystupenia, value)
        End Set
    End Property
    Private _DatumVystupenia As Date


    ''' <summary>
    '''     Nove Vierovyznanie
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "NoveVierovyznanie", "Nové vierovyznanie")> _
    Public Property NoveVierovyznanie As tVierovyznanie
        Get
            Return _NoveVierovyznanie
        End Get
        Set(value As tVierovyznanie)
            SetPropertyValue("NoveVierovyznanie", _NoveVierovyznanie, value)
        End Set
    End Property
    Private _NoveVierovyznanie As tVierovyznanie

    ''' <summary>
    ''' Persisted flag that makes the membership change act once. OnSaving clears ClenCirkvi only
    ''' while this is False and then sets it True, so a second save of the same record leaves
    ''' ClenCirkvi as it is.
    ''' </summary>
    Public Property Odhlasoval() As Boolean
        Get
            Return _odhlasoval
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Odhlasoval", _odhlasoval, value)
        End Set
    End Property
    Private _odhlasoval As Boolean

    ''' <summary>
    ''' Aggregated, so the snapshot rows belong to this record and XPO deletes them together with
    ''' it.
    ''' </summary>
    <Aggregated, Association("Vystupenie-OsobaInfo", GetType(tMelvavelInfoOsoba)), DXDisplayName(GetType(tMelvavelOdhlaseny), "EcoSunDataRes", "OsobyInfo", "Osoby Info")> _
    Public ReadOnly Property OsobyInfo() As XPCollectionSun
        Get
            Return CType(GetCollection("OsobyInfo"), XPCollectionSun)
        End Get
    End Property


    ''' <summary>
    ''' Runs while XPO saves the record. The membership block comes first, then the date is copied,
    ''' and the base OnSaving runs last, also when application logic is switched off.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Not AplikacnaLogikaVypnuta Then
            ' Example: a new record with Odhlasoval False is saved, so the person's ClenCirkvi
            ' becomes False and Odhlasoval becomes True; an edit saved later skips this block.
            If Odhlasoval = False Then
                'Odhláska podľa vystúpenia
                Osoba.ClenCirkvi = False
                Odhlasoval = True
            End If
            If Osoba IsNot Nothing Then
                ' An empty Date (MinValue) is not copied, so a record saved without a date does
                ' not overwrite a date the person already has.
                If DatumVystupenia <> Date.MinValue Then
                    Osoba.DatumVystupenia = DatumVystupenia
                End If
            End If
        End If

        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Removes the snapshot first, while OsobaInfo still refers to it, and then lets the base
    ''' delete run.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Not AplikacnaLogikaVypnuta Then
            PomazInfoVeci(OsobaInfo)
        End If
        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' Creates the snapshot only when OsobaInfo is empty; on later calls the existing row is
    ''' refreshed in place. The new row is added to OsobyInfo so this record owns it, and it is
    ''' tagged Vystupujuci.
    ''' </summary>
    Public Sub ZapisOsobu()
        If OsobaInfo Is Nothing Then
            OsobaInfo = New tMelvavelInfoOsoba(Session)
            OsobyInfo.Add(OsobaInfo)
            OsobaInfo.TypOsoby = EnumTypOsobyInfo.Vystupujuci
        End If

        ' Stores the person's Oid on the snapshot as a value, then copies the person's data into
        ' it with prelozUdajeoOsobe; with no person the snapshot is left as it is.
        If Osoba IsNot Nothing Then
            OsobaInfo.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoOsobe(Osoba, OsobaInfo)
        End If
    End Sub


    'ADRESEY
    Public Sub ZapisAdrseuTrvaluOsoby()
        ' Needs ZapisOsobu to have run, because the second block reads OsobaInfo.AdrseaTrvalPobytu
        ' whenever Osoba is set.
        If OsobaInfo IsNot Nothing Then
            ' The address row is created at most once and added to AdrseyInfo so it belongs to the
            ' person snapshot; TypAdresy tells it apart from the temporary-address row kept in the
            ' same collection.
            If OsobaInfo.AdrseaTrvalPobytu Is Nothing Then
                OsobaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Session)
                OsobaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Osoba IsNot Nothing Then
            ' Re-copied on each call, so calling again after the person's PostovaAdresa changes
            ' updates the same snapshot row.
            OsobaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PostovaAdresa, OsobaInfo.AdrseaTrvalPobytu)
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the permanent address, but the row is typed PrechdnyPobyt and filled from
    ''' the person's PrechodnaAdresa.
    ''' </summary>
    Public Sub ZapisAdrseuPrechodOsoby()
        'Prechodna adresa osoby
        If OsobaInfo IsNot Nothing Then
            If OsobaInfo.AdrseaPrechPobytu Is Nothing Then
                OsobaInfo.AdrseaPrechPobytu = New tMelvavelInfoAdresa(Session)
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
    ''' For the two snapshot types only, clears the member through ClearMemberValue and switches off
    ''' KontrolovatReferencie on that object before the base runs. The property is reached by late
    ''' binding, since theObject is typed Object.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelInfoAdresa Or TypeOf theObject Is tMelvavelInfoOsoba Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' The order is required: ZapisOsobu creates OsobaInfo, which both address methods then
    ''' dereference.
    ''' </summary>
    Public Sub ZapisPriNovom()
        ZapisOsobu()
        ZapisAdrseuTrvaluOsoby()
        ZapisAdrseuPrechodOsoby()
    End Sub

End Class

''' <summary>
''' Validator for the leaving record; Init adds a ValidaciaEvidencneCislo rule after the base rules,
''' passing itself as the rule's owner.
''' </summary>
Public Class tMelvavelVystupenyValidator
    Inherits tMelvavelKazualiaValidator

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaEvidencneCislo, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        ' The implicit cast throws InvalidCastException if the object is not a tMelvavelVystupeny.
        Dim VystupenyObj As tMelvavelVystupeny = BussinessObjekt
        ' Set before the base NovyZaznam runs, so the base already sees the record typed Výstup.
        VystupenyObj.TypKazualie = EnumTypKazualie.Výstup
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

End Class


''' <summary>
'''     Vstupeny do cirkvi
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.MELVAVEL), DevExpress.Xpo.MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable)> _
Public Class tMelvavelVstupeny
    Inherits tMelvavelKazualia

    <NonPersistent()> _
    Public Shared EditForm As Type
    <NonPersistent()> _
    Public Shared GridForm As Type

    ''' <summary>
    ''' Same registration as the leaving record, but with tMelvavelVstupenyValidator, which sets the
    ''' Vstup type.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tMelvavelVstupenyValidator(session.AplikaciaData)))
    End Sub

    ''' <summary>
    '''     Opytarava osoba vstupeneho.
    ''' </summary>
    <AssociationAttribute("Osoba-Vstupeny"), DXDisplayName(GetType(tMelvavelVstupeny), "EcoSunDataRes", "Osoba", "Osoba")> _
    Public Property Osoba As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tMelvavelOsoba)
            ' This record's end of the Osoba-Vstupeny association.
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property
    Private _Osoba As tMelvavelOsoba


    ''' <summary>
    '''     Aktualny stav informacii o osobe v cas vstupu
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelVstupeny), "EcoSunDataRes", "OsobaInfo", "Osoba info")> _
    Public Property OsobaInfo() As tMelvavelInfoOsoba
        Get
            Return _OsobaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue("OsobaInfo", _OsobaInfo, value)
        End Set
    End Property
    Private _OsobaInfo As tMelvavelInfoOsoba

    ''' <summary>
    '''     Datum vstupenia
    ''' </summary>
    <ShowInGridAttribute(InGrid.Automaticky), DXDisplayName(GetType(tMelvavelVstupeny), "EcoSunDataRes", "DatumVstupenia", "Dátum vstúpenia")> _
    Public Property DatumVstupenia As Date
        Get
            Return _DatumVstupenia
        End Get
        Set(value As Date)
            ' MinValue means not entered; OnSaving copies only a set date to the person.
            SetPropertyValue("DatumVstupenia", _DatumVstupenia, value)
        End Set
    End Property
    Private _DatumVstupenia As Date


    ''' <summary>
    '''     Povodne vierovyznanie osoby
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "VierovyznaniePovod", "Pôvodné vierovyznanie")> _
    Public Property VierovyznaniePovod As tVierovyznanie
        Get
            Return _VierovyznaniePovod
        End Get
        Set(value As tVierovyznanie)
            ' Copied to the person's VierovyznaniePovod on save only when not Nothing.
            SetPropertyValue("VierovyznaniePovod", _VierovyznaniePovod, value)
        End Set
    End Property
    Private _VierovyznaniePovod As tVierovyznanie


    ''' <summary>
    ''' Aktualny stav osoby
    ''' </summary>
    <ShowInGridAttribute(InGrid.Automaticky), DXDisplayName(GetType(tMelvavelVstupeny), "EcoSunDataRes", "StavOsoby", "Stav osoby")> _
    Public Property StavOsoby As EnumStavOsoby
        Get
            Return _StavOsoby
        End Get
        Set(value As EnumStavOsoby)
            ' Stored on the record only; OnSaving does not copy it to the person.
            SetPropertyValue("StavOsoby", _StavOsoby, value)
        End Set
    End Property
    Private _StavOsoby As EnumStavOsoby

    ''' <summary>
    '''     Datum krstu
    ''' </summary>
    <ShowInGridAttribute(InGrid.Automaticky), DXDisplayName(GetType(tMelvavelVstupeny), "EcoSunDataRes", "DatumKrstu", "Dátum krstu")> _
    Public Property DatumKrstu As Date
        Get
            Return _datumKrstu
        End Get
        Set(value As Date)
            ' Filled from the person by ZapisPriNovom and written back by OnSaving when it is not
            ' MinValue.
            SetPropertyValue("DatumKrstu", _datumKrstu, value)
        End Set
    End Property
    Private _datumKrstu As Date

    ''' <summary>
    '''     Mesto krstu
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelVstupeny), "EcoSunDataRes", "MiestoKrstu", "Mesto krstu")> _
    Public Property MiestoKrstu As tObce
        Get
            Return _MiestoKrstu
        End Get
        Set(value As tObce)
            SetPropertyValue("MiestoKrstu", _MiestoKrstu, value)
        End Set
    End Property
    Private _MiestoKrstu As tObce

    ''' <summary>
    ''' Once-only flag like Odhlasoval on the leaving record, but here the first save sets
    ''' ClenCirkvi to True.
    ''' </summary>
    Public Property prihlasoval() As Boolean
        Get
            Return _prihlasoval
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("prihlasoval", _prihlasoval, value)
        End Set
    End Property
    Private _prihlasoval As Boolean

    ''' <summary>
    ''' Aggregated, so the entering record owns its snapshot rows and they are deleted with it.
    ''' </summary>
    <Aggregated, Association("Vstupenie-OsobaInfo", GetType(tMelvavelInfoOsoba)), DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "OsobyInfo", "Osoby Info")> _
    Public ReadOnly Property OsobyInfo() As XPCollectionSun
        Get
            Return CType(GetCollection("OsobyInfo"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Same handling as in the leaving record: snapshot members are cleared directly and their
    ''' reference checking is switched off.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelInfoAdresa Or TypeOf theObject Is tMelvavelInfoOsoba Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' Unlike the other two records, this first copies the baptism date and place from the person
    ''' into the record, so Osoba must be set before the call. The snapshots are then built in the
    ''' required order.
    ''' </summary>
    Public Sub ZapisPriNovom()
        DatumKrstu = Osoba.DatumKrstu
        MiestoKrstu = Osoba.MiestoKrstu
        ZapisOsobu()
        ZapisAdrseuTrvaluOsoby()
        ZapisAdrseuPrechodOsoby()
    End Sub

    ''' <summary>
    ''' Beyond the membership flag, copies four values back to the person, each only when entered:
    ''' the entry date and baptism date when not MinValue, and the original confession and baptism
    ''' place when not Nothing. Baptism values loaded by ZapisPriNovom and left unchanged are
    ''' written back with the same value.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Not AplikacnaLogikaVypnuta Then
            If prihlasoval = False Then
                Osoba.ClenCirkvi = True
                prihlasoval = True
            End If
            If Osoba IsNot Nothing Then
                If DatumVstupenia <> Date.MinValue Then
                    Osoba.DatumVstupenia = DatumVstupenia
                End If
                If VierovyznaniePovod IsNot Nothing Then
                    Osoba.VierovyznaniePovod = VierovyznaniePovod
                End If
                If DatumKrstu <> Date.MinValue Then
                    Osoba.DatumKrstu = DatumKrstu
                End If
                If MiestoKrstu IsNot Nothing Then
                    Osoba.MiestoKrstu = MiestoKrstu
                End If
            End If
        End If

        MyBase.OnSaving()
    End Sub


    ''' <summary>
    ''' Deletes the snapshot before the base delete, unless application logic is switched off.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Not AplikacnaLogikaVypnuta Then
            PomazInfoVeci(OsobaInfo)
        End If
        MyBase.OnDeleting()
    End Sub


    ''' <summary>
    ''' Same as the leaving record, but a new snapshot is tagged Vstupujuci.
    ''' </summary>
    Public Sub ZapisOsobu()
        If OsobaInfo Is Nothing Then
            OsobaInfo = New tMelvavelInfoOsoba(Session)
            OsobyInfo.Add(OsobaInfo)
            OsobaInfo.TypOsoby = EnumTypOsobyInfo.Vstupujuci
        End If

        If Osoba IsNot Nothing Then
            OsobaInfo.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoOsobe(Osoba, OsobaInfo)
        End If
    End Sub


    'ADRESEY
    Public Sub ZapisAdrseuTrvaluOsoby()
        ' Needs ZapisOsobu to have run first, for the same reason as in the leaving record.
        If OsobaInfo IsNot Nothing Then
            If OsobaInfo.AdrseaTrvalPobytu Is Nothing Then
                OsobaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Session)
                OsobaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Osoba IsNot Nothing Then
            OsobaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PostovaAdresa, OsobaInfo.AdrseaTrvalPobytu)
        End If

    End Sub

    ''' <summary>
    ''' Temporary-address snapshot, filled from PrechodnaAdresa; it relies on OsobaInfo as well.
    ''' </summary>
    Public Sub ZapisAdrseuPrechodOsoby()
        'Prechodna adresa osoby
        If OsobaInfo IsNot Nothing Then
            If OsobaInfo.AdrseaPrechPobytu Is Nothing Then
                OsobaInfo.AdrseaPrechPobytu = New tMelvavelInfoAdresa(Session)
                OsobaInfo.AdrseaPrechPobytu.TypAdresy = EnumTypAdresyInfo.PrechdnyPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaPrechPobytu)
            End If
        End If
        If Osoba IsNot Nothing Then
            OsobaInfo.AdrseaPrechPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PrechodnaAdresa, OsobaInfo.AdrseaPrechPobytu)
        End If
    End Sub

End Class

''' <summary>
''' Validator for the entering record; it adds the same ValidaciaEvidencneCislo rule as the other
''' validators.
''' </summary>
Public Class tMelvavelVstupenyValidator
    Inherits tMelvavelKazualiaValidator

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaEvidencneCislo, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim VstupenyObj As tMelvavelVstupeny = BussinessObjekt
        ' Set before the base runs. The cast above throws if the object is not a tMelvavelVstupeny.
        VstupenyObj.TypKazualie = EnumTypKazualie.Vstup
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

End Class


''' <summary>
''' Validator for the deregistration record, registered by its constructor below.
''' </summary>
Public Class tMelvavelOdhlasenyValidator
    Inherits tMelvavelKazualiaValidator

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaEvidencneCislo, Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim OdhlasenyObj As tMelvavelOdhlaseny = BussinessObjekt
        ' Set before the base runs. The cast above throws if the object is not a
        ' tMelvavelOdhlaseny.
        OdhlasenyObj.TypKazualie = EnumTypKazualie.Odhlásenie
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

End Class

''' <summary>
'''     Odhlaseny z Cirkvi
''' </summary>
<AplikaciaAttribute(eAplikaciaTyp.MELVAVEL), DevExpress.Xpo.MapInheritance(DevExpress.Xpo.MapInheritanceType.ParentTable)> _
Public Class tMelvavelOdhlaseny
    Inherits tMelvavelKazualia

    ''' <summary>
    ''' Per-class form types, shared and not stored.
    ''' </summary>
    <NonPersistent()> _
    Public Shared EditForm As Type
    <NonPersistent()> _
    Public Shared GridForm As Type

    ''' <summary>
    ''' Registers a tMelvavelOdhlasenyValidator, which sets the Odhlásenie type on new records.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tMelvavelOdhlasenyValidator(session.AplikaciaData)))
    End Sub

    ''' <summary>
    '''     Opytarava osoba odhlaseneho.
    ''' </summary>
    <AssociationAttribute("Osoba-Odhlaseny"), DXDisplayName(GetType(tMelvavelOdhlaseny), "EcoSunDataRes", "Osoba", "Osoba")> _
    Public Property Osoba As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tMelvavelOsoba)
            ' This record's end of the Osoba-Odhlaseny association.
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property
    Private _Osoba As tMelvavelOsoba

    ''' <summary>
    '''     Novy Cirkevn Zbor
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "CirkZborNova", "Nový cirk. zbor")> _
    Public Property CirkZborNova As tCirkevnyZbor
        Get
            Return _CirkZborNova
        End Get
        Set(value As tCirkevnyZbor)
            ' Stored on the record only; nothing in this class copies it to the person.
            SetPropertyValue("CirkZborNova", _CirkZborNova, value)
        End Set
    End Property
    Private _CirkZborNova As tCirkevnyZbor

    ''' <summary>
    '''     Aktualny stav informacii o osobe v cas odhlasenia
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelOdhlaseny), "EcoSunDataRes", "OsobaInfo", "Osoba info")> _
    Public Property OsobaInfo() As tMelvavelInfoOsoba
        Get
            Return _OsobaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue("OsobaInfo", _OsobaInfo, value)
        End Set
    End Property
    Private _OsobaInfo As tMelvavelInfoOsoba

    ''' <summary>
    '''     Datum odhlasenia
    ''' </summary>
    <ShowInGridAttribute(InGrid.Automaticky), DXDisplayName(GetType(tMelvavelOdhlaseny), "EcoSunDataRes", "DatumOdhlasenia", "Dátum odhlásenia")> _
    Public Property DatumOdhlasenia As Date
        Get
            Return _DatumOdhlasenia
        End Get
        Set(value As Date)
            ' MinValue means not entered; only a set date is copied to the person on save.
            SetPropertyValue("DatumOdhlasenia", _DatumOdhlasenia, value)
        End Set
    End Property
    Private _DatumOdhlasenia As Date


    ''' <summary>
    ''' Once-only flag guarding the membership change in OnSaving.
    ''' </summary>
    Public Property Odhlasoval() As Boolean
        Get
            Return _odhlasoval
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Odhlasoval", _odhlasoval, value)
        End Set
    End Property
    Private _odhlasoval As Boolean

    ''' <summary>
    ''' Aggregated snapshot collection, on the Odlasenie-OsobaInfo association.
    ''' </summary>
    <Aggregated, Association("Odlasenie-OsobaInfo", GetType(tMelvavelInfoOsoba)), DXDisplayName(GetType(tMelvavelOdhlaseny), "EcoSunDataRes", "OsobyInfo", "Osoby Info")> _
    Public ReadOnly Property OsobyInfo() As XPCollectionSun
        Get
            Return CType(GetCollection("OsobyInfo"), XPCollectionSun)
        End Get
    End Property


    Protected Overrides Sub OnDeleting()
        If Not AplikacnaLogikaVypnuta Then
            PomazInfoVeci(OsobaInfo)
        End If
        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' Besides clearing ClenCirkvi, the first save also resets the person's DatumPrihlasenia to
    ''' Date.MinValue, the value this code treats as an empty date.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If Not AplikacnaLogikaVypnuta Then
            If Odhlasoval = False Then
                'Odhláska podľa odhlasenia
                Osoba.ClenCirkvi = False
                Osoba.DatumPrihlasenia = Date.MinValue
                Odhlasoval = True
            End If
            If Osoba IsNot Nothing Then
                ' Copies the deregistration date only when one was entered.
                If DatumOdhlasenia <> Date.MinValue Then
                    Osoba.DatumOdhlasenia = DatumOdhlasenia
                End If
            End If
        End If

        MyBase.OnSaving()
    End Sub


    ''' <summary>
    ''' Same as in the other records, but a new snapshot is tagged Odhlasený.
    ''' </summary>
    Public Sub ZapisOsobu()
        If OsobaInfo Is Nothing Then
            OsobaInfo = New tMelvavelInfoOsoba(Session)
            OsobyInfo.Add(OsobaInfo)
            OsobaInfo.TypOsoby = EnumTypOsobyInfo.Odhlasený
        End If

        If Osoba IsNot Nothing Then
            OsobaInfo.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoOsobe(Osoba, OsobaInfo)
        End If
    End Sub


    'ADRESEY
    Public Sub ZapisAdrseuTrvaluOsoby()
        ' Permanent-address snapshot from PostovaAdresa; call ZapisOsobu first.
        If OsobaInfo IsNot Nothing Then
            If OsobaInfo.AdrseaTrvalPobytu Is Nothing Then
                OsobaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Session)
                OsobaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaTrvalPobytu)
            End If
        End If

        If Osoba IsNot Nothing Then
            OsobaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PostovaAdresa, OsobaInfo.AdrseaTrvalPobytu)
        End If

    End Sub

    ''' <summary>
    ''' Temporary-address snapshot from PrechodnaAdresa; call ZapisOsobu first.
    ''' </summary>
    Public Sub ZapisAdrseuPrechodOsoby()
        'Prechodna adresa osoby
        If OsobaInfo IsNot Nothing Then
            If OsobaInfo.AdrseaPrechPobytu Is Nothing Then
                OsobaInfo.AdrseaPrechPobytu = New tMelvavelInfoAdresa(Session)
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
    ''' Builds the person snapshot and then both address snapshots, in the order the address methods
    ''' require.
    ''' </summary>
    Public Sub ZapisPriNovom()
        ZapisOsobu()
        ZapisAdrseuTrvaluOsoby()
        ZapisAdrseuPrechodOsoby()
    End Sub

    ''' <summary>
    ''' Clears snapshot members directly and switches off their reference checking before the base
    ''' runs.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelInfoAdresa Or TypeOf theObject Is tMelvavelInfoOsoba Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

End Class
