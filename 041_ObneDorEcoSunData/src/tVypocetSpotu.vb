' Defines a persistent XPO record for one spot calculation: a date, a from and to date, links to
' an organization, a case and a device, the broadcast time in seconds and a per-day spot count.
' Every setter goes through SetPropertyValue, so XPO tracks each change and raises property-change
' notifications until the owning unit of work commits. The five scalar properties carry
' ShowInGrid; the three reference properties carry only localized display names.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Výpočet spotu", "Výpočet spotov")>
Public Class tVypocetSpotu : Inherits XpoEcoSun

    ''' <summary>
    ''' Shared Type slots are marked NonPersistent so XPO does not try to map them to columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type


    Private _datum As Date
    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tVypocetSpotu), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            ' SetPropertyValue compares the value with the backing field, stores it and marks the
            ' object modified only when it differs; the other setters follow the same pattern.
            SetPropertyValue(Of Date)(NameOf(Datum), _datum, value)
        End Set
        
    End Property

    Private _datumOd As Date
    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tVypocetSpotu), "EcoSunDataRes", "DatumOd", "Dátum od")>
    Public Property DatumOd As Date
        Get
            Return _datumOd
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(DatumOd), _datumOd, value)
        End Set

    End Property

    Private _datumDo As Date
    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tVypocetSpotu), "EcoSunDataRes", "DatumDo", "Dátum do")>
    Public Property DatumDo As Date
        Get
            Return _datumDo
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(DatumDo), _datumDo, value)
        End Set

    End Property

    ''' <summary>
    ''' The reference to another persistent object is stored by XPO as a key into that object's
    ''' table.
    ''' </summary>
    Private _klient As tOrganizacia
    <DXDisplayNameAttribute(GetType(tVypocetSpotu), "EcoSunDataRes", "Klient", "Klient")>
    Public Property Klient As tOrganizacia
        Get
            Return _klient
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)(NameOf(Klient), _klient, value)
        End Set

    End Property

    Private _kampan As tPripad
    <DXDisplayNameAttribute(GetType(tVypocetSpotu), "EcoSunDataRes", "Kampan", "Kampaň")>
    Public Property Kampan As tPripad
        Get
            Return _kampan
        End Get
        Set(value As tPripad)
            SetPropertyValue(Of tPripad)(NameOf(Kampan), _kampan, value)
        End Set

    End Property

    Private _zariadenie As tZariadenie
    <DXDisplayNameAttribute(GetType(tVypocetSpotu), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue(Of tZariadenie)(NameOf(Zariadenie), _zariadenie, value)
        End Set

    End Property

    ''' <summary>
    ''' Decimal keeps fractional seconds, so 12.5 stays 12.5 instead of being rounded.
    ''' </summary>
    Private _odvysielanyCas As Decimal
    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tVypocetSpotu), "EcoSunDataRes", "OdvysielanyCas", "Odvysielaný čas [sek.]")>
    Public Property OdvysielanyCas As Decimal
        Get
            Return _odvysielanyCas
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(OdvysielanyCas), _odvysielanyCas, value)
        End Set

    End Property

    Private _pocetSpotovDen As Integer
    <ShowInGrid>
    <DXDisplayNameAttribute(GetType(tVypocetSpotu), "EcoSunDataRes", "PocetSpotovDen", "Počet spotov za deň")>
    Public Property PocetSpotovDen As Integer
        Get
            Return _pocetSpotovDen
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)(NameOf(PocetSpotovDen), _pocetSpotovDen, value)
        End Set
    End Property

    ''' <summary>
    ''' The base constructor attaches the new object to the given session, so that session's commit
    ''' saves it.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Overridden to return String.Empty whatever the field values are.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
