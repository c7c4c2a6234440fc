Namespace ElcomComm
''' <summary>
''' Uhrada faktury v tomto zariadeni priebezne skladana.
''' </summary>
Friend Class UhradaFaMulti


    ''' <summary>
    ''' Vnutorna struktura pre dany paragon, v subore je v CSV
    ''' </summary>
    Friend Structure PolozkaUFA
        Public Text As String
        ''' <summary>
        ''' Cena is the rounded amount used for the total. JednotkovaCena keeps the value as passed
        ''' in.
        ''' </summary>
        Public Cena As Double
        Public JednotkovaCena As Double
        Public Poznamka As String
    End Structure


    ''' <summary>
    '''  Privatne premenne
    ''' </summary>
    Private _ID As String = ""
    Private _Obsah As List(Of PolozkaUFA) = Nothing
    Private _fisc As FM
    Private _XML As String = ""
    Private _SumaCelkom As Double = 0

    ''' <summary>
    '''  Unikatny identifikator paragonu
    ''' </summary>
    ReadOnly Property ID() As String
        Get
            Return _ID
        End Get
    End Property

    ''' <summary>
    '''  vnutorny druh obsahu pre pristup aj z celkoveho zoznamu
    ''' </summary>
    Friend ReadOnly Property Obsah() As List(Of PolozkaUFA)
        Get
            ' Lines changed directly through this list are left out of SumaCelkom until the next
            ' PolozkaPridat.
            Return _Obsah
        End Get
    End Property

    ''' <summary>
    '''  Pristup k fiskalu
    ''' </summary>
    Private ReadOnly Property Fisc() As FM
        Get
            Return _fisc
        End Get
    End Property

    ''' <summary>
    '''  Vygenerovane data v samotnom dokumente
    ''' </summary>
    ReadOnly Property XML() As String
        Get
            Return _XML
        End Get
    End Property

    ''' <summary>
    '''  Vrati celkovu sumu
    ''' </summary>
    ReadOnly Property SumaCelkom() As Double
        Get
            Return _SumaCelkom
        End Get
    End Property

    ''' <summary>
    ''' Vrati pocet polozok v bloku
    ''' </summary>
    Public ReadOnly Property PolozkyPocet() As Integer
        Get
            Return Obsah.Count
        End Get
    End Property


    ''' <summary>
    ''' Vypocitava aktualny stav dokladu
    ''' </summary>
    Private Sub SumaPocitaj()

        ' The total is a plain sum of Cena. Unlike Paragon, there is no VAT split and no six-place
        ' rounding, so binary noise can remain.
        _SumaCelkom = 0

        For Each _Substotovac In Obsah
            _SumaCelkom += _Substotovac.Cena
        Next


        ' Paragon.SumaPocitaj writes this same field, so the last recalculated document of either
        ' kind sets it.
        Fisc._ParagonPosledny_SumaCelkom = Me.SumaCelkom

    End Sub


    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <param name="ID">Identifikator dokladu</param>
    ''' <param name="Fiscal">Odkaz na fiskal</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal ID As String, ByVal Fiscal As FM)
        _ID = ID
        _fisc = Fiscal
        _Obsah = New List(Of PolozkaUFA)
    End Sub

    ''' <summary>
    ''' Prida polozku do bloku
    ''' </summary>
    ''' <param name="Text">Text polozky</param>
    ''' <param name="Cena">Cena polozky</param>
    ''' <param name="Poznamka">Poznamka</param>
    ''' <remarks></remarks>
    Public Sub PolozkaPridat(ByVal Text As String, ByVal Cena As Double, ByVal Poznamka As String)

        Dim _Polozka As New PolozkaUFA
        _Polozka.Text = Text
        _Polozka.JednotkovaCena = Cena
        ' Only Cena is rounded. A negative Cena is added as it is and lowers the total.
        _Polozka.Cena = Ostatne.Round(Cena, 2)
        _Polozka.Poznamka = Poznamka

        Obsah.Add(_Polozka)

        ' Recalculating after every add keeps SumaCelkom and the shared Fisc total current.
        SumaPocitaj()
    End Sub

    ''' <summary>
    ''' Uhradu faktury uzatvori
    ''' </summary>
    ''' <param name="Hlavicka"></param>
    ''' <param name="Pata"></param>
    ''' <param name="Predavac"></param>
    ''' <remarks></remarks>
    Public Function UhradaFaUzatvorit(ByVal Hlavicka As String, ByVal Pata As String, ByVal Predavac As String) As String
        Return String.Empty
    End Function

End Class

End Namespace
