' Keeps the state of the last warehouse selection and the entries of a warehouse list.
' VyberSkladuHelper holds the chosen warehouse Oid and whether loading has run. Each ListSklad
' entry is shown as its number and name, and FindByNazov matches that same text, so a shown string
' can be traced back to its entry.
Option Compare Text

Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Udrzuje hodnoty posledneho vyberu skladu,
''' ci boli data nacitane a podobne
''' </summary>
Public Class VyberSkladuHelper
    Inherits Nastavenia

    Private _mamNacitane As Boolean = False
    Public Property MamNacitane As Boolean
        Get
            Return _mamNacitane
        End Get
        Set(ByVal value As Boolean)
            _mamNacitane = value
        End Set
    End Property
    Private _VybranySkladOid As Guid
    Public Property VybranySkladOid As Guid
        Get
            Return _VybranySkladOid
        End Get
        Set(ByVal value As Guid)
            _VybranySkladOid = value
        End Set
    End Property

    Public Overrides Sub Nacitaj()
        MyBase.Nacitaj()
        ' Set only after the base load returns, so an exception there leaves the flag False.
        _mamNacitane = True
    End Sub

End Class

''' <summary>
''' Jeden zaznam na batch load custom control
''' </summary>
Public Class ListSklad
    Public Cislo As String = ""
    Public Nazov As String = ""
    Public Oid As Guid
    Public Neviazany As Boolean
    Public Vsetky As Boolean

    Public Overrides Function ToString() As String
        Return Cislo + " " + Nazov
    End Function

    ''' <summary>
    ''' The first match wins; Nothing means no entry has that Oid.
    ''' </summary>
    Public Shared Function FindByOid(ByVal zoznam As List(Of ListSklad), ByVal Oid As Guid) As ListSklad
        For Each item In zoznam
            If item.Oid = Oid Then
                Return item
            End If
        Next
        Return Nothing
    End Function
    Public Shared Function FindByNazov(ByVal zoznam As List(Of ListSklad), ByVal Nazov As String) As ListSklad
        For Each item In zoznam
            ' Option Compare Text makes this match case-insensitive: with Cislo "01" and Nazov
            ' "Sklad", both "01 Sklad" and "01 SKLAD" match.
            If (item.Cislo + " " + item.Nazov) = Nazov Then
                Return item
            End If
        Next
        Return Nothing
    End Function
End Class


End Namespace
