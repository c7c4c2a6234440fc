' Defines a department with a sort order, code, name, responsible user and kitchen printer name,
' persisted through XpoEcoSun. Through iPoradie it exposes its sort order, so code that orders by
' that interface can sort departments, and its name is its log text.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun),
 TypTabulky(TypTabulkyAttribute.Ciselnik.VadzaTriedit),
 NazovTabulky("Oddelenie", "Oddelenia")>
Public Class tOddelenie
    Inherits XpoEcoSun
    Implements iPoradie

    Public Shared EditForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>Poradie riadku slúži pre triedenie položiek</summary>
    <Indexed, DXDisplayName(GetType(tKategoriaKarty5), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), GroupField("Systémové polia")>
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            ' The sort order is a Decimal, so a row can be placed between two others, e.g. 1.5
            ' between 1 and 2, without renumbering; the column is indexed.
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
    Private _PoradieRiadku As Decimal

    ''' <summary>
    ''' Size(100) caps the code at 100 characters.
    ''' </summary>
    <Size(100), DXDisplayName(GetType(tKategoriaKarty5), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Kod", _kod, value)
        End Set
    End Property
    Private _kod As String

    <DXDisplayName(GetType(tKategoriaKarty5), "EcoSunDataRes", "Nazov", "Názov"), ShowInGrid(InGrid.Visible)>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property
    Private _nazov As String

    ''' <summary>
    ''' Only a link to a user object is kept; setting it to Nothing leaves the department with no
    ''' responsible user.
    ''' </summary>
    <DXDisplayName(GetType(tOddelenie), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    Public Property Zodpovedny As tUzivatel
        Get
            Return _zodpovedny
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(Of tUzivatel)("Zodpovedny", _zodpovedny, value)
        End Set
    End Property
    Private _zodpovedny As tUzivatel

    ''' <summary>
    ''' The printer is stored only as a name, as plain text without a Size attribute, so XPO's
    ''' default string length applies.
    ''' </summary>
    <DXDisplayName(GetType(tOddelenie), "EcoSunDataRes", "KuchynaTlaciaren", "Kuchyňa - názov tlačiarne")>
    Public Property KuchynaTlaciaren As String
        Get
            Return _KuchynaTlaciaren
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("KuchynaTlaciaren", _KuchynaTlaciaren, value)
        End Set
    End Property
    Private _KuchynaTlaciaren As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property
End Class
