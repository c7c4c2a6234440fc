' Defines tMelvavelPohreb, a persisted XPO record that extends tMelvavelKazualia with a linked
' Osoba, relatives, places and dates. It also defines a validator class for tMelvavelKonfirmacia
' records. Data moves both ways between the record and its Osoba: ZapisPriNovom pulls dates,
' places and relatives from Osoba and builds tMelvavelInfoOsoba and tMelvavelInfoAdresa snapshots
' kept in the aggregated OsobyInfo collection, while OnSaving pushes the dates and places that are
' set back onto Osoba and flags it Zosnuly. The Zapis methods depend on the order ZapisPriNovom
' calls them in, because each address step reads the info object and relative that the preceding
' person step filled. When AplikacnaLogikaVypnuta is True, the save and delete side effects are
' skipped.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.XtraEditors.DXErrorProvider
''' <summary>
''' Stored in its own table rather than sharing the table of tMelvavelKazualia.
''' </summary>
<MapInheritance(MapInheritanceType.OwnTable),
 Aplikacia(eAplikaciaTyp.Melvavel)>
Public Class tMelvavelPohreb
    Inherits tMelvavelKazualia

    ''' <summary>
    ''' Shared fields, so one value serves every instance in the process rather than being held per
    ''' record.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The base type reads the record's date through this override, so for this class that date is
    ''' DatumPohrebu. It is Date.MinValue while the date is unset.
    ''' </summary>
    Public Overrides Function dajdatum() As Date
        Return DatumPohrebu
    End Function

    ''' <summary>
    ''' Registers a tMelvavelPohrebValidator built from the session's AplikaciaData with
    ''' ValidatorGlobal, then binds the validator that PridajValidator returns to this object, so
    ''' every new instance carries its rules.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim Validator As ValidatorBase
        Validator = ValidatorGlobal.PridajValidator(New tMelvavelPohrebValidator(session.AplikaciaData))
        Me.InitValidator(Validator)

    End Sub

    ''' <summary>
    ''' Backing field of Cintorin further down; it is declared here, apart from its property.
    ''' </summary>
    Private _cintorin As String
#Region "Osoba"
    ''' <summary>
    ''' XPO pairs this reference with the collection on tMelvavelOsoba that carries the same
    ''' association name "Osoba-Pohreb", so both ends must keep that exact string.
    ''' </summary>
    <Association("Osoba-Pohreb"),
     DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "Osoba", "Osoba")>
    Public Property Osoba() As tMelvavelOsoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As tMelvavelOsoba)
            ' SetPropertyValue stores the value and raises XPO change notification, so the object
            ' is marked modified and bound editors refresh; every property below follows the same
            ' pattern.
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property
    Private _Osoba As tMelvavelOsoba
#End Region

#Region "OsobaInfo"

    ''' <summary>
    ''' Plain reference to the snapshot of the main person that ZapisOsobu creates; the same object
    ''' is also added to OsobyInfo, which is what owns it.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "OsobaInfo", "Osoba info")>
    Public Property OsobaInfo() As tMelvavelInfoOsoba
        Get
            Return _OsobaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue("OsobaInfo", _OsobaInfo, value)
        End Set
    End Property
    Private _OsobaInfo As tMelvavelInfoOsoba
#End Region ' OsobaInfo

    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "Diagnoza", "Diagnóza")>
    Public Property Diagnoza() As String
        Get
            Return _diagnoza
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Diagnoza", _diagnoza, Value)
        End Set
    End Property
    Dim _diagnoza As String


#Region "DatumUmrtia"
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "DatumUmrtia", "Dátum úmrtia")>
    Public Property DatumUmrtia() As Date
        Get
            Return _DatumUmrtia
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("DatumUmrtia", _DatumUmrtia, Value)
        End Set
    End Property
    Private _DatumUmrtia As Date
#End Region ' DatumUmrtia

#Region "DatumPohrebu"
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "DatumPohrebu", "Dátum pohrebu")>
    Public Property DatumPohrebu() As Date
        Get
            Return _DatumPohrebu
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("DatumPohrebu", _DatumPohrebu, Value)
        End Set
    End Property
    Private _DatumPohrebu As Date
