' Represents one recipient of a postal mailing. It is tied to its tPostMailing through the
' "PostMailing-Adresati" association and can point at an organization, an establishment, a person
' and an address. Its log text is the full address, or an empty string when no address is set.
Imports DevExpress.Xpo

Imports DevExpress.Printing

Imports ObneDor.Fw.Data
Imports System.ComponentModel

Imports ObneDor.Fw.Base
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Adresát", "Adresáti")> _
Public Class tPostAdresat
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Form"
    ''' <summary>
    ''' Shared, non-persistent form types used for this record type as a whole, not per instance.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

#End Region

#Region "Properties"

    ''' <summary>
    ''' The owning end of the mailing's aggregated Adresati collection. Setting it moves the
    ''' recipient into that mailing's list, and its association name must match the one on
    ''' tPostMailing.
    ''' </summary>
    Dim _PostMailing As tPostMailing
    <Association("PostMailing-Adresati"), _
    DXDisplayName(GetType(tPostAdresat), "EcoSunDataRes", "PostMailing", "PostMailing"), _
    GroupField("Kategorizácia")> _
    Public Property PostMailing() As tPostMailing
        Get
            Return _PostMailing
        End Get
        Set(value As tPostMailing)
            SetPropertyValue("PostMailing", _PostMailing, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlike PostMailing, this and the following references carry no Association attribute, so the
    ''' referenced records expose no collection of recipients.
    ''' </summary>
    Dim _Organizacia As tOrganizacia
    <DXDisplayName(GetType(tPostAdresat), "EcoSunDataRes", "Organizacia", "Organizacia"), _
     GroupField("Kategorizácia"), _
     ClearReference()> _
    Public Property Organizacia() As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Organizacia", _Organizacia, value)
        End Set
    End Property

    Dim _Prevadzka As tPrevadzka
    <DXDisplayName(GetType(tPostAdresat), "EcoSunDataRes", "Prevadzka", "Prevadzka"), _
     GroupField("Kategorizácia"), _
     ClearReference()> _
    Public Property Prevadzka() As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    ''' <summary>
    ''' The person is held as a plain reference grouped under the same "Kategorizácia" heading as
    ''' the organization and establishment.
    ''' </summary>
    Dim _Osoba As tOsoba
    <DXDisplayName(GetType(tPostAdresat), "EcoSunDataRes", "Osoba", "Osoba"), _
     GroupField("Kategorizácia"), _
     ClearReference()> _
    Public Property Osoba() As tOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tOsoba)
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property

    ''' <summary>
    ''' The address drives LogString, and it is the only reference here outside the "Kategorizácia"
    ''' group.
    ''' </summary>
    Dim _Adresa As tAdresa
    <DXDisplayName(GetType(tPostAdresat), "EcoSunDataRes", "Adresa", "Adresa"), ClearReference()>
    Public Property Adresa() As tAdresa
        Get
            Return _Adresa
        End Get
        Set(value As tAdresa)
            SetPropertyValue("Adresa", _Adresa, value)
        End Set
    End Property

    Dim _Poznamka As String
    ''' <summary>
    ''' A 50-character note that stays out of grids.
    ''' </summary>
    <Size(50), ShowInGrid(InGrid.Nikde), DXDisplayName(GetType(tPostAdresat), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka() As String
        Get
            Return _Poznamka
        End Get
        Set(value As String)
            SetPropertyValue("Poznamka", _Poznamka, value)
        End Set
    End Property


    <DXDisplayName(GetType(tPostAdresat), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Checking for a missing address first means logging never dereferences Nothing and
            ' produces an empty string instead.
            If IsNothing(Adresa) Then
                Return String.Empty
            End If
            Return Adresa.CelaAdresa
        End Get
    End Property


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
