' Persistent lookup record that ties an organisation and a person to a workflow post, with a flag
' marking the approver as no longer valid. The two XPO associations need a matching association
' name on the tOrganizacia and tOsoba side, while Post is a plain reference with no association.
' Its log text is always empty.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.fw.base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
TypTabulky(TypTabulkyAttribute.Ciselnik.Ano),
NazovTabulky("WFS Osoba-Organizácia", "WFS Osoby-Organizácie")>
Public Class tWfsOsobaOrganizacia
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared type slots, not stored, common to all instances of this class.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "asociácie"
    Private _organizacia As tOrganizacia
    <Association("Organizacia-WfsOsoba")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _organizacia, value)
        End Set
    End Property

    Private _osoba As tOsoba
    <Association("WfsOsoba-Osoba")>
    Public Property Osoba As tOsoba
        Get
            Return _osoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(NameOf(Osoba), _osoba, value)
        End Set
    End Property

#End Region

    Private _post As tWfsPost
    Public Property Post As tWfsPost
        Get
            Return _post
        End Get
        Set(ByVal Value As tWfsPost)
            SetPropertyValue(NameOf(Post), _post, value)
        End Set
    End Property

    ''' <summary>
    ''' Shown as a grid column with a localized caption looked up in EcoSunDataRes under the key
    ''' Neplatny.
    ''' </summary>
    Private _neplatny As Boolean
    <ShowInGrid(InGrid.Yes),
    DXDisplayName(GetType(tWfsOsobaOrganizacia), "EcoSunDataRes", "Neplatny", "Neplatný schvaľovateľ")>
    Public Property Neplatny As Boolean
        Get
            Return _neplatny
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(NameOf(Neplatny), _neplatny, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