#End Region ' DatumPohrebu

#Region "DatumKrstu"
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "DatumKrstu", "Dátum krstu")>
    Public Property DatumKrstu() As Date
        Get
            Return _datumKrstu
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("DatumKrstu", _datumKrstu, Value)
        End Set
    End Property
    Private _datumKrstu As Date
#End Region ' DatumKrstu

#Region "MiestoKrstu"

    <DXDisplayName(GetType(tMelvavelPrihlaseny), "EcoSunDataRes", "MiestoKrstu", "Mesto krstu")>
    Public Property MiestoKrstu() As tObce
        Get
            Return _MiestoKrstu
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoKrstu", _MiestoKrstu, value)
        End Set
    End Property

    Private _MiestoKrstu As tObce
#End Region ' MiestoKrstu

#Region "DatumKonfirmacie"
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "DatumKonfirmacie", "Dátum konfirmácie")>
    Public Property DatumKonfirmacie() As Date
        Get
            Return _datumKonfirmacie
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("DatumKonfirmacie", _datumKonfirmacie, Value)
        End Set
    End Property
    Private _datumKonfirmacie As Date
#End Region ' DatumKonfirmacie

#Region "MiestoKonfirmacie"

    <DXDisplayName(GetType(tMelvavelKonfirmacia), "EcoSunDataRes", "MiestoKonfirmacie", "Mesto konfirmácie")>
    Public Property MiestoKonfirmacie() As tObce
        Get
            Return _MiestoKonfirmacie
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoKonfirmacie", _MiestoKonfirmacie, value)
        End Set
    End Property

    Private _MiestoKonfirmacie As tObce
#End Region ' MiestoKonfirmacie   

#Region "StavOsoby"
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "StavOsoby", "Stav osoby")>
    Public Property StavOsoby() As EnumStavOsoby
        Get
            Return _StavOsoby
        End Get
        Set(ByVal Value As EnumStavOsoby)
            SetPropertyValue("StavOsoby", _StavOsoby, Value)
        End Set
    End Property
    Private _StavOsoby As EnumStavOsoby
#End Region ' StavOsoby

#Region "Manzel"
    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "Manzel", "Manžel/ka")>
    Public Property Manzel() As tMelvavelOsoba
        Get
            Return _Manzel
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue("Manzel", _Manzel, value)
        End Set
    End Property
    Private _Manzel As tMelvavelOsoba
#End Region

#Region "ManzelInfo"

    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "ManzelInfo", "Manžel/ka info")>
    Public Property ManzelInfo() As tMelvavelInfoOsoba
        Get
            Return _ManzelInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue("ManzelInfo", _ManzelInfo, value)
        End Set
    End Property
    Private _ManzelInfo As tMelvavelInfoOsoba
#End Region ' ManzelInfo


#Region "Otec"
    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "Otec", "Otec")>
    Public Property Otec() As tMelvavelOsoba
        Get
            Return _Otec
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue("Otec", _Otec, value)
        End Set
    End Property
    Private _Otec As tMelvavelOsoba
#End Region

#Region "OtecInfo"

    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "OtecInfo", "Otec info")>
    Public Property OtecInfo() As tMelvavelInfoOsoba
        Get
            Return _OtecInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue("OtecInfo", _OtecInfo, value)
        End Set
    End Property
    Private _OtecInfo As tMelvavelInfoOsoba
#End Region ' OtecInfo

#Region "Matka"
    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "Matka", "Matka")>
    Public Property Matka() As tMelvavelOsoba
        Get
            Return _Matka
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue("Matka", _Matka, value)
        End Set
    End Property
    Private _Matka As tMelvavelOsoba
#End Region

#Region "MatkaInfo"

    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "MatkaInfo", "Matka info")>
    Public Property MatkaInfo() As tMelvavelInfoOsoba
        Get
            Return _MatkaInfo
        End Get
        Set(ByVal value As tMelvavelInfoOsoba)
            SetPropertyValue("MatkaInfo", _MatkaInfo, value)
        End Set
    End Property
    Private _MatkaInfo As tMelvavelInfoOsoba
#End Region ' MatkaInfo

