' Stores one link record joining a tCennik to an organization and to a prevádzka. Each setter goes
' through SetPropertyValue on the unit of work passed to the constructor, so the XPO session
' tracks every change for the next commit. The price list side is bound by the Cennik-Organizacia
' association. The organization and prevádzka are each kept twice: once as an object reference and
' once as a bare Guid column.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.OasisPelvino)> _
<NazovTabulky("Cenník organizácie", "Cenníky organizácie")> _
Public Class tCennikOrganizacia
    Inherits XpoEcoSunRocna

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Fieldy"

    Private _nazov As String
    <Size(200)> _
    <ComponentModel.DXDisplayName(GetType(tCennikOrganizacia), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Carries the Cennik-Organizacia association, so XPO keeps this reference in step with the
    ''' collection on tCennik that declares the same association name.
    ''' </summary>
    Private _cennik As tCennik
    <Association("Cennik-Organizacia")> _
    <ComponentModel.DXDisplayName(GetType(tCennikOrganizacia), "EcoSunDataRes", "Cennik", "Cenník")> _
    Public Property Cennik() As tCennik
        Get
            Return _cennik
        End Get
        Set(ByVal value As tCennik)
            SetPropertyValue(Of tCennik)("Cennik", _cennik, value)
        End Set
    End Property

    Private _Organizacia As tOrganizacia
    <ComponentModel.DXDisplayName(GetType(tCennikOrganizacia), "EcoSunDataRes", "Organizacia", "Organizácia")> _
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _Organizacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Separate Guid column next to Organizacia. No code here copies Organizacia.Oid into it, so
    ''' callers must keep the two values consistent themselves.
    ''' </summary>
    Private _organizaciaOid As Guid
    Public Property OrganizaciaOid As Guid
        Get
            Return _organizaciaOid
        End Get
        Set(value As Guid)
            SetPropertyValue("OrganizaciaOid", _organizaciaOid, value)
        End Set
    End Property

    Private _Prevadzka As tPrevadzka
    <ComponentModel.DXDisplayName(GetType(tCennikOrganizacia), "EcoSunDataRes", "Prevadzka", "Prevádzka")> _
    Public Property Prevadzka() As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(ByVal value As tPrevadzka)
            SetPropertyValue(Of tPrevadzka)("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    ''' <summary>
    ''' Like OrganizaciaOid, this Guid is independent of the Prevadzka reference, and assigning
    ''' Prevadzka leaves it unchanged.
    ''' </summary>
    Private _PrevadzkaOid As Guid
    Public Property PrevadzkaOid As Guid
        Get
            Return _PrevadzkaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("PrevadzkaOid", _PrevadzkaOid, value)
        End Set
    End Property

#End Region

#Region "Ostatné"

    ''' <summary>
    ''' Nazov serves as the log text, so a record with no Nazov logs an empty value.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property

#End Region

End Class
