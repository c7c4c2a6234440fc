' Defines a persistent XPO code-list record for EcoSun with a two-character code, a short text and
' an unlimited-length full text, each stored through SetPropertyValue so changes are tracked.
' Unlike the similar code lists, its constructor takes a UnitOfWorkEcoSun directly, so callers
' must pass that type rather than a plain Session. LogString reports the short text.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Dosiahnuté vzdelanie", "Dosiahnuté vzdelania")>
Public Class tDosiahnuteVzdelanie : Inherits Data.XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _dosiahnuteVzdelanieKod As String

''' <summary>
''' Size(2) restricts the code column to two characters.
''' </summary>
<Size(2)>
<ShowInGrid(InGrid.Show), DXDisplayName(GetType(tDosiahnuteVzdelanie), "EcoSunDataRes", "DosiahnuteVzdelanieKod", "Kód dosiahnuté vzdelanie")>
Public Property DosiahnuteVzdelanieKod As String
    Get
        Return _dosiahnuteVzdelanieKod
    End Get
    Set(ByVal value As String)
        SetPropertyValue(Of String)(NameOf(DosiahnuteVzdelanieKod), _dosiahnuteVzdelanieKod, value)
    End Set
End Property

    Private _dosiahnuteVzdelanie As String
    <ShowInGrid(InGrid.Show), System.ComponentModel.DXDisplayName(GetType(tDosiahnuteVzdelanie), "EcoSunDataRes", "DosiahnuteVzdelanie", "Dosiahnute vzdelanie")>
    Public Property DosiahnuteVzdelanie As String
        Get
            Return _dosiahnuteVzdelanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DosiahnuteVzdelanie), _dosiahnuteVzdelanie, value)
        End Set
    End Property
    Private _dosiahnuteVzdelaniePlny As String
    ''' <summary>
    ''' Size(SizeAttribute.Unlimited) maps the full description to a text column with no length cap,
    ''' instead of the default bounded string column.
    ''' </summary>
    <ShowInGrid(InGrid.Show), Size(SizeAttribute.Unlimited), System.ComponentModel.DXDisplayName(GetType(tDosiahnuteVzdelanie), "EcoSunDataRes", "DosiahnuteVzdelaniePlny", "Dosiahnute vzdelanie (plný popis)")>
    Public Property DosiahnuteVzdelaniePlny As String
        Get
            Return _dosiahnuteVzdelaniePlny
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(DosiahnuteVzdelaniePlny), _dosiahnuteVzdelaniePlny, value)
        End Set
    End Property

<System.ComponentModel.DXDisplayName(GetType(tDosiahnuteVzdelanie), "EcoSunDataRes", "LogString", "LogString")>
Public Overrides ReadOnly Property LogString As String
    Get
        ' Returns Nothing while the short text is unset.
        Return DosiahnuteVzdelanie
    End Get
End Property
End Class