#Region "MiestoPohrebu"

    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "MiestoPohrebu", "Mesto pohrebu")>
    Public Property MiestoPohrebu() As tObce
        Get
            Return _MiestoPohrebu
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoPohrebu", _MiestoPohrebu, value)
        End Set
    End Property
    Private _MiestoPohrebu As tObce
#End Region ' MiestoPohrebu

#Region "DomPohrebu"
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "DomPohrebu", "Miesto pohrebu")>
    Public Property DomPohrebu() As EnumDomPohrebu
        Get
            Return _DomPohrebu
        End Get
        Set(ByVal Value As EnumDomPohrebu)
            SetPropertyValue("DomPohrebu", _DomPohrebu, Value)
        End Set
    End Property
    Private _DomPohrebu As EnumDomPohrebu
#End Region ' DomPohrebu

#Region "TypPohrebu"
    <ShowInGrid(InGrid.Yes),
     DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "TypPohrebu", "Typ pohrebu")>
    Public Property TypPohrebu() As EnumTypPohrebu
        Get
            Return _TypPohrebu
        End Get
        Set(ByVal Value As EnumTypPohrebu)
            SetPropertyValue("TypPohrebu", _TypPohrebu, Value)
        End Set
    End Property
    Private _TypPohrebu As EnumTypPohrebu
#End Region ' TypPohrebu

#Region "PochovanieDo"
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "PochovanieDo", "Pochovanie do")>
    Public Property PochovanieDo() As EnumPochovanieDo
        Get
            Return _PochovanieDo
        End Get
        Set(ByVal Value As EnumPochovanieDo)
            SetPropertyValue("PochovanieDo", _PochovanieDo, Value)
        End Set
    End Property
    Private _PochovanieDo As EnumPochovanieDo
#End Region ' PochovanieDo

#Region "Cintorin"
    <ShowInGrid(InGrid.Yes),
     DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "Cintorin", "Cintorín")>
    Public Property Cintorin() As String
        Get
            Return _cintorin
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("Cintorin", _cintorin, Value)
        End Set
    End Property 'Cintorin
#End Region ' Cintorin

#Region "KnazPriUrne"
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "KnazPriUrne", "Kňaz pri urne")>
    Public Property KnazPriUrne() As tMelvavelOsoba
        Get
            Return _KnazPriUrne
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue("KnazPriUrne", _KnazPriUrne, value)
        End Set
    End Property
    Private _KnazPriUrne As tMelvavelOsoba
#End Region ' KnazPriUrne

#Region "CintorinUrny"
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "CintorinUrny", "Cintorín pre urnu")>
    Public Property CintorinUrny() As String
        Get
            Return _cintorinUrny
        End Get
        Set(ByVal Value As String)
            SetPropertyValue("CintorinUrny", _cintorinUrny, Value)
        End Set
    End Property 'CintorinUrny
    Private _cintorinUrny As String
#End Region ' CintorinUrny

#Region "MiestoUlozUrny"
    <DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "MiestoUlozUrny", "Mesto uloženia urny")>
    Public Property MiestoUlozUrny() As tObce
        Get
            Return _MiestoUlozUrny
        End Get
        Set(ByVal value As tObce)
            SetPropertyValue("MiestoUlozUrny", _MiestoUlozUrny, value)
        End Set
    End Property
    Private _MiestoUlozUrny As tObce
#End Region ' MiestoUlozUrny

#Region "DatumUlozeniaUrny"
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "DatumUlozeniaUrny", "Dátum uloženia urny")>
    Public Property DatumUlozeniaUrny() As Date
        Get
            Return _DatumUlozeniaUrny
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue("DatumUlozeniaUrny", _DatumUlozeniaUrny, Value)
        End Set
    End Property
    Private _DatumUlozeniaUrny As Date
