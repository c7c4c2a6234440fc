' Defines one scheduled inspection entry, which links a tUtzCisDefiniciaPrehliadky with an
' Interval and an eMierka value and points back to the device or container that owns it. Each of
' the six owner properties is the reference end of an XPO association whose collection end lives
' on the owner type. For example, tUtzKontajner.DefiniciePrehliadok pairs with Kontajner through
' the shared name Kontajner-UtzPeriodicita. Setting an owner here through SetPropertyValue is what
' places the entry in that owner's collection. The class has no logic beyond storing these values.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data

<Aplikacia(CType(22, eAplikaciaTyp)),
 NazovTabulky("Harmonogram prehliadky UTZ", "Harmonogram prehliadky UTZ"), TypTabulky(CType(0, TypTabulkyAttribute.Ciselnik))>
Public Class tUtzDefiniciaPrehliadky
    Inherits XpoSelneRix

    ''' <summary>
    ''' These Type slots are shared by all instances and excluded from persistence by NonPersistent.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    Private _definicia As tUtzCisDefiniciaPrehliadky
    ''' <summary>
    ''' Interval and Mierka are stored side by side. This class neither combines nor validates them,
    ''' so a zero or negative Interval is stored exactly as given.
    ''' </summary>
    Private _interval As Integer
    Private _mierka As eMierka
    Private _zariadenieDopravne As tUtzZariadenieDopravne
    Private _zariadenieElektricke As tUtzZariadenieElektricke
    Private _zariadeniePlynove As tUtzZariadeniePlynove
    Private _zariadenieTlakove As tUtzZariadenieTlakove
    Private _zariadenieZdvihacie As tUtzZariadenieZdvihacie
    Private _kontajner As tUtzKontajner

    Public Sub New(ByVal session As UnitOfWorkSelneRix)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Definicia is a plain reference to the catalogue entry and takes part in no association, so
    ''' setting it changes no collection on the other side.
    ''' </summary>
    <Persistent(), ShowInGrid(InGrid.No), DXDisplayName(GetType(tUtzDefiniciaPrehliadky), "SelneRixDataRes", "Definicia", "Definícia")>
    Public Property Definicia As tUtzCisDefiniciaPrehliadky
        Get
            Return _definicia
        End Get
        Set(ByVal value As tUtzCisDefiniciaPrehliadky)
            SetPropertyValue(Of tUtzCisDefiniciaPrehliadky)("Definicia", _definicia, value)
        End Set
    End Property

    <Persistent(), DevExpress.Xpo.Size(4), ShowInGrid(InGrid.No), DXDisplayName(GetType(tUtzDefiniciaPrehliadky), "SelneRixDataRes", "Interval", "Interval")>
    Public Property Interval As Integer
        Get
            Return _interval
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Interval", _interval, value)
        End Set
    End Property

    <Persistent(), ShowInGrid(InGrid.No), DXDisplayName(GetType(tUtzDefiniciaPrehliadky), "SelneRixDataRes", "Mierka", "Mierka")>
    Public Property Mierka As eMierka
        Get
            Return _mierka
        End Get
        Set(ByVal value As eMierka)
            SetPropertyValue(Of eMierka)("Mierka", _mierka, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so log entries for this type carry no identifying text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#Region "partial List"
    'Inverse associations
    <Association("ZariadenieDopravne-UtzPeriodicita", GetType(tUtzZariadenieDopravne))>
    Public Property ZariadenieDopravne() As tUtzZariadenieDopravne
        Get
            Return _zariadenieDopravne
        End Get
        Set(ByVal value As tUtzZariadenieDopravne)
            ' The association name must match the name on the owner's collection exactly. If one
            ' side is renamed, the reference and the collection stop being paired.
            SetPropertyValue(Of tUtzZariadenieDopravne)("ZariadenieDopravne", _zariadenieDopravne, value)
        End Set
    End Property

    <Association("ZariadenieElektricke-UtzPeriodicita", GetType(tUtzZariadenieElektricke))>
    Public Property ZariadenieElektricke() As tUtzZariadenieElektricke
        Get
            Return _zariadenieElektricke
        End Get
        Set(ByVal value As tUtzZariadenieElektricke)
            ' The six owner references are independent of each other. Setting one neither clears
            ' nor checks the others.
            SetPropertyValue(Of tUtzZariadenieElektricke)("ZariadenieElektricke", _zariadenieElektricke, value)
        End Set
    End Property

    <Association("ZariadeniePlynove-UtzPeriodicita", GetType(tUtzZariadeniePlynove))>
    Public Property ZariadeniePlynove() As tUtzZariadeniePlynove
        Get
            Return _zariadeniePlynove
        End Get
        Set(ByVal value As tUtzZariadeniePlynove)
            SetPropertyValue(Of tUtzZariadeniePlynove)("ZariadeniePlynove", _zariadeniePlynove, value)
        End Set
    End Property

    <Association("ZariadenieTlakove-UtzPeriodicita", GetType(tUtzZariadenieTlakove))>
    Public Property ZariadenieTlakove() As tUtzZariadenieTlakove
        Get
            Return _zariadenieTlakove
        End Get
        Set(ByVal value As tUtzZariadenieTlakove)
            SetPropertyValue(Of tUtzZariadenieTlakove)("ZariadenieTlakove", _zariadenieTlakove, value)
        End Set
    End Property

    <Association("ZariadenieZdvihacie-UtzPeriodicita", GetType(tUtzZariadenieZdvihacie))>
    Public Property ZariadenieZdvihacie() As tUtzZariadenieZdvihacie
        Get
            Return _zariadenieZdvihacie
        End Get
        Set(ByVal value As tUtzZariadenieZdvihacie)
            SetPropertyValue(Of tUtzZariadenieZdvihacie)("ZariadenieZdvihacie", _zariadenieZdvihacie, value)
        End Set
    End Property

    <Association("Kontajner-UtzPeriodicita", GetType(tUtzKontajner))>
    Public Property Kontajner() As tUtzKontajner
        Get
            Return _kontajner
        End Get
        Set(ByVal value As tUtzKontajner)
            ' tUtzKontajner marks DefiniciePrehliadok as Aggregated, so entries linked through
            ' this property are deleted together with their container.
            SetPropertyValue(Of tUtzKontajner)("Kontajner", _kontajner, value)
        End Set
    End Property
#End Region
End Class

End Namespace
