' Defines two persistent XPO classes: tDotyk entries and the tDotykSkupina groups that hold them,
' with each group in turn pointing to a tDotykProfil. The one-to-many link between them is the
' "DotykSkupina-Dotyk" association, which is seen as Skupina on the entry side and as the Dotyky
' collection on the group side. Both classes carry a position, a name, a lazily loaded image and
' font and background colours. Every writable scalar or reference property goes through
' SetPropertyValue, so the owning unit of work sees the change. LogString reports the name.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.ECOSUN),
 NazovTabulky("Dotykový display", "Dotykový display"),
 ZachovatPriCisteni(eZachovat.Oid)>
Public Class tDotyk
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared and NonPersistent, so XPO maps no column for it and one value serves every instance
    ''' of the class.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The object is bound to the given EcoSun unit of work and is saved or discarded with it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _skupina As tDotykSkupina
    ''' <summary>
    ''' XPO pairs this reference with tDotykSkupina.Dotyky by the association name, so the string
    ''' must stay identical on both sides.
    ''' </summary>
    <Association("DotykSkupina-Dotyk"), DXDisplayName(GetType(tDotyk), "EcoSunDataRes", "Skupina", "Skupina")>
    Public Property Skupina() As tDotykSkupina
        Get
            Return _skupina
        End Get
        Set(ByVal value As tDotykSkupina)
            ' SetPropertyValue compares the old and new values, stores the new one into the
            ' backing field and raises the change notification that marks the object for saving.
            SetPropertyValue(Of tDotykSkupina)("Skupina", _skupina, value)
        End Set
    End Property

    Private _pozicia As Integer
    <DXDisplayName(GetType(tDotyk), "EcoSunDataRes", "Pozicia", "Pozícia")>
    Public Property Pozicia() As Integer
        Get
            Return _pozicia
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Pozicia", _pozicia, value)
        End Set
    End Property

    Private _nazov As String
    <DXDisplayName(GetType(tDotyk), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Only the identifier is stored, not a reference, so XPO keeps no association here and an
    ''' unset value reads as Guid.Empty.
    ''' </summary>
    Private _kartaOid As Guid
    <DXDisplayName(GetType(tDotyk), "EcoSunDataRes", "KartaOid", "Oid skladovej karty")>
    Public Property KartaOid() As Guid
        Get
            Return _kartaOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("KartaOid", _kartaOid, value)
        End Set
    End Property

    ''' <summary>
    ''' The Delayed attribute names the XPDelayedProperty field below, so the image bytes are
    ''' fetched only when Value is first read; renaming that field requires changing this string.
    ''' </summary>
    <Delayed("_Obrazok"),
     DXDisplayName(GetType(tDotyk), "EcoSunDataRes", "Obrazok", "Obrázok")>
    Public Property Obrazok() As Byte()
        Get
            Return _Obrazok.Value
        End Get
        Set(ByVal value As Byte())
            _Obrazok.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Must be created here, because both accessors dereference it without a null check.
    ''' </summary>
    Private _Obrazok As New XPDelayedProperty()

    Private _farba As System.Drawing.Color
    <DXDisplayName(GetType(tDotyk), "EcoSunDataRes", "Farba", "Farba písma")>
    <DevExpress.Xpo.ValueConverter(GetType(ColorValueConverter))>
    Public Property Farba() As System.Drawing.Color
        Get
            Return _farba
        End Get
        Set(ByVal value As System.Drawing.Color)
            SetPropertyValue(Of System.Drawing.Color)("Farba", _farba, value)
        End Set
    End Property

    Private _podklad As System.Drawing.Color
    <DXDisplayName(GetType(tDotyk), "EcoSunDataRes", "Podklad", "Farba pozadia")>
    <DevExpress.Xpo.ValueConverter(GetType(ColorValueConverter))>
    Public Property Podklad() As System.Drawing.Color
        Get
            Return _podklad
        End Get
        Set(ByVal value As System.Drawing.Color)
            SetPropertyValue(Of System.Drawing.Color)("Podklad", _podklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns Nazov directly, so it is Nothing while the name is unset.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property
End Class

<Aplikacia(eAplikaciaTyp.ECOSUN),
 NazovTabulky("Skupina pre dotykový display", "Skupiny pre dotykový display"),
ZachovatPriCisteni(eZachovat.Oid)>
Public Class tDotykSkupina
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Reference side of the "DotykProfil-Skupiny" association; the profile class must declare the
    ''' matching collection under the same name.
    ''' </summary>
    Private _profil As tDotykProfil
    <Association("DotykProfil-Skupiny"), DXDisplayName(GetType(tDotykSkupina), "EcoSunDataRes", "Profil", "Profil")>
    Public Property Profil() As tDotykProfil
        Get
            Return _profil
        End Get
        Set(ByVal value As tDotykProfil)
            SetPropertyValue(Of tDotykProfil)("Profil", _profil, value)
        End Set
    End Property

    Private _pozicia As Integer
    <DXDisplayName(GetType(tDotykSkupina), "EcoSunDataRes", "Pozicia", "Pozícia")>
    Public Property Pozicia() As Integer
        Get
            Return _pozicia
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Pozicia", _pozicia, value)
        End Set
    End Property

    Private _nazov As String
    <DXDisplayName(GetType(tDotykSkupina), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    <Delayed("_Obrazok"),
     DXDisplayName(GetType(tDotykSkupina), "EcoSunDataRes", "Obrazok", "Obrázok")>
    Public Property Obrazok() As Byte()
        Get
            Return _Obrazok.Value
        End Get
        Set(ByVal value As Byte())
            _Obrazok.Value = value
        End Set
    End Property

    Private _Obrazok As New XPDelayedProperty()

    Private _farba As System.Drawing.Color
    <DXDisplayName(GetType(tDotykSkupina), "EcoSunDataRes", "Farba", "Farba písma")>
    <DevExpress.Xpo.ValueConverter(GetType(ColorValueConverter))>
    Public Property Farba() As System.Drawing.Color
        Get
            Return _farba
        End Get
        Set(ByVal value As System.Drawing.Color)
            SetPropertyValue(Of System.Drawing.Color)("Farba", _farba, value)
        End Set
    End Property

    Private _podklad As System.Drawing.Color
    <DXDisplayName(GetType(tDotykSkupina), "EcoSunDataRes", "Podklad", "Farba pozadia")>
    <DevExpress.Xpo.ValueConverter(GetType(ColorValueConverter))>
    Public Property Podklad() As System.Drawing.Color
        Get
            Return _podklad
        End Get
        Set(ByVal value As System.Drawing.Color)
            SetPropertyValue(Of System.Drawing.Color)("Podklad", _podklad, value)
        End Set
    End Property

    ''' <summary>
    ''' The explicit tDotyk element type is needed because XPCollectionSun is not generic; adding an
    ''' entry to this collection sets that entry's Skupina.
    ''' </summary>
    <Association("DotykSkupina-Dotyk", GetType(tDotyk)),
    DXDisplayName(GetType(tDotykSkupina), "EcoSunDataRes", "Dotyky", "Dotyky")>
    Public ReadOnly Property Dotyky() As XPCollectionSun
        Get
            ' The string passed to GetCollection must equal the property name.
            Return GetCollection("Dotyky")
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property
End Class
