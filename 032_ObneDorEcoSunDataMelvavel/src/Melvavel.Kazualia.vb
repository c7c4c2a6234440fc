' Maps tMelvavelKonfirmacia, a tMelvavelKazualia subclass, through XPO and keeps its linked
' tMelvavelOsoba in step with it. It also supplies the validator that fills in and checks kazualia
' records. ZapisPriNovom copies the Osoba, its Otec and Matka, and their addresses into
' tMelvavelInfoOsoba and tMelvavelInfoAdresa objects held in the aggregated OsobyInfo collection.
' OnSaving pushes dates and places back to Osoba, OnChanged pushes Knaz, and OnDeleting passes the
' info objects to PomazInfoVeci and deletes Plan. All three skip that work while
' AplikacnaLogikaVypnuta is set. When a record is created, tMelvavelKazualiaValidator sets Rok,
' DatumZapisu, Zapisal and both record numbers.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports System
Imports System.ComponentModel
Imports ObneDor.Fw.Data


''' <summary>
''' Stored in the table of the parent class tMelvavelKazualia.
''' </summary>
<MapInheritance(MapInheritanceType.ParentTable)> _
<AplikaciaAttribute(eAplikaciaTyp.melvavel)> _
Public Class tMelvavelKonfirmacia
    Inherits tMelvavelKazualia

    ''' <summary>
    ''' Shared Type slots, one value for the whole class rather than per record, kept out of the XPO
    ''' mapping.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Passes the session to the base first, then registers a tMelvavelKonfirmaciaValidator built
    ''' from the session's AplikaciaData. The object PridajValidator returns is handed to
    ''' InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim oValidator = ObneDor.Fw.Data.ValidatorGlobal.PridajValidator(New tMelvavelKonfirmaciaValidator(session.AplikaciaData))
        MyBase.InitValidator(oValidator)
    End Sub




    Private _Osoba As tMelvavelOsoba
    Private _OsobaInfo As tMelvavelInfoOsoba
    Private _datumKrstu As DateTime
    Private _MiestoKrstu As tObce
    Private _Otec As tMelvavelOsoba
    Private _OtecInfo As tMelvavelInfoOsoba
    Private _Matka As tMelvavelOsoba
    Private _MatkaInfo As tMelvavelInfoOsoba
    Private _datumKonfirmacie As DateTime
    Private _MiestoKonfirmacie As tObce
    Private _DomKonfirmacie As EnumDomKrstu
    Private _KonfirmVers As String

    ''' <summary>
    ''' The association name pairs this reference with the collection on tMelvavelOsoba that lists
    ''' its records.
    ''' </summary>
    <Association("Osoba-Konfirmacia")>
    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "Osoba", "Osoba")>
    Public Property Osoba As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)(NameOf(Osoba), _Osoba, value)
        End Set
    End Property

    ''' <summary>
    ''' Holds the snapshot of Osoba that ZapisOsobu creates. It is a plain reference; ownership
    ''' comes from the OsobyInfo collection.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "OsobaInfo", "Osoba info")>
    Public Property OsobaInfo As tMelvavelInfoOsoba
        Get
            Return _OsobaInfo
        End Get
        Set(value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)(NameOf(OsobaInfo), _OsobaInfo, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Only)>
    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "DatumKrstu", "Dátum krstu")>
    Public Property DatumKrstu As DateTime
        Get
            Return _datumKrstu
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)(NameOf(DatumKrstu), _datumKrstu, value)
        End Set
    End Property


    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "MiestoKrstu", "Miesto krstu")>
    Public Property MiestoKrstu As tObce
        Get
            Return _MiestoKrstu
        End Get
        Set(value As tObce)
            SetPropertyValue(Of tObce)(NameOf(MiestoKrstu), _MiestoKrstu, value)
        End Set
    End Property


    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "Otec", "Otec")>
    Public Property Otec As tMelvavelOsoba
        Get
            Return _Otec
        End Get
        Set(value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)(NameOf(Otec), _Otec, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "OtecInfo", "Otec info")>
    Public Property OtecInfo As tMelvavelInfoOsoba
        Get
            Return _OtecInfo
        End Get
        Set(value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)(NameOf(OtecInfo), _OtecInfo, value)
        End Set
    End Property


    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "Matka", "Matka")>
    Public Property Matka As tMelvavelOsoba
        Get
            Return _Matka
        End Get
        Set(value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)(NameOf(Matka), _Matka, value)
        End Set
    End Property


    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "MatkaInfo", "Matka info")>
    Public Property MatkaInfo As tMelvavelInfoOsoba
        Get
            Return _MatkaInfo
        End Get
        Set(value As tMelvavelInfoOsoba)
            SetPropertyValue(Of tMelvavelInfoOsoba)(NameOf(MatkaInfo), _MatkaInfo, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Only)>
    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "DatumKonfirmacie", "Dátum konfirmácie")>
    Public Property DatumKonfirmacie As DateTime
        Get
            Return _datumKonfirmacie
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)(NameOf(DatumKonfirmacie), _datumKonfirmacie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "MiestoKonfirmacie", "Mesto konfirmácie")>
    Public Property MiestoKonfirmacie As tObce
        Get
            Return _MiestoKonfirmacie
        End Get
        Set(value As tObce)
            SetPropertyValue(Of tObce)(NameOf(MiestoKonfirmacie), _MiestoKonfirmacie, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Only)>
    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "DomKonfirmacie", "Miesto konfirmovácie")>
    Public Property DomKonfirmacie As EnumDomKrstu
        Get
            Return _DomKonfirmacie
        End Get
        Set(value As EnumDomKrstu)
            SetPropertyValue(Of EnumDomKrstu)(NameOf(DomKonfirmacie), _DomKonfirmacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(-1) makes XPO map the column with unlimited length instead of the default string size.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "KonfirmVers", "Konfirmačný verš")>
    Public Property KonfirmVers As String
        Get
            Return _KonfirmVers
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(KonfirmVers), _KonfirmVers, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated makes XPO treat the tMelvavelInfoOsoba items as owned by this record, so they are
    ''' saved and deleted with it.
    ''' </summary>
    <Aggregated()>
    <Association("Konfirmacia-OsobaInfo", GetType(tMelvavelInfoOsoba))>
    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "OsobyInfo", "Osoby Info")>
    Public ReadOnly Property OsobyInfo As XPCollectionSun
        Get
            Return CType(GetCollection("OsobyInfo"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Supplies the record's own date to the base class; the krst date is not used here.
    ''' </summary>
    Public Overrides Function dajdatum() As Date
        Return DatumKonfirmacie
    End Function

    ''' <summary>
    ''' With application logic off, only the base save runs, so nothing is copied into Osoba.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        If Not (AplikacnaLogikaVypnuta) Then

            ' New DateTime (DateTime.MinValue) and Nothing count as unset. Only set values
            ' overwrite Osoba's fields; for example, an empty DatumKonfirmacie leaves
            ' Osoba.DatumKonfirmacie as it was.
            If Me.Osoba IsNot Nothing Then
                If Not (Me.DatumKonfirmacie = New DateTime) Then
                    Me.Osoba.DatumKonfirmacie = Me.DatumKonfirmacie
                End If
                If Not (Me.MiestoKonfirmacie Is Nothing) Then
                    Me.Osoba.MiestoKonfirmacie = Me.MiestoKonfirmacie
                End If


                If Not (Me.DatumKrstu = New DateTime) Then
                    Me.Osoba.DatumKrstu = Me.DatumKrstu
                End If
                If Not (Me.MiestoKrstu Is Nothing) Then
                    Me.Osoba.MiestoKrstu = Me.MiestoKrstu
                End If

            End If


        End If
        MyBase.OnSaving()
    End Sub


    ''' <summary>
    ''' With application logic on, the three info objects go to PomazInfoVeci and the linked Plan is
    ''' deleted before the base deletion runs.
    ''' </summary>
    Protected Overrides Sub OnDeleting()

        If Not (AplikacnaLogikaVypnuta) Then
            PomazInfoVeci(Me.OsobaInfo)
            PomazInfoVeci(Me.OtecInfo)
            PomazInfoVeci(Me.MatkaInfo)
            If Me.Plan IsNot Nothing Then
                Me.Plan.Delete()
            End If
        End If
        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' For a referencing tMelvavelPlanKazualii, tMelvavelInfoAdresa or tMelvavelInfoOsoba, the
    ''' member is cleared directly and KontrolovatReferencie is set False on that object.
    ''' KontrolovatReferencie is reached through late binding because theObject is typed Object.
    ''' Every object then goes on to the base implementation.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        If TypeOf theObject Is tMelvavelPlanKazualii _
            Or TypeOf theObject Is tMelvavelInfoAdresa Or TypeOf theObject Is tMelvavelInfoOsoba Then

            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False

        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function


    ''' <summary>
    ''' Creates the Osoba snapshot only once and adds it to OsobyInfo as Konfirmovanec. Each call
    ''' then refreshes its Oid and details from the current Osoba, so repeated calls update it
    ''' instead of duplicating it.
    ''' </summary>
    Public Sub ZapisOsobu()
        If Me.OsobaInfo Is Nothing Then
            Me.OsobaInfo = New tMelvavelInfoOsoba(DirectCast(Session, UnitOfWorkEcoSun))
            Me.OsobyInfo.Add(Me.OsobaInfo)
            Me.OsobaInfo.TypOsoby = EnumTypOsobyInfo.Konfirmovanec
        End If
        If Me.Osoba IsNot Nothing Then
            Me.OsobaInfo.OidMelvavelOsoby = Me.Osoba.Oid
            prelozUdajeoOsobe(Me.Osoba, Me.OsobaInfo)
        End If
    End Sub

    ''' <summary>
    ''' Reuses or creates the TrvaluPobyt address under OsobaInfo, then fills it from
    ''' Osoba.PostovaAdresa. The fill step reads OsobaInfo, so ZapisOsobu must run first.
    ''' </summary>
    Public Sub ZapisAdrseuTrvaluOsoby()
        If OsobaInfo IsNot Nothing Then
            If OsobaInfo.AdrseaTrvalPobytu Is Nothing Then
                OsobaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(DirectCast(Session, UnitOfWorkEcoSun))
                OsobaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaTrvalPobytu)
            End If
        End If
        If Me.Osoba IsNot Nothing Then
            Me.OsobaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.Osoba.Oid
            prelozUdajeoAdrese(Me.Osoba.PostovaAdresa, Me.OsobaInfo.AdrseaTrvalPobytu)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the permanent address, but for the PrechdnyPobyt address, filled from
    ''' Osoba.PrechodnaAdresa.
    ''' </summary>
    Public Sub ZapisAdrseuPrechodOsoby()
        If OsobaInfo IsNot Nothing Then
            If OsobaInfo.AdrseaPrechPobytu Is Nothing Then
                OsobaInfo.AdrseaPrechPobytu = New tMelvavelInfoAdresa(DirectCast(Session, UnitOfWorkEcoSun))
                OsobaInfo.AdrseaPrechPobytu.TypAdresy = EnumTypAdresyInfo.PrechdnyPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaPrechPobytu)
            End If
        End If
        If Me.Osoba IsNot Nothing Then
            Me.OsobaInfo.AdrseaPrechPobytu.OidMelvavelOsoby = Me.Osoba.Oid
            prelozUdajeoAdrese(Me.Osoba.PrechodnaAdresa, Me.OsobaInfo.AdrseaPrechPobytu)
        End If
    End Sub


    ''' <summary>
    ''' Expects Osoba to be set, because it reads Osoba.Otec. It also assigns Me.Otec from
    ''' Osoba.Otec, so the record follows whatever Otec the Osoba currently has.
    ''' </summary>
    Public Sub ZapisOtca()
        If Me.OtecInfo Is Nothing Then
            Me.OtecInfo = New tMelvavelInfoOsoba(DirectCast(Session, UnitOfWorkEcoSun))
            Me.OtecInfo.TypOsoby = EnumTypOsobyInfo.Otec
            Me.OsobyInfo.Add(Me.OtecInfo)
        End If

        If Me.Osoba.Otec IsNot Nothing Then
            Me.Otec = Me.Osoba.Otec
            Me.OtecInfo.OidMelvavelOsoby = Me.Osoba.Otec.Oid
            prelozUdajeoOsobe(Me.Otec, Me.OtecInfo)
        End If
    End Sub

    ''' <summary>
    ''' Reads Me.Otec, which ZapisOtca assigns, so ZapisOtca must run before this method.
    ''' </summary>
    Public Sub ZapisAdrseuOtca()
        If OtecInfo IsNot Nothing Then
            If OtecInfo.AdrseaTrvalPobytu Is Nothing Then
                OtecInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(DirectCast(Session, UnitOfWorkEcoSun))
                OtecInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OtecInfo.AdrseyInfo.Add(OtecInfo.AdrseaTrvalPobytu)
            End If
        End If
        If Me.Osoba.Otec IsNot Nothing Then
            Me.OtecInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.Otec.Oid
            prelozUdajeoAdrese(Me.Otec.PostovaAdresa, Me.OtecInfo.AdrseaTrvalPobytu)
        End If
    End Sub


    ''' <summary>
    ''' Mirrors ZapisOtca for Matka: it creates MatkaInfo once, copies Osoba.Matka into Me.Matka and
    ''' snapshots it.
    ''' </summary>
    Public Sub ZapisMatku()
        If Me.MatkaInfo Is Nothing Then
            Me.MatkaInfo = New tMelvavelInfoOsoba(DirectCast(Session, UnitOfWorkEcoSun))
            Me.MatkaInfo.TypOsoby = EnumTypOsobyInfo.Matka
            Me.OsobyInfo.Add(Me.MatkaInfo)
        End If

        If Me.Osoba.Matka IsNot Nothing Then
            Me.Matka = Me.Osoba.Matka
            Me.MatkaInfo.OidMelvavelOsoby = Me.Osoba.Matka.Oid
            prelozUdajeoOsobe(Me.Matka, Me.MatkaInfo)
        End If
    End Sub

    ''' <summary>
    ''' Reads Me.Matka and MatkaInfo, which ZapisMatku sets, so it must follow ZapisMatku.
    ''' </summary>
    Public Sub ZapisAdrseuMatku()
        If MatkaInfo IsNot Nothing Then
            If MatkaInfo.AdrseaTrvalPobytu Is Nothing Then
                MatkaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(DirectCast(Session, UnitOfWorkEcoSun))
                MatkaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                MatkaInfo.AdrseyInfo.Add(MatkaInfo.AdrseaTrvalPobytu)
            End If
        End If
        If Me.Osoba.Matka IsNot Nothing Then
            Me.MatkaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Me.Matka.Oid
            prelozUdajeoAdrese(Me.Matka.PostovaAdresa, Me.MatkaInfo.AdrseaTrvalPobytu)
        End If
    End Sub


    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        If Not AplikacnaLogikaVypnuta Then

            ' A change to Knaz on this record is copied to Osoba.KnazKonfirmacie, and EndEdit is
            ' then called on this record.
            If propertyName = "Knaz" Then
                Osoba.KnazKonfirmacie = Knaz

                EndEdit()
            End If
        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Copies Osoba's krst date and place onto this record, then builds the snapshots. The order
    ''' keeps each person step before its address step, because each address step reads objects its
    ''' person step creates. Osoba must be set before the call.
    ''' </summary>
    Public Sub ZapisPriNovom()
        DatumKrstu = Me.Osoba.DatumKrstu
        MiestoKrstu = Me.Osoba.MiestoKrstu
        ZapisOsobu()
        ZapisAdrseuTrvaluOsoby()
        ZapisAdrseuPrechodOsoby()
        ZapisMatku()
        ZapisAdrseuMatku()
        ZapisOtca()
        ZapisAdrseuOtca()


    End Sub

    ''' <summary>
    ''' Builds the description text from a fixed label plus Osoba.CeleMeno, so Osoba must be set.
    ''' </summary>
    Public Overrides Function dajpopis() As String
        Return "Konfirmacia :" & Me.Osoba.CeleMeno
    End Function


