' Defines the persistent XPO class for an address, with every field stored through
' SetPropertyValue so the session tracks each change. InfoOsoba ties the address to its owning
' tMelvavelInfoOsoba through a two-way association whose other end is that class's aggregated
' AdrseyInfo collection. CelaAdresa is never stored. XPO computes it from Ulica, Supisne,
' Orientacne, PSC, Mesto and Stat.Stat through a criteria expression, so the same text can be
' evaluated in memory and used in grids. tMelvavelInfoOsoba also points at addresses one way
' through AdrseaTrvalPobytu and AdrseaPrechPobytu, and its OnDeleting removes those addresses.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

''' <summary>
''' Address record of a member. Each address belongs to at most one tMelvavelInfoOsoba through InfoOsoba,
''' and CelaAdresa joins the parts into one line.
''' </summary>
Public Class tMelvavelInfoAdresa
    Inherits XpoEcoSun
#Region "Konstruktor"
    ''' <summary>
    ''' These are shared, so one value serves every instance. NonPersistent keeps XPO from mapping
    ''' them, and nothing in this class assigns them.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type
    Public Sub New(session As UnitOfWorkEcoSun)
        ' DirectCast to the base session type selects the base constructor that takes a
        ' UnitOfWorkSun. It is a reference conversion, so the same session object is passed on.
        MyBase.New(DirectCast(session, UnitOfWorkSun))
    End Sub
#End Region

    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "LogString", "LogString")>
    Public ReadOnly Overrides Property LogString As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' XPO pairs the two ends by this string, so it must be identical to the name on
    ''' tMelvavelInfoOsoba.AdrseyInfo. Setting this reference also keeps that collection in step.
    ''' </summary>
    <Association("OsobaInfo-InfoAdresa")>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "InfoOsoba", "Info Osoba")>
    Public Property InfoOsoba As tMelvavelInfoOsoba
        Get
            Return _InfoOsoba
        End Get
        Set(value As tMelvavelInfoOsoba)
            ' SetPropertyValue compares the values, stores the new one in _InfoOsoba and raises
            ' the change under the name "InfoOsoba". That string must equal the property name so
            ' change tracking reports the right member.
            SetPropertyValue(Of tMelvavelInfoOsoba)("InfoOsoba", _InfoOsoba, value)
        End Set
    End Property
    Private _InfoOsoba As tMelvavelInfoOsoba

    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "TypAdresy", "Typ adresy")>
    Public Property TypAdresy As EnumTypAdresyInfo
        Get
            Return _typAdresy
        End Get
        Set(value As EnumTypAdresyInfo)
            ' A new address holds the enum's zero value until this is set.
            SetPropertyValue("TypAdresy", _typAdresy, value)
        End Set
    End Property
    Private _typAdresy As EnumTypAdresyInfo

    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "OidMelvavelOsoby", "Oid Melvavel osoby")>
    Public Property OidMelvavelOsoby() As Guid
        Get
            Return _eOidMelvavelOsoby
        End Get
        Set(ByVal value As Guid)
            ' This is a plain Guid column with no association. Setting InfoOsoba does not fill it,
            ' and changing it does not move the address to another person.
            SetPropertyValue(Of Guid)("OidMelvavelOsoby", _eOidMelvavelOsoby, value)
        End Set
    End Property
    Private _eOidMelvavelOsoby As Guid

    ''' <summary>
    ''' Size sets the stored column length. Supisne and Orientacne carry no Size attribute, so they
    ''' get XPO's default string length.
    ''' </summary>
    <Size(80)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "Ulica", "Ulica")>
    Public Property Ulica As String
        Get
            Return _Ulica
        End Get
        Set(value As String)
            SetPropertyValue("Ulica", _Ulica, value)
        End Set
    End Property
    Private _Ulica As String

    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "Supisne", "Súpisné")>
    Public Property Supisne() As String
        Get
            Return _supisne
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Supisne", _supisne, value)
        End Set
    End Property
    Private _supisne As String

    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tAdresa), "EcoSunDataRes", "Orientacne", "Orientacne")>
    Public Property Orientacne As String
        Get
            Return _orientacne
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Orientacne", _orientacne, value)
        End Set
    End Property
    Private _orientacne As String

    <Size(50)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "Mesto", "Mesto")>
    Public Property Mesto As String
        Get
            Return _Mesto
        End Get
        Set(value As String)
            SetPropertyValue("Mesto", _Mesto, value)
        End Set
    End Property
    Private _Mesto As String

    <Size(8)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "PSC", "PSČ")>
    Public Property PSC As String
        Get
            Return _PSC
        End Get
        Set(value As String)
            SetPropertyValue("PSC", _PSC, value)
        End Set
    End Property
    Private _PSC As String

    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "Stat", "Štát")>
    Public Property Stat As tStat
        Get
            ' CelaAdresa reads Stat.Stat. An address with no tStat, or whose Stat text is empty,
            ' gets no trailing country part.
            Return _Stat
        End Get
        Set(value As tStat)
            SetPropertyValue("Stat", _Stat, value)
        End Set
    End Property
    Private _Stat As tStat

    <Size(50)>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property
    Private _Popis As String

    <Size(50)>
    <ShowInGrid()>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "Okres", "Okres")>
    Public Property Okres As String
        Get
            Return _Okres
        End Get
        Set(value As String)
            SetPropertyValue("Okres", _Okres, value)
        End Set
    End Property
    Private _Okres As String

    <Size(50)>
    <ShowInGrid()>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "Kraj", "Kraj")>
    Public Property Kraj As String
        Get
            Return _Kraj
        End Get
        Set(value As String)
            SetPropertyValue("Kraj", _Kraj, value)
        End Set
    End Property
    Private _Kraj As String

    ''' <summary>
    ''' The street part appears only when Ulica is set. It is trimmed Ulica, then a space and
    ''' Supisne, a '/' only when both numbers exist, then Orientacne (with its own leading space
    ''' when Supisne is empty), then ', '. Next come trimmed PSC plus a space, Mesto untrimmed, and
    ''' ', ' plus Stat.Stat. Example: Ulica 'A', Supisne '12', Orientacne '3', PSC '100', Mesto 'B',
    ''' Stat 'C' gives 'A 12/3, 100 B, C'. With Ulica empty, both numbers are dropped, giving '100
    ''' B, C'.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Ulica),'',concat(concat(trim(Ulica),IIf(IsNullOrEmpty(Supisne),'',concat(' ',trim(Supisne),IIf(IsNullOrEmpty(Orientacne),'','/'))),IIf(IsNullOrEmpty(Orientacne),'',concat(IIf(IsNullOrempty(Supisne),' ',''),trim(Orientacne)))),', ')), IIf(IsNullOrEmpty(PSC),'',concat(trim(PSC),' ')), IIf(IsNullOrEmpty(Mesto),'',Mesto), IIf(IsNullOrEmpty(Stat.Stat),'',concat(', ',Stat.Stat)))")>
    <ShowInGrid(InGrid.Show)>
    <DXDisplayNameAttribute(GetType(tMelvavelInfoAdresa), "EcoSunDataRes", "CelaAdresa", "Celá adresa")>
    Public ReadOnly Property CelaAdresa As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression above against this object's
            ' current values, so the result reflects edits that are not yet saved.
            Return EvaluateAlias("CelaAdresa").ToString
        End Get
    End Property
End Class
