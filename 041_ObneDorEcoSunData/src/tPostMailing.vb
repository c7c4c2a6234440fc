' Holds the header of a postal mailing: number, description, subject, author, creation time and
' category. It owns an aggregated list of tPostAdresat recipients. Deleting is refused while that
' list still has recipients, so recipients must be removed before their mailing can go.
Imports DevExpress.Xpo

Imports DevExpress.Printing

Imports ObneDor.Fw.Data
Imports System.ComponentModel

Imports ObneDor.Fw.Base
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Poštový mailing", "Poštové mailingy")> _
Public Class tPostMailing
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

#Region "Form"
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

#End Region

#Region "Properties"

    Dim _CisloMailingu As String
    ''' <summary>
    ''' The mailing number is at most 20 characters and is kept out of grids.
    ''' </summary>
    <Size(20), ShowInGrid(InGrid.Nikde), DXDisplayName(GetType(tPostMailing), "EcoSunDataRes", "CisloMailingu", "Číslo mailingu")>
    Public Property CisloMailingu() As String
        Get
            Return _CisloMailingu
        End Get
        Set(value As String)
            SetPropertyValue("CisloMailingu", _CisloMailingu, value)
        End Set
    End Property

    Dim _Popis As String
    <Size(50), ShowInGrid(InGrid.Nikde), DXDisplayName(GetType(tPostMailing), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property

    Dim _Predmet As String
    ''' <summary>
    ''' The subject has no Size attribute, so its length follows the default used by the mapping.
    ''' </summary>
    <DXDisplayName(GetType(tPostMailing), "EcoSunDataRes", "Predmet", "Predmet")>
    Public Property Predmet() As String
        Get
            Return _Predmet
        End Get
        Set(value As String)
            SetPropertyValue("Predmet", _Predmet, value)
        End Set
    End Property

    Dim _Vytvoril As tUzivatel
    ''' <summary>
    ''' A plain reference to the user who created the mailing. It carries no association, so users
    ''' have no collection of mailings.
    ''' </summary>
    <DXDisplayName(GetType(tPostMailing), "EcoSunDataRes", "Vytvoril", "Vytvoril")>
    Public Property Vytvoril() As tUzivatel
        Get
            Return _Vytvoril
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Vytvoril", _Vytvoril, value)
        End Set
    End Property

    Dim _DatumVytvorenia As DateTime
    ''' <summary>
    ''' Stored as a full DateTime and hidden from grids.
    ''' </summary>
    <ShowInGrid(InGrid.Nikde), DXDisplayName(GetType(tPostMailing), "EcoSunDataRes", "DatumVytvorenia", "Dátum vytvorenia")>
    Public Property DatumVytvorenia() As DateTime
        Get
            Return _DatumVytvorenia
        End Get
        Set(value As DateTime)
            SetPropertyValue("DatumVytvorenia", _DatumVytvorenia, value)
        End Set
    End Property

    Dim _Kategoria As tKategoriaMailingu
    ''' <summary>
    ''' The category is a plain reference grouped under "Kategorizácia", the same group tPostAdresat
    ''' uses for its references.
    ''' </summary>
    <DXDisplayName(GetType(tPostMailing), "EcoSunDataRes", "Kategoria", "Kategória"), _
     GroupField("Kategorizácia")> _
    Public Property Kategoria() As tKategoriaMailingu
        Get
            Return _Kategoria
        End Get
        Set(value As tKategoriaMailingu)
            SetPropertyValue("Kategoria", _Kategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' Pairs with tPostAdresat.PostMailing through the same association name. Aggregated marks
    ''' recipients as parts of the mailing, and the OnDeleting guard still blocks deletion while any
    ''' exist.
    ''' </summary>
    <Association("PostMailing-Adresati", GetType(tPostAdresat)),
    Aggregated(),
    DXDisplayName(GetType(tPostMailing), "EcoSunDataRes", "Adresati", "Adresáti")>
    Public ReadOnly Property Adresati() As XPCollectionSun
        Get
            Return CType(GetCollection("Adresati"), XPCollectionSun)
        End Get
    End Property


    <DXDisplayName(GetType(tPostMailing), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' VB string concatenation treats Nothing as empty. For example, number "M1" with no
            ' description logs as "M1, ".
            Return CisloMailingu & ", " & Popis
        End Get
    End Property

    ''' <summary>
    ''' Runs before the base deletion logic. Reading Adresati.Count loads the collection, and any
    ''' recipient raises ChangeForbidden with a resource message, aborting the delete before
    ''' MyBase.OnDeleting is reached.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Adresati.Count > 0 Then
            Throw New ChangeForbidden(Me.This, My.Resources.Resources.Nemôžete_vymazať_mailing_ktorý)
        End If
        MyBase.OnDeleting()
    End Sub

#End Region

#Region "Helper metods"

#End Region

#Region "Methods"
#End Region

#Region "Validator"
#End Region

#Region "Events"

#End Region

#Region "Shared methods"
#End Region
End Class
