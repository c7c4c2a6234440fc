' Models one delivery run stored in its parent tTrasa's table, carrying a vehicle, a load and a
' set of tDokladFS documents. AktualizujObjemHmostnost rebuilds the load totals HmotnostNakladu
' and ObjemNakladu from Doklady. It runs when the chained-collection event reports a document
' change, when Prepocet is called, and after a save. Free capacity is the vehicle's limits minus
' those totals, and NovaHmotnost and NovyObjem also subtract a pending document described by a
' HelperRozvozu that the session carries in PomocnyObjekt. CenaRozvozu and KodPopis are computed
' by XPO expressions rather than stored.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Enumeracie
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Sklady)>
<MapInheritance(MapInheritanceType.ParentTable)>
<NazovTabulky("Rozvoz", "Rozvozy")>
Public Class tRozvoz
    Inherits tTrasa


#Region " PanelPTP_DATA "
#Region " Declarations "

    Private _linka As tLinka
    Private _Popis As String
    Private _AdresaOdkial As tAdresa
    Private _Vozidlo As tMotoroveVozidlo
    Private _ObjemNakladu As Decimal
    Private _HmotnostNakladu As Decimal
    Private _VolnyObjem As Decimal
    Private _VolnaHmotnost As Decimal

    Private _kod As String

#End Region 'Declarations

    Private _datumRozvoz As DateTime
    Private _cenaPaliva As Decimal


