' Defines a group of components tied to one catalogue item, persisted through the XpoEcoSunRocna
' base, with a name that doubles as its log text.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun),
 TypTabulky(TypTabulkyAttribute.Ciselnik.VadzaTriedit),
 NazovTabulky("Skupina komponentov", "Skupiny komponentov")>
Public Class tKomponentSkupina
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Both shared form types are marked NonPersistent and hold only a Type, no data of the group.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Property Katalog() As tKatalog
        Get
            Return _katalog
        End Get
        Set(ByVal value As tKatalog)
            SetPropertyValue(Of tKatalog)("Katalog", _katalog, value)
        End Set
    End Property
    Private _katalog As tKatalog

    ''' <summary>
    ''' Size(50) caps the name column at 50 characters.
    ''' </summary>
    <DXDisplayName(GetType(tHS), "EcoSunDataRes", "Nazov", "Názov"), Size(50)>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property
    Private _nazov As String

    <DXDisplayName(GetType(tHS), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the name itself, so an unnamed group logs nothing.
            Return Nazov
        End Get
    End Property

End Class