End Class



''' <summary>
''' Fills in new kazualia records and registers their rules. Init adds only ValidaciaCirkevnyZbor.
''' </summary>
Public Class tMelvavelKazualiaValidator
    Inherits ObneDor.Fw.Data.ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New ValidaciaCirkevnyZbor, Me)
    End Sub

    ''' <summary>
    ''' The assignment to lKaz is an implicit narrowing cast, so a non-kazualia object throws
    ''' InvalidCastException. EvidencneCislo is taken from DajMaxEvidencneCislo, scoped by
    ''' DajPodmienkuRoku, before EVidCislo is generated from the record's TypKazualie. The base
    ''' NovyZaznam gives the final result.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim lKaz As tMelvavelKazualia = BussinessObjekt
        lKaz.Rok = oAplikaciaData.ROT.AppRok.Rok
        lKaz.DatumZapisu = Now
        lKaz.Zapisal = AplikaciaDataEcosun.AktualnaOsobaFromUnit(CType(lKaz.Session, UnitOfWorkEcoSun).AplikaciaData.AktualnyUzivatel, Nothing, CType(lKaz.Session, UnitOfWorkEcoSun).AplikaciaData)
        lKaz.EvidencneCislo = SpolfunMelvavel.DajMaxEvidencneCislo(lKaz, GetType(tMelvavelKazualia), DajPodmienkuRoku(lKaz), "EvidencneCislo")

        lKaz.EVidCislo = GetEVidCislo(oAplikaciaData, lKaz.TypKazualie)

        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Builds the prefix PrefixEvidCisla, "_", the type's enum value padded to two digits, "_", the
    ''' current year, the month padded to two digits, and "-". For example, with prefix X, type
    ''' value 3 and month 7, the prefix is X_03_ followed by the four-digit year, 07 and a hyphen.
    ''' GetMaxFieldValueByPrefix then works on the EVidCislo values starting with that prefix.
    ''' </summary>
    Public Shared Function GetEVidCislo(ByVal oAplikaciaData As AplikaciaData, ByVal lTypKazualie As EnumTypKazualie) As String
        Return DataSpolFun.GetMaxFieldValueByPrefix(GetType(tMelvavelKazualia), "EVidCislo", CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalMelvavel.PrefixEvidCisla & "_" & CInt(lTypKazualie).ToString.PadLeft(2, "0"c) & "_" & Now.Year.ToString & Now.Month.ToString.PadLeft(2, "0"c) & "-", oAplikaciaData, 4, 0)
    End Function


    Public Sub New(lAplikaciaData As AplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub


    ''' <summary>
    ''' Restricts numbering to records with the same TypKazualie and Rok equal to the current
    ''' calendar year; Parse fills the two ? placeholders in order. Derived validators can override
    ''' it.
    ''' </summary>
    Public Overridable Function DajPodmienkuRoku(BussinessObjekt As tMelvavelKazualia) As DevExpress.Data.Filtering.CriteriaOperator
        Return DevExpress.Data.Filtering.CriteriaOperator.Parse("Rok= ? and TypKazualie = ?", Now.Year, BussinessObjekt.TypKazualie)
    End Function


    Public Class ValidaciaEvidencneCislo
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "EvidencneCislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Evidenčné_čislo nesmie byť prázdne"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Outside EditMod it always passes. In EditMod it fails only when EvidencneCislo is 0, and
        ''' reports the message as a Critical error.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lKaz As tMelvavelKazualia = CType(BussinessObjekt, tMelvavelKazualia)

            If BussinessObjekt.EditMod Then
                If lKaz.EvidencneCislo = 0 Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        End Function

        ''' <summary>
        ''' Fills only a zero EvidencneCislo. The cast to tMelvavelKazualiaValidator lets an
        ''' overridden DajPodmienkuRoku scope the lookup.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim lKaz As tMelvavelKazualia = CType(BussinessObjekt, tMelvavelKazualia)
            If lKaz.EvidencneCislo = 0 Then
                lKaz.EvidencneCislo = SpolfunMelvavel.DajMaxEvidencneCislo(lKaz, GetType(tMelvavelKazualia), CType(Validator, tMelvavelKazualiaValidator).DajPodmienkuRoku(lKaz), "EvidencneCislo")

            End If
        End Sub

    End Class

    Public Class ValidaciaCirkevnyZbor
        Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "CirkZbor!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Cirkevný zbor nesmie byť prázdny"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Fails with a Critical error when CirkZbor is Nothing; any assigned CirkZbor passes.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lKaz As tMelvavelKazualia = CType(BussinessObjekt, tMelvavelKazualia)

            If lKaz.CirkZbor Is Nothing Then
                Return False
            Else
                Return True
            End If

        End Function
    End Class


End Class
