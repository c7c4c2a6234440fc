' Persistent license record of one organization, found by ICO. It holds the online activation
' flag, day count, license state, database connection details, license text and note, and
' references to the current activation and the last request. Aktivacie and Ziadosti are built on
' every read from records whose Licencia points to this object. ClearReferences clears those back
' references before the base class handles a reference, so activations and requests do not hold up
' clearing the license.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Esw), TypTabulky(TypTabulkyAttribute.Ciselnik.RocnaEditacia), NazovTabulky("EswOrganizaciaLicencia", "EswOrganizaciaLicencia")>
Public Class tEswOrganizaciaLicencia
    Inherits XpoEcoSun
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Backing field of NovaZiadost, declared here and not next to its property.
    ''' </summary>
    Private _NovaZiadost As Boolean
    Private _iCO As String

    ''' <summary>
    ''' Limited to 12 characters and indexed for lookups by company ID.
    ''' </summary>
    <Size(12), Indexed(), ShowInGrid, DXDisplayName(GetType(tAktivaciaZiadost), "EcoSunDataRes", NameOf(ICO), "IČO")>
    Public Property ICO() As String
        Get
            Return _iCO
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(ICO), _iCO, value)
        End Set
    End Property

    Private _pouzitaOnlineAktivacia As Boolean
    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(PouzitaOnlineAktivacia), "Použita online aktivacia")>
    Public Property PouzitaOnlineAktivacia() As Boolean
        Get
            Return _pouzitaOnlineAktivacia
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(PouzitaOnlineAktivacia), _pouzitaOnlineAktivacia, value)
        End Set
    End Property

    Private _organizacia As tOrganizacia
    <Indexed(), ShowInGrid(InGrid.Ano), DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(Organizacia), "Organizácia")>
    Public Property Organizacia() As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored number of days. Nothing in this class reads or computes it.
    ''' </summary>
    Private _PocetDni As Integer
    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(PocetDni), "Počet dní")>
    Public Property PocetDni() As Integer
        Get
            Return _PocetDni
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(PocetDni), _PocetDni, value)
        End Set
    End Property
    Private _stavLicencie As eStavLicencie
    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(StavLicencie), "Stav licencie")>
    Public Property StavLicencie() As eStavLicencie
        Get
            Return _stavLicencie
        End Get
        Set(ByVal value As eStavLicencie)
            SetPropertyValue(NameOf(StavLicencie), _stavLicencie, value)
        End Set
    End Property
    ''' <summary>
    ''' Databaza, Server and TypDb together describe the database connection of the licensed
    ''' installation.
    ''' </summary>
    Private _databaza As String
    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(Databaza), "Databáza")>
    Public Property Databaza() As String
        Get
            Return _databaza
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Databaza), _databaza, value)
        End Set
    End Property
    Private _server As String
    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(Server), "Server")>
    Public Property Server() As String
        Get
            Return _server
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Server), _server, value)
        End Set
    End Property
    Private _typDb As eSQLEngineType
    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(TypDb), "TypDb")>
    Public Property TypDb() As eSQLEngineType
        Get
            Return _typDb
        End Get
        Set(ByVal value As eSQLEngineType)
            SetPropertyValue(NameOf(TypDb), _typDb, value)
        End Set
    End Property

    ''' <summary>
    ''' Limited to 150 characters and indexed.
    ''' </summary>
    Private _TextLicDP As String
    <Size(150), Indexed(), DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(TextLicDP), "Text DP")>
    Public Property TextLicDP() As String
        Get
            Return _TextLicDP
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(TextLicDP), _TextLicDP, value)
        End Set
    End Property

    Private _poznamka As String
    <Size(100)>
    Public Property Poznamka() As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property


    ''' <summary>
    ''' One chosen activation, kept apart from the Aktivacie collection. This class does not check
    ''' that it is one of them.
    ''' </summary>
    Private _platnaAktivacia As tAktivacia

    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(PlatnaAktivacia), "Platná aktivácia")>
    Public Property PlatnaAktivacia() As tAktivacia
        Get
            Return _platnaAktivacia
        End Get
        Set(ByVal value As tAktivacia)
            SetPropertyValue(NameOf(PlatnaAktivacia), _platnaAktivacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(Aktivacie), "Aktivácie")>
    Public ReadOnly Property Aktivacie() As XPCollectionSun(Of tAktivacia)
        Get
            ' Activations are found by their Licencia reference to this object, so linking a new
            ' activation only needs that reference to be set.
            Return New XPCollectionSun(Of tAktivacia)(Uow, CriteriaOperator.Parse("Licencia=?", Me), New SortProperty() {})
        End Get
    End Property

    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(NovaZiadost), "Nová žiadosť")>
    Public Property NovaZiadost() As Boolean
        Get
            Return _NovaZiadost
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(NovaZiadost), _NovaZiadost, value)
        End Set
    End Property

    ''' <summary>
    ''' Reference to one request, kept apart from Ziadosti and not synchronized with it here.
    ''' </summary>
    Private _PoslednaZiadost As tAktivaciaZiadost

    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(PoslednaZiadost), "Posledná žiadosť")>
    Public Property PoslednaZiadost() As tAktivaciaZiadost
        Get
            Return _PoslednaZiadost
        End Get
        Set(ByVal value As tAktivaciaZiadost)
            SetPropertyValue(NameOf(PoslednaZiadost), _PoslednaZiadost, value)
        End Set
    End Property

    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(Ziadosti), "Žiadosti")>
    Public ReadOnly Property Ziadosti() As XPCollectionSun(Of tAktivaciaZiadost)
        Get
            ' Requests are matched the same way as Aktivacie, on Licencia.
            Return New XPCollectionSun(Of tAktivaciaZiadost)(Uow, CriteriaOperator.Parse("Licencia=?", Me), New SortProperty() {})
        End Get
    End Property

    <DXDisplayName(GetType(tEswOrganizaciaLicencia), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Runs for each object that references this license. For activations and requests the member
    ''' is cleared on the referencing object and its reference check is turned off before the base
    ''' class runs. Objects of any other type go straight to the base class.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        If TypeOf theObject Is tAktivacia OrElse TypeOf theObject Is tAktivaciaZiadost Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

End Class