#End Region ' DatumUlozeniaUrny

    ''' <summary>
    ''' Aggregated association: in XPO the info objects are treated as parts of this record, so
    ''' deleting the record also deletes them. GetCollection loads the collection lazily on first
    ''' access.
    ''' </summary>
    <Aggregated, Association("Pohreb-OsobaInfo", GetType(tMelvavelInfoOsoba)),
    DXDisplayName(GetType(tMelvavelPohreb), "EcoSunDataRes", "OsobyInfo", "Osoby Info")>
    Public ReadOnly Property OsobyInfo() As XPCollectionSun
        Get
            Return GetCollection("OsobyInfo")
        End Get
    End Property

    ''' <summary>
    ''' Before the record is stored, copies its dates and places onto the linked Osoba. A date left
    ''' at Date.MinValue or a place left Nothing is skipped, so blank fields here never erase data
    ''' already on Osoba.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta = False Then
            If Osoba IsNot Nothing Then
                ' Example: DatumPohrebu entered and DatumUmrtia left blank gives Osoba the new
                ' DatumPohrebu, while Osoba keeps its own DatumUmrtia.
                If (DatumPohrebu <> Nothing) Then Osoba.DatumPohrebu = DatumPohrebu
                If (DatumUmrtia <> Nothing) Then Osoba.DatumUmrtia = DatumUmrtia
                If (MiestoPohrebu IsNot Nothing) Then Osoba.MiestoPohrebu = MiestoPohrebu
                If (DatumKonfirmacie <> Nothing) Then Osoba.DatumKonfirmacie = DatumKonfirmacie
                If (MiestoKonfirmacie IsNot Nothing) Then Osoba.MiestoKonfirmacie = MiestoKonfirmacie
                If (DatumKrstu <> Nothing) Then Osoba.DatumKrstu = DatumKrstu
                If (MiestoKrstu IsNot Nothing) Then Osoba.MiestoKrstu = MiestoKrstu
                ' Set on every save that has an Osoba, even when none of the fields above were
                ' copied.
                Osoba.Zosnuly = True
            End If
        End If

        ' The base save logic runs last, after Osoba has already been modified.
        MyBase.OnSaving()
    End Sub 'OnSaving

    ''' <summary>
    ''' Before deletion, PomazInfoVeci is called once for each of the four snapshot slots, including
    ''' slots that were never filled, and then the base delete logic runs.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If AplikacnaLogikaVypnuta = False Then
            PomazInfoVeci(OsobaInfo)
            PomazInfoVeci(ManzelInfo)
            PomazInfoVeci(OtecInfo)
            PomazInfoVeci(MatkaInfo)

        End If
        MyBase.OnDeleting()
    End Sub 'OnDeleting

    ''' <summary>
    ''' Ensures the main person's snapshot exists: it is created once, added to OsobyInfo and typed
    ''' Zomrely. On later calls the existing snapshot is reused and refreshed.
    ''' </summary>
    Sub ZapisOsobu()
        If OsobaInfo Is Nothing Then
            OsobaInfo = New tMelvavelInfoOsoba(Session)
            OsobyInfo.Add(OsobaInfo)
            OsobaInfo.TypOsoby = EnumTypOsobyInfo.Zomrely
        End If
        ' Without an Osoba, the snapshot is still created but stays empty.
        If (Osoba IsNot Nothing) Then
            OsobaInfo.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoOsobe(Osoba, OsobaInfo)
        End If
    End Sub 'ZapisOsobu
    ''' <summary>
    ''' Creates the permanent-address snapshot under OsobaInfo once and fills it from
    ''' Osoba.PostovaAdresa. When Osoba is set, OsobaInfo must already exist, so ZapisOsobu has to
    ''' run first.
    ''' </summary>
    Sub ZapisAdrseuTrvaluOsoby()
        If (OsobaInfo IsNot Nothing) Then
            If (OsobaInfo.AdrseaTrvalPobytu Is Nothing) Then
                OsobaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Session)
                OsobaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaTrvalPobytu)

            End If
        End If
        If (Osoba IsNot Nothing) Then
            ' The snapshot keeps the Oid of the source person so it can be traced back to it.
            OsobaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PostovaAdresa, OsobaInfo.AdrseaTrvalPobytu)
        End If
    End Sub 'ZapisAdrseuTrvaluOsoby
    ''' <summary>
    ''' Same pattern as the permanent address, but for the temporary-address slot, filled from
    ''' Osoba.PrechodnaAdresa; it also needs ZapisOsobu to have run.
    ''' </summary>
    Sub ZapisAdrseuPrechodOsoby()
        If (OsobaInfo IsNot Nothing) Then
            If (OsobaInfo.AdrseaPrechPobytu Is Nothing) Then
                OsobaInfo.AdrseaPrechPobytu = New tMelvavelInfoAdresa(Session)
                OsobaInfo.AdrseaPrechPobytu.TypAdresy = EnumTypAdresyInfo.PrechdnyPobyt
                OsobaInfo.AdrseyInfo.Add(OsobaInfo.AdrseaPrechPobytu)

            End If
        End If
        If (Osoba IsNot Nothing) Then
            OsobaInfo.AdrseaPrechPobytu.OidMelvavelOsoby = Osoba.Oid
            prelozUdajeoAdrese(Osoba.PrechodnaAdresa, OsobaInfo.AdrseaPrechPobytu)
        End If
    End Sub 'ZapisAdrseuPrechodOsoby
    ''' <summary>
    ''' Creates the spouse snapshot typed Pozostaly if missing, then copies from Osoba.Manzel. Osoba
    ''' must be set, because Osoba.Manzel is read without a check.
    ''' </summary>
    Sub ZapisManzel()
        If ManzelInfo Is Nothing Then
            ManzelInfo = New tMelvavelInfoOsoba(Session)
            ManzelInfo.TypOsoby = EnumTypOsobyInfo.Pozostaly
            OsobyInfo.Add(ManzelInfo)
        End If
        ' When Osoba has no spouse, Manzel and ManzelInfo keep whatever they held before; only the
        ' empty snapshot is ensured.
        If (Osoba.Manzel IsNot Nothing) Then
            Manzel = Osoba.Manzel
            ManzelInfo.OidMelvavelOsoby = Osoba.Manzel.Oid
            prelozUdajeoOsobe(Manzel, ManzelInfo)
        End If
    End Sub 'ZapisManzel
    ''' <summary>
    ''' Fills the spouse's permanent address from Manzel.PostovaAdresa, so it relies on ZapisManzel
    ''' having set ManzelInfo and Manzel.
    ''' </summary>
    Sub ZapisAdrseuManzel()
        If (ManzelInfo IsNot Nothing) Then
            If (ManzelInfo.AdrseaTrvalPobytu Is Nothing) Then
                ManzelInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Session)
                ManzelInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                ManzelInfo.AdrseyInfo.Add(ManzelInfo.AdrseaTrvalPobytu)

            End If
        End If
        If (Manzel IsNot Nothing) Then
            ManzelInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Manzel.Oid
            prelozUdajeoAdrese(Manzel.PostovaAdresa, ManzelInfo.AdrseaTrvalPobytu)
        End If
    End Sub 'ZapisAdrseuManzel
    ''' <summary>
    ''' Creates the father snapshot typed Otec if missing and copies Osoba.Otec into both Otec and
    ''' the snapshot; Osoba must be set.
    ''' </summary>
    Sub ZapisOtca()
        If OtecInfo Is Nothing Then
            OtecInfo = New tMelvavelInfoOsoba(Session)
            OtecInfo.TypOsoby = EnumTypOsobyInfo.Otec
            OsobyInfo.Add(OtecInfo)
        End If
        If (Osoba.Otec IsNot Nothing) Then
            Otec = Osoba.Otec
            OtecInfo.OidMelvavelOsoby = Osoba.Otec.Oid
            prelozUdajeoOsobe(Otec, OtecInfo)
        End If
    End Sub 'ZapisOtca
    ''' <summary>
    ''' Ensures the permanent-address slot on OtecInfo, then fills it from Otec.
    ''' </summary>
    Sub ZapisAdrseuOtca()
        If (OtecInfo IsNot Nothing) Then
            If (OtecInfo.AdrseaTrvalPobytu Is Nothing) Then
                OtecInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Session)
                OtecInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                OtecInfo.AdrseyInfo.Add(OtecInfo.AdrseaTrvalPobytu)

            End If
        End If

        ' The check is on Osoba.Otec, but the data comes from Otec, so this needs ZapisOtca to
        ' have copied Osoba.Otec into Otec first.
        If (Osoba.Otec IsNot Nothing) Then
            OtecInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Otec.Oid
            prelozUdajeoAdrese(Otec.PostovaAdresa, OtecInfo.AdrseaTrvalPobytu)
        End If
    End Sub 'ZapisAdrseuOtca
    ''' <summary>
    ''' Creates the mother snapshot typed Matka if missing and copies Osoba.Matka into both Matka
    ''' and the snapshot; Osoba must be set.
    ''' </summary>
    Sub ZapisMatku()
        If MatkaInfo Is Nothing Then
            MatkaInfo = New tMelvavelInfoOsoba(Session)
            MatkaInfo.TypOsoby = EnumTypOsobyInfo.Matka
            OsobyInfo.Add(MatkaInfo)
        End If
        If (Osoba.Matka IsNot Nothing) Then
            Matka = Osoba.Matka
            MatkaInfo.OidMelvavelOsoby = Osoba.Matka.Oid
            prelozUdajeoOsobe(Matka, MatkaInfo)
        End If
    End Sub 'ZapisMatku
    Sub ZapisAdrseuMatku()
        If (MatkaInfo IsNot Nothing) Then
            If (MatkaInfo.AdrseaTrvalPobytu Is Nothing) Then
                MatkaInfo.AdrseaTrvalPobytu = New tMelvavelInfoAdresa(Session)
                MatkaInfo.AdrseaTrvalPobytu.TypAdresy = EnumTypAdresyInfo.TrvaluPobyt
                MatkaInfo.AdrseyInfo.Add(MatkaInfo.AdrseaTrvalPobytu)

            End If
        End If
        ' As with the father, the check is on Osoba.Matka while the data comes from Matka, which
        ' ZapisMatku must have set.
        If (Osoba.Matka IsNot Nothing) Then
            MatkaInfo.AdrseaTrvalPobytu.OidMelvavelOsoby = Matka.Oid
            prelozUdajeoAdrese(Matka.PostovaAdresa, MatkaInfo.AdrseaTrvalPobytu)
        End If
    End Sub 'ZapisAdrseuMatku


    ''' <summary>
    ''' Fills a record from its linked Osoba; this is the direction opposite to OnSaving. Osoba must
    ''' be set. Each person step runs before its address step. Example: an Osoba with a Matka but no
    ''' Otec gets a filled MatkaInfo, plus an OtecInfo and its address slot that are created but
    ''' left empty.
    ''' </summary>
    Sub ZapisPriNovom()
        ' Copies values unconditionally, so blank dates or Nothing places on Osoba also clear the
        ' matching fields here.
        Manzel = Osoba.Manzel
        DatumKrstu = Osoba.DatumKrstu
        MiestoKrstu = Osoba.MiestoKrstu
        DatumKonfirmacie = Osoba.DatumKonfirmacie
        MiestoKonfirmacie = Osoba.MiestoKonfirmacie
        DatumPohrebu = Osoba.DatumPohrebu
        MiestoPohrebu = Osoba.MiestoPohrebu
        ZapisOsobu()
        ZapisAdrseuTrvaluOsoby()
        ZapisAdrseuPrechodOsoby()
        ZapisMatku()
        ZapisAdrseuMatku()
        ZapisOtca()
        ZapisAdrseuOtca()
        ZapisManzel()
        ZapisAdrseuManzel()
    End Sub 'ZapisPriNovom


    ''' <summary>
    ''' Describes the record as "Pohreb :" followed by the Osoba's CeleMeno; Osoba must be set.
    ''' </summary>
    Public Overrides Function dajpopis() As String
        Return "Pohreb :" & Osoba.CeleMeno
    End Function 'dajpopis


    ''' <summary>
    ''' When the referencing object is a tMelvavelPlanKazualii, tMelvavelInfoAdresa or
    ''' tMelvavelInfoOsoba, clears that member and turns off KontrolovatReferencie on it before the
    ''' base logic runs. Objects of other types go straight to the base implementation.
    ''' </summary>
    Public Overrides Function ClearReferences(ByVal theObject As Object, ByVal member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object

        If (TypeOf theObject Is tMelvavelPlanKazualii) Or (TypeOf theObject Is tMelvavelInfoAdresa) Or (TypeOf theObject Is tMelvavelInfoOsoba) Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            ' theObject is typed Object, so this property is reached through late binding at run
            ' time.
            theObject.KontrolovatReferencie = False

        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function 'ClearReferences

End Class 'tMelvavelPohreb

''' <summary>
''' Validator for tMelvavelKonfirmacia records: Init registers the base record-number rule plus the
''' two date rules defined below.
''' </summary>
Public Class tMelvavelKonfirmaciaValidator
    Inherits tMelvavelKazualiaValidator

    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New tMelvavelKazualiaValidator.ValidaciaEvidencneCislo(), Me)
        MyBase.PridajPravidlo(New ValidaciaDatumKonfirmacie(), Me)
        MyBase.PridajPravidlo(New ValidaciaDatumKrstu(), Me)
    End Sub 'Init

    ''' <summary>
    ''' Stamps TypKazualie as Konfirmácia on a new record before the base logic runs. The argument
    ''' is converted implicitly, so it must be a tMelvavelKonfirmacia.
    ''' </summary>
    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim obj As tMelvavelKonfirmacia = BussinessObjekt
        obj.TypKazualie = EnumTypKazualie.Konfirmácia
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub 'New

    ''' <summary>
    ''' Checks that DatumKonfirmacie is set, is later than the person's birth date, and is later
    ''' than DatumKrstu.
    ''' </summary>
    Public Class ValidaciaDatumKonfirmacie
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumKonfirmacie"
        End Sub 'New

        ''' <summary>
        ''' Default message and severity; Validacia restores them at the start of every run, so a
        ''' message left from an earlier failure does not carry over.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum konfirmacie musí byť zadany !"
            Me.TypChyby = ErrorType.Warning
        End Sub 'NastavDefaultChybu


        ''' <summary>
        ''' Checks run in order and the first failure decides both the message and the severity. A
        ''' missing date is a Warning, a date not after DatumNarodenia is Critical, and a date not
        ''' after DatumKrstu is a Warning.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim obj As tMelvavelKonfirmacia = BussinessObjekt

            If obj.DatumKonfirmacie = Nothing Then
                Me.TypChyby = ErrorType.Warning
                Return False
            End If
            ' Example: birth date 2000-03-10 with DatumKonfirmacie 2000-03-10 fails as Critical,
            ' because equal dates also count as "not after".
            If (obj.DatumKonfirmacie <= obj.Osoba.DatumNarodenia) Then
                Me.Sprava = "Dátum konfirmácie musí byť po dátume narodenia!"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            If (obj.DatumKonfirmacie <> Nothing) Then
                ' Example: DatumKonfirmacie 2015-05-01 with DatumKrstu 2015-06-01 fails as a
                ' Warning. An unset DatumKrstu is Date.MinValue, so any entered DatumKonfirmacie
                ' passes this step.
                If obj.DatumKonfirmacie <= obj.DatumKrstu Then
                    Me.TypChyby = ErrorType.Warning
                    Me.Sprava = "Dátum konfirmácie by mal byť po dátume krstu!"
                    Return False
                End If
            End If
            Return True
        End Function 'Validacia
    End Class 'ValidaciaDatumKonfirmacie


    ''' <summary>
    ''' Checks that DatumKrstu is set and is later than the person's birth date.
    ''' </summary>
    Public Class ValidaciaDatumKrstu
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DatumKrstu"
        End Sub 'New

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum krstu musí byť zadany !"
            Me.TypChyby = ErrorType.Critical
        End Sub 'NastavDefaultChybu


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim obj As tMelvavelKonfirmacia = BussinessObjekt

            ' A missing DatumKrstu fails as only a Warning, even though the default severity set
            ' just above is Critical.
            If obj.DatumKrstu = Nothing Then
                Me.TypChyby = ErrorType.Warning
                Return False
            End If
            ' Example: DatumKrstu 1999-01-01 with DatumNarodenia 2000-03-10 fails as Critical; a
            ' DatumKrstu of 2000-03-11 passes.
            If (obj.DatumKrstu <= obj.Osoba.DatumNarodenia) Then
                Me.Sprava = "Dátum krstu musí byť po dátume narodenia!"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            Return True
        End Function 'Validacia
    End Class 'ValidaciaDatumKrstu
End Class 'tMelvavelKonfirmaciaValidator