#Region " Form Declaration "
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type
#End Region


    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' Each instance registers a new tRozvozValidator with ValidatorGlobal and binds whatever
        ' PridajValidator returns, so the vehicle and date rules apply to every tRozvoz created
        ' through this constructor.
        Dim lValidator = ValidatorGlobal.PridajValidator(New tRozvozValidator())
        InitValidator(lValidator)
    End Sub


    <Size(100)>
    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "Popis", "Popis rozvozu")>
    Public Property Popis As String
        Get
            Return GetPropertyValue(Of String)(NameOf(Popis), _Popis)
        End Get

        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Popis), _Popis, value)
        End Set
    End Property


    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "AdresaOdkial", "Adresa odkiaľ")>
    Public Property AdresaOdkial As tAdresa
        Get
            Return GetPropertyValue(Of tAdresa)(NameOf(AdresaOdkial), _AdresaOdkial)
        End Get

        Set(value As tAdresa)
            SetPropertyValue(Of tAdresa)(NameOf(AdresaOdkial), _AdresaOdkial, value)
        End Set
    End Property


    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "Vozidlo", "Vozidlo")>
    Public Property Vozidlo As tMotoroveVozidlo
        Get
            Return GetPropertyValue(Of tMotoroveVozidlo)(NameOf(Vozidlo), _Vozidlo)
        End Get

        Set(value As tMotoroveVozidlo)
            SetPropertyValue(Of tMotoroveVozidlo)(NameOf(Vozidlo), _Vozidlo, value)
        End Set
    End Property

    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "ObjemNakladu", "Objem nákladu")>
    Public Property ObjemNakladu As Decimal
        Get
            Return GetPropertyValue(Of Decimal)(NameOf(ObjemNakladu), _ObjemNakladu)
        End Get

        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ObjemNakladu), _ObjemNakladu, value)
        End Set
    End Property

    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "HmotnostNakladu", "Hmotnosť nákladu")>
    Public Property HmotnostNakladu As Decimal
        Get
            Return GetPropertyValue(Of Decimal)(NameOf(HmotnostNakladu), _HmotnostNakladu)
        End Get

        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HmotnostNakladu), _HmotnostNakladu, value)
        End Set
    End Property

    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "VolnyObjem", "Voľný objem")>
    Public ReadOnly Property VolnyObjem As Decimal
        Get
            ' Reset on each read, so a run without a vehicle yields 0 rather than a stale value.
            ' Example: UloznyObjem 20 with ObjemNakladu 12.5 gives 7.5. A load above capacity
            ' gives a negative figure, because nothing clamps it.
            _VolnyObjem = 0
            If Vozidlo IsNot Nothing Then
                _VolnyObjem = Vozidlo.UloznyObjem - ObjemNakladu
            End If
            Return _VolnyObjem
        End Get
    End Property

    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "VolnaHmotnost", "Voľná hmotnosť")>
    Public ReadOnly Property VolnaHmotnost As Decimal
        Get
            _VolnaHmotnost = 0
            If Vozidlo IsNot Nothing Then
                ' Same pattern for weight: Nosnost 1000 and HmotnostNakladu 1150 give -150.
                _VolnaHmotnost = Vozidlo.Nosnost - HmotnostNakladu
            End If
            Return _VolnaHmotnost
        End Get
    End Property


    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "Linka", "Linka")>
    Public Property Linka As tLinka
        Get
            Return GetPropertyValue(Of tLinka)(NameOf(Linka), _linka)
        End Get

        Set(value As tLinka)
            SetPropertyValue(Of tLinka)(NameOf(Linka), _linka, value)
        End Set
    End Property
    <Size(20)>
    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tLinka), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return GetPropertyValue(Of String)(NameOf(Kod), _kod)
        End Get

        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Kod), _kod, value)
        End Set
    End Property

    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "DatumRozvoz", "Dátum rozvozu")>
    Public Property DatumRozvoz As DateTime
        Get
            Return GetPropertyValue(Of DateTime)(NameOf(DatumRozvoz), _datumRozvoz)
        End Get

        Set(value As DateTime)
            SetPropertyValue(Of DateTime)(NameOf(DatumRozvoz), _datumRozvoz, value)
        End Set
    End Property

    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "CenaPaliva", "Cena paliva")>
    Public Property CenaPaliva As Decimal
        Get
            Return GetPropertyValue(Of Decimal)(NameOf(CenaPaliva), _cenaPaliva)
        End Get

        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(CenaPaliva), _cenaPaliva, value)
        End Set
    End Property


    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "Text1", "Text 1")>
    Public Property Text1 As String
        Get
            Return GetPropertyValue(Of String)(NameOf(Text1), _Text1)
        End Get

        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Text1), _Text1, value)
        End Set
    End Property
    Private _Text1 As String

    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "Text2", "Text 2")>
    Public Property Text2 As String
        Get
            Return GetPropertyValue(Of String)(NameOf(Text2), _Text2)
        End Get

        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Text2), _Text2, value)
        End Set
    End Property
    Private _Text2 As String

    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "Text3", "Text 3")>
    Public Property Text3 As String
        Get
            Return GetPropertyValue(Of String)(NameOf(Text3), _Text3)
        End Get

        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Text3), _Text3, value)
        End Set
    End Property
    Private _Text3 As String

    ''' <summary>
    ''' XPO evaluates this from the vehicle's average consumption per 100 of Vzdialenost, for
    ''' example 8 × 1.5 CenaPaliva × 200 / 100 = 24; with no vehicle the result is 0. Because it is
    ''' an alias, the same expression can also be used in criteria and sorting.
    ''' </summary>
    <PersistentAlias("IIf(IsNullOrEmpty(Vozidlo), 0,Vozidlo.VozidloSpotrebaPriemer * CenaPaliva*Vzdialenost / 100)")>
    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "CenaRozvozu", "Cena rozvozu")>
    Public ReadOnly Property CenaRozvozu() As Decimal
        Get
            Return DirectCast(EvaluateAlias("CenaRozvozu"), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' Holds the documents linked to this run; it is the source of the load totals, and OnDeleting
    ''' clears each document's Rozvoz.
    ''' </summary>
    <Association("Rozvoz-Doklad", GetType(tDokladFS))>
    Public Overridable ReadOnly Property Doklady As XPCollectionSun
        Get
            Return GetCollection(NameOf(Doklady))
        End Get
    End Property

    ''' <summary>
    ''' An empty Kod or Popis is replaced by '' so the separator always appears: Kod R1 with no
    ''' Popis gives "R1 | ".
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Kod),'',Kod),' | ',IIf(IsNullOrEmpty(Popis),'',Popis))")>
    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tSklad), "EcoSunDataRes", "KodPopisR", "Kód+Popis")>
    Public ReadOnly Property KodPopis As String
        Get
            Return EvaluateAlias("KodPopis").ToString
        End Get
    End Property

    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "NovaHmotnost", "Nova hmotnosť")>
    Public ReadOnly Property NovaHmotnost As Decimal
        Get
            _NovaHmotnost = 0
            If ParametrePrePreRozvoz IsNot Nothing Then
                ' The run whose Oid equals PridelenyRozvoz gets 0, as does any run when no helper
                ' is present. Example: VolnaHmotnost 500 and HmotnostDokl 120 give 380.
                If Not Oid.Equals(ParametrePrePreRozvoz.PridelenyRozvoz) Then
                    _NovaHmotnost = VolnaHmotnost - ParametrePrePreRozvoz.HmotnostDokl
                End If
            End If
            Return _NovaHmotnost
        End Get

    End Property
    Private _NovaHmotnost As Decimal

    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tRozvoz), "EcoSunDataRes", "NovyObjem", "Novy objem")>
    Public ReadOnly Property NovyObjem As Decimal
        Get
            _NovyObjem = 0
            If ParametrePrePreRozvoz IsNot Nothing Then
                If Not Oid.Equals(ParametrePrePreRozvoz.PridelenyRozvoz) Then
                    ' Same rule for volume: VolnyObjem 7.5 with ObjemDokl 2 gives 5.5.
                    Return VolnyObjem - ParametrePrePreRozvoz.ObjemDokl
                End If
            End If
            Return _NovyObjem
        End Get

    End Property
    Private _NovyObjem As Decimal

    Private ReadOnly Property ParametrePrePreRozvoz() As HelperRozvozu
        Get
            ' Looked up lazily and cached once found. While the session holds no HelperRozvozu the
            ' lookup repeats on each read, but after the first hit this object does not see a
            ' later change of PomocnyObjekt.
            If _lParametrePrePreRozvoz Is Nothing Then
                ' Session is narrowed to UnitOfWorkEcoSun to reach PomocnyObjekt.
                Dim lSession As UnitOfWorkEcoSun = Session
                If lSession.PomocnyObjekt IsNot Nothing AndAlso TypeOf (lSession.PomocnyObjekt) Is HelperRozvozu Then
                    _lParametrePrePreRozvoz = lSession.PomocnyObjekt
                End If
            End If
            Return _lParametrePrePreRozvoz
        End Get
    End Property
    Private _lParametrePrePreRozvoz As HelperRozvozu

    ''' <summary>
    ''' Carrier read from the session's PomocnyObjekt: the run Oid to exclude, and the weight and
    ''' volume to subtract.
    ''' </summary>
    Public Class HelperRozvozu
        Public PridelenyRozvoz As Guid
        Public HmotnostDokl As Decimal
        Public ObjemDokl As Decimal
    End Class

    Public Overrides Function ClearReferences(theObject As Object, member As Metadata.XPMemberInfo) As Object
        ' For a referring tDokladFS, the member is cleared and its KontrolovatReferencie is
        ' switched off through a late-bound call before the base clean-up runs.
        If TypeOf (theObject) Is tDokladFS Then
            ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If

        Return MyBase.ClearReferences(theObject, member)
    End Function

    Private Sub ZmenaZretazenejKolekcieVP(sender As Object, e As XPCollectionChangedEventArgs) Handles MyBase.ZmenaZretazenejKolekcie
        ' Only the changed item's type is passed on, so PoratajKolekcie decides whether the totals
        ' need rebuilding.
        Dim lEType As Type = e.ChangedObject.GetType
        PoratajKolekcie(lEType)
    End Sub

    Public Sub PoratajKolekcie(lEChangedObjectGetType As Type, Optional vsetky As Boolean = False)
        ' Recalculates when a tDokladFS changed or when vsetky is True; changes to other item
        ' types are ignored.
        If lEChangedObjectGetType Is GetType(tDokladFS) Or vsetky Then
            AktualizujObjemHmostnost(Doklady)
        End If
    End Sub


    Public Overrides Sub Prepocet()
        AktualizujObjemHmostnost(Doklady)
    End Sub

    Private Sub AktualizujObjemHmostnost(lDoklady As XPCollectionSun)
        ' Sums every document's Objem and Hmotnost from zero, so an empty Doklady sets both totals
        ' to 0. Writing through the properties lets the base class record the change.
        Dim lHmotnostNakladu As Decimal = 0
        Dim lObjemNakladu As Decimal = 0
        ' Each element is cast to tDokladFS; any other item type throws InvalidCastException.
        For Each lDokladFS As tDokladFS In lDoklady

            lObjemNakladu += lDokladFS.Objem
            lHmotnostNakladu += lDokladFS.Hmotnost
        Next lDokladFS

        HmotnostNakladu = lHmotnostNakladu
        ObjemNakladu = lObjemNakladu
    End Sub
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()

        ' The list copy is needed because clearing Rozvoz removes the document from Doklady, which
        ' would otherwise change the collection while it is being enumerated.
        For Each lDoklad As tDokladFS In Doklady.Cast(Of Object).ToList
            lDoklad.Rozvoz = Nothing
        Next
    End Sub
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        ' With application logic switched off the totals are left as saved; otherwise they are
        ' rebuilt from the documents after the save.
        If AplikacnaLogikaVypnuta Then Exit Sub

        AktualizujObjemHmostnost(Doklady)
    End Sub
#End Region


End Class
