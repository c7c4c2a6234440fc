''' <summary>
''' Collects the items of one payment under an ID given at construction, along with header, footer
''' and seller text and a lazily created Platidla for the payments. Each item added through
''' PolozkaPridat has its price rounded, and SumaCelkom is then recomputed over the whole list.
''' Obsah returns the live list, so items added to it directly are not reflected in SumaCelkom until
''' the next PolozkaPridat. UhradaFaUzatvorit copies the ID into XML and returns it.
''' </summary>
Public Class UhradaFaMulti

    Private _Hlavicka As String

    ''' <summary>Text hlavicky</summary>
    Public Property Hlavicka As String
        Get
            If String.IsNullOrEmpty(_Hlavicka) Then Return String.Empty
            ' Null or empty gives an empty string; otherwise leading and trailing CR and LF
            ' characters are stripped, while other whitespace stays.
            Return _Hlavicka.Trim(vbCrLf.ToCharArray)
        End Get
        Set(NovaHodnota As String)
            _Hlavicka = NovaHodnota
        End Set
    End Property

    Private _Pata As String

    ''' <summary>Text paty</summary>
    Public Property Pata As String
        Get
            If String.IsNullOrEmpty(_Pata) Then Return String.Empty
            ' Same handling as Hlavicka: empty for null, with surrounding CR and LF removed.
            Return _Pata.Trim(vbCrLf.ToCharArray)
        End Get
        Set(NovaHodnota As String)
            _Pata = NovaHodnota
        End Set
    End Property

    Public Property Predavac As String

#Region "Polozka UFA"
    Public Structure PolozkaUFA
        Public Text As String
        Public Cena As Decimal
        ''' <summary>
        ''' Keeps the price as passed, while Cena holds it rounded to two decimals.
        ''' </summary>
        Public JednotkovaCena As Decimal
        Public Poznamka As String
    End Structure
#End Region

    ''' <summary>
    ''' Prva veta ako ID,nieco,tu koncime
    ''' </summary>
    ''' <remarks>ID pri Sendout</remarks>
    Private _ID As String = ""

    ''' <summary>Vrati ID </summary>
    Public ReadOnly Property ID As String
        Get
            Return _ID
        End Get
    End Property

    Private _Obsah As List(Of PolozkaUFA) = Nothing

    ''' <summary>Sarm polozkam</summary>
    Public ReadOnly Property Obsah As List(Of PolozkaUFA)
        Get
            Return _Obsah
        End Get
    End Property

    Private _fisc As FM

    ''' <summary>Objekt FM</summary>
    Private ReadOnly Property Fisc As FM
        Get
            Return _fisc
        End Get
    End Property

    ''' <summary>Vrati skupu pre UAF</summary>
    Private _XML As String = ""

    ''' <summary>Vrati skupu pre UAF</summary>
    Public ReadOnly Property XML As String
        Get
            Return _XML
        End Get
    End Property


    Private _SumaCelkom As Decimal = 0

    ''' <summary>Suma celkom</summary>
    Public ReadOnly Property SumaCelkom As Decimal
        Get
            Return _SumaCelkom
        End Get
    End Property

    ''' <summary>Pocet polozieka</summary>
    Public ReadOnly Property PolozkyPocet As Integer
        Get
            Return Obsah.Count
        End Get
    End Property

    ''' <summary>
    ''' Rebuilt from zero over the whole list on each call, so the total always matches the stored
    ''' Cena values at that moment.
    ''' </summary>
    Private Sub SumaPocitaj()
        _SumaCelkom = 0
        For Each p In Obsah
            _SumaCelkom += p.Cena
        Next
    End Sub

    Private _Platidla As Platidla

    Public ReadOnly Property Platidla As Platidla
        Get
            ' Created on first access; the constructor does not create it.
            If _Platidla Is Nothing Then _Platidla = New Platidla
            Return _Platidla
        End Get
    End Property

    Public Sub New(ID As String, Fiscal As FM)
        _ID = ID
        _fisc = Fiscal
        _Obsah = New List(Of PolozkaUFA)
    End Sub

    Public Sub PolozkaPridat(Text As String, Cena As Decimal, Poznamka As String)
        Dim pol As PolozkaUFA = Nothing

        pol.Text = Text
        pol.JednotkovaCena = Cena
        ' SumaCelkom adds up this rounded value, not JednotkovaCena.
        pol.Cena = Ostatne.Round(Cena, 2)
        pol.Poznamka = Poznamka

        Obsah.Add(pol)
        SumaPocitaj()
    End Sub

    Public Function UhradaFaUzatvorit(Hlavicka As String, Pata As String, Predavac As String) As String
        ' XML takes the ID value, and the same string is returned.
        _XML = Me.ID
        Return Me.XML
    End Function

End Class
