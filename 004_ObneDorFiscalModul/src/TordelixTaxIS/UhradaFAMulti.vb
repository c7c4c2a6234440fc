' Collects payment items. Each PolozkaPridat call appends an item whose Cena is rounded to two
' decimals, then recomputes SumaCelkom from the whole list. Header and footer text are stored as
' given and read back without surrounding line breaks. Platidla is created on first access.
' Closing copies ID into XML and returns it.
Imports System.Xml.Serialization

Namespace KasoTaxIS
Public Class UhradaFaMulti
    ''' <summary> ID transakcie plátobnej brány zo zákazníckeho QR kódu </summary>
    Public Property QrKodTransakciaId As String
    ''' <summary> Dátum a čas transakcie plátobnej brány zo zákazníckeho QR kódu </summary>
    Public Property QrKodTransakciaDatum As DateTime
    ''' <summary> Suma transakcie plátobnej brány zo zákazníckeho QR kódu </summary>
    Public Property QrKodTransakciaSuma As Decimal

    Private _Hlavicka As String
    Public Property Hlavicka As String
        Get
            ' Null or empty reads as an empty string; otherwise leading and trailing CR and LF are
            ' removed, so vbCrLf & "Text" & vbCrLf reads as "Text".
            If String.IsNullOrEmpty(_Hlavicka) Then Return String.Empty
            Return _Hlavicka.Trim(Chr(13), Chr(10))
        End Get
        Set(value As String)
            _Hlavicka = value
        End Set
    End Property

    Private _Pata As String
    Public Property Pata As String
        Get
            If String.IsNullOrEmpty(_Pata) Then Return String.Empty
            Return _Pata.Trim(Chr(13), Chr(10))
        End Get
        Set(value As String)
            _Pata = value
        End Set
    End Property

    Public Property Predavac As String
    Public ReadOnly Property ID As String = ""
    Public ReadOnly Property Obsah As List(Of PolozkaUFA) = Nothing
    Private ReadOnly Property Fisc As FM
    Public ReadOnly Property XML As String = ""
    Public ReadOnly Property SumaCelkom As Decimal = 0
    Public ReadOnly Property PolozkyPocet As Integer
        Get
            Return Obsah.Count
        End Get
    End Property

    Private Sub SumaPocitaj()
        ' The total is rebuilt from zero over every item, so it equals the sum of the rounded Cena
        ' values.
        _SumaCelkom = 0
        For Each Deaktivovanapolozka As UhradaFaMulti.PolozkaUFA In Obsah
            _SumaCelkom += Deaktivovanapolozka.Cena
        Next
    End Sub

    Private _Platidla As Platidla = Nothing
    Public ReadOnly Property Platidla As Platidla
        Get
            ' Created on first read and reused afterwards.
            If _Platidla Is Nothing Then _Platidla = New Platidla
            Return _Platidla
        End Get
    End Property

    Public Sub New(ID As String, Fiscal As FM)
        _ID = ID
        _Fisc = Fiscal
        _Obsah = New List(Of PolozkaUFA)
    End Sub

    Public Sub PolozkaPridat(ByVal Text As String, ByVal Cena As Decimal, ByVal Poznamka As String)
        Dim NewPolozka As New PolozkaUFA
        NewPolozka.Text = Text
        ' JednotkovaCena keeps the exact value, while Cena gets two decimals, for example 12.346
        ' becomes 12.35.
        NewPolozka.JednotkovaCena = Cena

        NewPolozka.Cena = Round(Cena, 2)

        NewPolozka.Poznamka = Poznamka
        Obsah.Add(NewPolozka)
        Call SumaPocitaj()
    End Sub
    Public Function UhradaFaUzatvorit(ByVal Hlavicka As String, ByVal Pata As String, ByVal Predavac As String) As String
        ' Only ID is copied into XML; the three parameters do not change Hlavicka, Pata or
        ' Predavac.
        _XML = ID
        Return XML
    End Function

    Public Structure PolozkaUFA
        Public Text As String
        Public Cena As Decimal
        Public JednotkovaCena As Decimal
        Public Poznamka As String
    End Structure

End Class
End Namespace
