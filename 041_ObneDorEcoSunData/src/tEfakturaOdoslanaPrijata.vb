' Describes a NonPersistent object derived from XpoEcoSunRocna. It combines an e-invoice document
' type and a demo flag with two marking fields, a document number and a reference to a tDokladFS
' record. Values are set through SetPropertyValue, so bound grids see each change. Members marked
' ShowInGrid are the ones flagged for grid display. LogString identifies an instance by its Oid.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NonPersistent()>
Public Class tEfakturaOdoslanaPrijata
    Inherits XpoEcoSunRocna
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _typDokladu As eEfakturaTypDokladu
    <ShowInGrid()>
    <DXDisplayName(GetType(tEfakturaOdoslanaPrijata), "EcoSunDataRes", "TypDokladu", "Typ dokladu")>
    Public Property TypDokladu() As eEfakturaTypDokladu
        Get
            Return _typDokladu
        End Get
        Set(ByVal value As eEfakturaTypDokladu)
            SetPropertyValue("TypDokladu", _typDokladu, value)
        End Set
    End Property

    Private _demoRezim As Boolean
    <ShowInGrid()>
    <DXDisplayName(GetType(tEfakturaOdoslanaPrijata), "EcoSunDataRes", "DemoRezim", "Demo režim")>
    Public Property DemoRezim() As Boolean
        Get
            Return _demoRezim
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("DemoRezim", _demoRezim, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(100) and Indexed declare an indexed column up to 100 characters long. GroupField places
    ''' this field with OznacX under the Príznaky group.
    ''' </summary>
    Private _oznacVx As String
    <ShowInGrid()>
    <Indexed()>
    <Size(100)>
    <DXDisplayName(GetType(tEfakturaOdoslanaPrijata), "EcoSunDataRes", "OznacVx", "Označ V")>
    <GroupField("Príznaky")>
    Public Property OznacVx() As String
        Get
            Return _oznacVx
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OznacVx", _oznacVx, value)
        End Set
    End Property

    ''' <summary>
    ''' Declared with a one-character length, so it holds a single marker character.
    ''' </summary>
    Private _oznacX As String
    <ShowInGrid()>
    <Indexed()>
    <Size(1)>
    <DXDisplayName(GetType(tEfakturaOdoslanaPrijata), "EcoSunDataRes", "OznacX", "Označ X")>
    <GroupField("Príznaky")>
    Public Property OznacX() As String
        Get
            Return _oznacX
        End Get
        Set(ByVal value As String)
            SetPropertyValue("OznacX", _oznacX, value)
        End Set
    End Property

    Private _cisloDokladu As String
    <DXDisplayName(GetType(tEfakturaOdoslanaPrijata), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu() As String
        Get
            Return _cisloDokladu
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' NoForeignKey tells XPO not to create a database foreign-key constraint for this reference,
    ''' so the link exists only at object level.
    ''' </summary>
    Private _doklad As tDokladFS
    <DXDisplayName(GetType(tEfakturaOdoslanaPrijata), "EcoSunDataRes", "Doklad", "Doklad FS")>
    <NoForeignKey>
    Public Property Doklad() As tDokladFS
        Get
            Return _doklad
        End Get
        Set(ByVal value As tDokladFS)
            SetPropertyValue("Doklad", _doklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Uses the Oid, so log entries point to the exact instance.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Me.Oid.ToString
        End Get
    End Property

End Class
