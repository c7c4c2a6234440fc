Imports ObneDor.FiscalModul.Emulator.Extensions

Namespace Data
Public Class PokladnicnyDokladBuilder

#Region "Mem"
    Private ReadOnly _pokladnaNastavenie As IPokladnaNastavenie
    ''' <summary>
    ''' Only the zero rate is present at the start. Until NastavDPH runs, DajDPH returns zero for A,
    ''' B and C, so all VAT totals stay zero.
    ''' </summary>
    Private ReadOnly _sadzbyDane As New Dictionary(Of TypSadzbaDane, Decimal) From {
            {TypSadzbaDane.Sadzba0, Decimal.Zero}
            }

    Private _typDokladu As TypDokladu
    Private _referencia As String

    Private ReadOnly _polozky As New List(Of TovarovaPolozka)
    Private _sumaCelkom As Decimal
    Private _sumaCelkomA As Decimal
    Private _sumaCelkomB As Decimal
    Private _sumaCelkomC As Decimal
    Private _sumaCelkom0 As Decimal
    Private _sumaDphA As Decimal
    Private _sumaDphB As Decimal
    Private _sumaDphC As Decimal
    Private _sumaBezDphA As Decimal
    Private _sumaBezDphB As Decimal
    Private _sumaBezDphC As Decimal

    Private _textHlavicky As String
    Private _textPaticky As String

    ''' <summary>
    ''' The tender object is created on first use and cleared by VynulujPlatby. It is handed to the
    ''' issued receipt as the same object.
    ''' </summary>
    Private _Platidla As Platidla
    Public ReadOnly Property Platidla As Platidla
        Get
            If _Platidla Is Nothing Then
                _Platidla = New Platidla()
            End If
            Return _Platidla
        End Get
    End Property

#End Region

#Region "Konstruktor"
    Public Sub New(aPokladnaNastavenie As IPokladnaNastavenie)
        _pokladnaNastavenie = aPokladnaNastavenie
    End Sub

#End Region

#Region "Vlastnosti"
    Public ReadOnly Property Polozky As IReadOnlyCollection(Of TovarovaPolozka)
        Get
            Return _polozky
        End Get
    End Property

    ''' <summary>
    ''' This counts every kind of item, including notes and zero-priced ones, so True does not mean
    ''' the total is non-zero.
    ''' </summary>
    Public ReadOnly Property MamPolozky As Boolean
        Get
            Return Polozky.Count > 0
        End Get
    End Property

    Public ReadOnly Property SumaCelkom As Decimal
            Get
                Return _sumaCelkom
            End Get
        End Property

    Public ReadOnly Property SumaCelkomA As Decimal
        Get
            Return _sumaCelkomA
        End Get
    End Property

    Public ReadOnly Property SumaCelkomB As Decimal
            Get
                Return _sumaCelkomB
            End Get
        End Property

    Public ReadOnly Property SumaCelkomC As Decimal
            Get
                Return _sumaCelkomC
            End Get
        End Property

    Public ReadOnly Property SumaCelkom0 As Decimal
            Get
                Return _sumaCelkom0
            End Get
        End Property

    Public ReadOnly Property SumaDphA As Decimal
        Get
            Return _sumaDphA
        End Get
    End Property

    Public ReadOnly Property SumaDphB As Decimal
            Get
                Return _sumaDphB
            End Get
        End Property

    Public ReadOnly Property SumaDphC As Decimal
            Get
                Return _sumaDphC
            End Get
        End Property

    Public ReadOnly Property SumaBezDphA As Decimal
        Get
            Return _sumaBezDphA
        End Get
    End Property

    Public ReadOnly Property SumaBezDphB As Decimal
            Get
                Return _sumaBezDphB
            End Get
        End Property

    Public ReadOnly Property SumaBezDphC As Decimal
            Get
                Return _sumaBezDphC
            End Get
        End Property
#End Region


    ''' <summary>
    ''' Nastavi typ dokladu
    ''' </summary>
    Public Sub NastavTypDokladu(aTypDokladu As TypDokladu, Optional aReferencia As String = Nothing)
        _typDokladu = aTypDokladu
        _referencia = aReferencia
    End Sub

    ''' <summary>
    ''' Nastavi textove hlavicky a paticky pokladnicneho dokladu
    ''' </summary>
    Public Sub NastavTextHlavickyPaticky(aTextHlavicky As String, aTextPaticky As String)
        _textHlavicky = aTextHlavicky
        _textPaticky = aTextPaticky
    End Sub

    ''' <summary>
    ''' Nastavi DPH pre polozky PD
    ''' </summary>
    ''' <param name="danA">Suma pre sadzbu A</param>
    ''' <param name="danB">Suma pre sadzbu B</param>
    ''' <param name="danC">Suma pre sadzbu C</param>
    ''' <param name="dan0">Suma pre sadzbu 0</param>
    Public Sub NastavDPH(danA As Decimal, danB As Decimal, danC As Decimal, dan0 As Decimal)
        ' The indexer adds or overwrites each key, so calling this again replaces all four rates.
        ' It should run before items are added, because totals use the rates current at the time
        ' each item is added.
        _sadzbyDane(TypSadzbaDane.SadzbaA) = danA
        _sadzbyDane(TypSadzbaDane.SadzbaB) = danB
        _sadzbyDane(TypSadzbaDane.SadzbaC) = danC
        _sadzbyDane(TypSadzbaDane.Sadzba0) = dan0
    End Sub

    Public Function DajDPH(sadzbaDane As TypSadzbaDane) As Decimal
        Dim result As Decimal
        ' A rate missing from the dictionary counts as zero VAT instead of throwing.
        Return If(Me._sadzbyDane.TryGetValue(sadzbaDane, result), result, Decimal.Zero)
    End Function

    ''' <summary>
    ''' Prida tovarovu polozku
    ''' </summary>
    ''' <param name="id">Unikatne ID tovarovej polozky</param>
    ''' <param name="nazov">Nazov tovarovej polozky</param>
    ''' <param name="mnozstvo">Mnozstvo</param>
    ''' <param name="mernaJednotka">Merna jednotka polozky</param>
    ''' <param name="jednotkovaCena">Jednotkova cena (bez zliav)</param>
    ''' <param name="sadzbaDane">Sadzba dane</param>
    ''' <param name="cena">Suma z polozky vratane DPH (jednotkovaCena * mnozstvo + individualne zlavy)</param>
    ''' <param name="poznamka">Znacka kategorie produktu (Nepovina polozka)</param>
    ''' <returns></returns>
    Public Function PridajTovarovuPolozku(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, sadzbaDane As TypSadzbaDane, cena As Decimal, Optional poznamka As String = "") As Boolean

        Dim validacneUdaje As IValidujData() = {ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)}
        ' If any field fails validation, nothing is added and False is returned.
        If Not Validacia.Validuj(validacneUdaje) Then
            Return False
        End If

        PridajPolozku(TypPolozka.Normalna, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, sadzbaDane, cena, poznamka)

        Return True
    End Function

    ''' <summary>
    ''' Prida stornovaciu polozku
    ''' </summary>
    ''' <param name="id">Unikatne ID tovarovej polozky</param>
    ''' <param name="nazov">Nazov tovarovej polozky</param>
    ''' <param name="mnozstvo">Mnozstvo</param>
    ''' <param name="mernaJednotka">Merna jednotka polozky</param>
    ''' <param name="jednotkovaCena">Jednotkova cena (bez zliav)</param>
    ''' <param name="sadzbaDane">Sadzba dane</param>
    ''' <param name="cena">Suma z polozky vratane DPH (jednotkovaCena * mnozstvo + individualne zlavy)</param>
    ''' <param name="referenciaVratenie">Referencny udaj vratenia</param>
    ''' <param name="poznamka">Znacka kategorie produktu (Nepovina polozka)</param>
    ''' <returns></returns>
    Public Function PridajStorno(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, sadzbaDane As TypSadzbaDane, cena As Decimal, referenciaVratenie As String, Optional poznamka As String = "") As Boolean

        Dim validacneUdaje As IValidujData() = {ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.ReferenciaValidacia, referenciaVratenie)}
        If Validacia.Validuj(validacneUdaje) Then

            PridajPolozku(TypPolozka.Storno, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, sadzbaDane, cena, poznamka, referenciaVratenie)

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Prida zapornu polozku
    ''' </summary>
    ''' <param name="id">Unikatne ID tovarovej polozky</param>
    ''' <param name="nazov">Nazov tovarovej polozky</param>
    ''' <param name="mnozstvo">Mnozstvo</param>
    ''' <param name="mernaJednotka">Merna jednotka polozky</param>
    ''' <param name="jednotkovaCena">Jednotkova cena (bez zliav)</param>
    ''' <param name="sadzbaDane">Sadzba dane</param>
    ''' <param name="cena">Suma z polozky vratane DPH (jednotkovaCena * mnozstvo + individualne zlavy)</param>
    ''' <param name="poznamka">Znacka kategorie produktu (Nepovina polozka)</param>
    ''' <returns></returns>
    Public Function PridajZapornuPolozku(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, sadzbaDane As TypSadzbaDane, cena As Decimal, Optional poznamka As String = "") As Boolean

        Dim validacneUdaje As IValidujData() = {ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)}
        If Validacia.Validuj(validacneUdaje) Then

            PridajPolozku(TypPolozka.Zaporna, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, sadzbaDane, cena, poznamka)

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Prida polozku predstavujucu zlavu
    ''' </summary>
    ''' <param name="id">Unikatne ID tovarovej polozky</param>
    ''' <param name="nazov">Nazov tovarovej polozky</param>
    ''' <param name="mnozstvo">Mnozstvo</param>
    ''' <param name="mernaJednotka">Merna jednotka polozky</param>
    ''' <param name="jednotkovaCena">Jednotkova cena (bez zliav)</param>
    ''' <param name="sadzbaDane">Sadzba dane</param>
    ''' <param name="cena">Suma z polozky vratane DPH (jednotkovaCena * mnozstvo + individualne zlavy)</param>
    ''' <param name="poznamka">Znacka kategorie produktu (Nepovina polozka)</param>
    ''' <returns></returns>
    Public Function PridajZlavu(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, sadzbaDane As TypSadzbaDane, cena As Decimal, Optional poznamka As String = "") As Boolean

        Dim validacneUdaje As IValidujData() = {ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)}
        If Validacia.Validuj(validacneUdaje) Then

            PridajPolozku(TypPolozka.Zlava, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, sadzbaDane, cena, poznamka)

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Prida polozku predstavjuca prirazku
    ''' </summary>
    ''' <param name="id">Unikatne ID tovarovej polozky</param>
    ''' <param name="nazov">Nazov tovarovej polozky</param>
    ''' <param name="mnozstvo">Mnozstvo</param>
    ''' <param name="mernaJednotka">Merna jednotka polozky</param>
    ''' <param name="jednotkovaCena">Jednotkova cena (bez zliav)</param>
    ''' <param name="sadzbaDane">Sadzba dane</param>
    ''' <param name="cena">Suma z polozky vratane DPH (jednotkovaCena * mnozstvo + individualne zlavy)</param>
    ''' <param name="poznamka">Znacka kategorie produktu (Nepovina polozka)</param>
    ''' <returns></returns>
    Public Function PridajPrirazku(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, sadzbaDane As TypSadzbaDane, cena As Decimal, Optional poznamka As String = "") As Boolean

        Dim validacneUdaje As IValidujData() = {ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)}
        If Validacia.Validuj(validacneUdaje) Then

            PridajPolozku(TypPolozka.Prirazka, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, sadzbaDane, cena, poznamka)

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    '''Prida polozku vratneho obalu
    ''' </summary>
    ''' <param name="id">Unikatne ID tovarovej polozky</param>
    ''' <param name="nazov">Nazov tovarovej polozky</param>
    ''' <param name="mnozstvo">Mnozstvo</param>
    ''' <param name="mernaJednotka">Merna jednotka polozky</param>
    ''' <param name="jednotkovaCena">Jednotkova cena (bez zliav)</param>
    ''' <param name="cena">Suma z polozky vratane DPH (jednotkovaCena * mnozstvo + individualne zlavy)</param>
    ''' <param name="poznamka">Znacka kategorie produktu (Nepovina polozka)</param>
    ''' <returns></returns>
    Public Function PridajVratnyObal(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, cena As Decimal, Optional poznamka As String = "") As Boolean

        ' This check comes first and reads the register setting, so a deposit item is refused
        ' while that setting is off, even when all other fields are valid.
        Dim validacneUdaje As IValidujData() = {ValidujData(Of Boolean).Vytvor(AddressOf Validacia.VratnyObalValidacia, _pokladnaNastavenie.JeMoznyPredajVratneObaly),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)}
        If Validacia.Validuj(validacneUdaje) Then

            ' A deposit item is always zero-rated, so it counts toward SumaCelkom0 and never
            ' toward VAT.
            PridajPolozku(TypPolozka.VratnyObal, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, TypSadzbaDane.Sadzba0, cena, poznamka)

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Prida polozku predstavjuca opravu pri blokovani
    ''' </summary>
    ''' <param name="id">Unikatne ID tovarovej polozky</param>
    ''' <param name="nazov">Nazov tovarovej polozky</param>
    ''' <param name="mnozstvo">Mnozstvo</param>
    ''' <param name="mernaJednotka">Merna jednotka polozky</param>
    ''' <param name="jednotkovaCena">Jednotkova cena (bez zliav)</param>
    ''' <param name="sadzbaDane">Sadzba dane</param>
    ''' <param name="cena">Suma z polozky vratane DPH (jednotkovaCena * mnozstvo + individualne zlavy)</param>
    ''' <param name="poznamka">Znacka kategorie produktu (Nepovina polozka)</param>
    ''' <returns></returns>
    Public Function PridajOpravaPriBlokovani(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, sadzbaDane As TypSadzbaDane, cena As Decimal, Optional poznamka As String = "") As Boolean

        Dim validacneUdaje As IValidujData() = {ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                         ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)}
        If Validacia.Validuj(validacneUdaje) Then

            PridajPolozku(TypPolozka.OpravaPriBlokovani, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, sadzbaDane, cena, poznamka)

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Prida polozku predstavjuca poznamku zadanu cez klavesnicu pokladnicneho asistenta
    ''' </summary>
    ''' <param name="id">Unikatne ID tovarovej polozky</param>
    ''' <param name="nazov">Nazov tovarovej polozky</param>
    ''' <returns></returns>
    Public Function PridajPoznamku(id As String, nazov As String) As Boolean

        Dim validacneUdaje As IValidujData() = {ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                         ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov)}
        If Validacia.Validuj(validacneUdaje) Then

            ' A note has zero quantity, price and rate. It does not change any sum, but it does
            ' count for MamPolozky.
            PridajPolozku(TypPolozka.Poznamka, id, nazov)

        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Prida typ platidla pre PD
    ''' </summary>
    ''' <param name="suma">Suma dokladu</param>
    ''' <param name="sposobPlatby">Sposob platby</param>
    Public Function PridajPlatbu(ByVal suma As Decimal, Optional ByVal sposobPlatby As SposobPlatby = SposobPlatby.Karta) As Boolean
        ' A payment method not listed here records nothing, yet the function still returns True.
        ' Card is the default.
        Select Case sposobPlatby
            Case SposobPlatby.Hotovost
                Me.Platidla.PridatHotovost(suma)
            Case SposobPlatby.Karta
                Me.Platidla.PridatKarta(suma)
            Case SposobPlatby.QrKod
                Me.Platidla.PridatQrKod(suma)
            Case SposobPlatby.GastroListok
                Me.Platidla.PridatGastroListok(suma)
            Case SposobPlatby.Poukazka
                Me.Platidla.PridatPoukazka(suma)
            Case SposobPlatby.Kupon
                Me.Platidla.PridatKupon(suma)
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Prida vydavok v hotovosti
    ''' </summary>
    ''' <param name="suma">Suma dokladu</param>
    Public Function PridajVydavok(ByVal suma As Decimal, Optional ByVal sposobPlatby As SposobPlatby = SposobPlatby.Hotovost) As Boolean
        ' Every amount is booked as a cash expense through PridatVydavok, whatever sposobPlatby
        ' holds.
        Me.Platidla.PridatVydavok(suma)
        Return True
    End Function

    ''' <summary>
    ''' Prida platbu
    ''' </summary>
    ''' <param name="suma">Suma dokladu</param>
    ''' <param name="sposobPlatby">Sposob platby</param>
    Public Function PridajPlatbaTransakciu(ByVal suma As Decimal, Optional ByVal sposobPlatby As SposobPlatby = SposobPlatby.Hotovost) As Boolean
        ' This branches the same way as PridajPlatbu, but cash is the default here.
        Select Case sposobPlatby
            Case SposobPlatby.Hotovost
                Me.Platidla.PridatHotovost(suma)
            Case SposobPlatby.Karta
                Me.Platidla.PridatKarta(suma)
            Case SposobPlatby.QrKod
                Me.Platidla.PridatQrKod(suma)
            Case SposobPlatby.GastroListok
                Me.Platidla.PridatGastroListok(suma)
            Case SposobPlatby.Poukazka
                Me.Platidla.PridatPoukazka(suma)
            Case SposobPlatby.Kupon
                Me.Platidla.PridatKupon(suma)
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Vrati prepocitany pokladnicny doklad
    ''' </summary>
    ''' <param name="identifikacneUdaje">Identifikacne udaje prevodky</param>
    ''' <param name="datumVytvorenia">Datum vystavenia</param>
    ''' <param name="poradoveCislo">Poradove cislo</param>
    ''' <returns>Pokladnicny doklad</returns>
    Public Function VytvorPokladnicnyDoklad(identifikacneUdaje As IdentifikacneUdajePodnikatela, datumVytvorenia As DateTime, poradoveCislo As UInteger, rezim As eEmulatorRezim) As PokladnicnyDoklad

        ' If no payment was recorded, the whole total is booked as cash. This means a receipt is
        ' never issued without tenders.
        If Not Me.Platidla.Pouzite Then
            Me.Platidla.Inicializacia(Me.SumaCelkom)
            Me.Platidla.PridatHotovost(Me.SumaCelkom)
        End If

        ' ToList gives the receipt its own list, so clearing the builder afterwards does not empty
        ' an issued receipt. A new upper-case GUID is generated on each call, so two calls never
        ' share an identifier.
        Dim doklad As New PokladnicnyDoklad(_typDokladu, _referencia, identifikacneUdaje, datumVytvorenia, poradoveCislo, Polozky.ToList, DajSadzbyDPH(), Me.Platidla, Guid.NewGuid().ToString().ToUpper(), _pokladnaNastavenie.NeplatnyDoklad, _textHlavicky, _textPaticky, rezim)

        Return doklad
    End Function

    Public Sub PlatidlaInicializacia(celkom As Decimal)
        Me.Platidla.Inicializacia(celkom)
    End Sub

    Public Sub VynulujPlatby()
        Me.Platidla.Reset()
    End Sub

    ''' <summary>
    ''' This resets the document type to PredajnyDoklad and clears items, totals and payments.
    ''' Header and footer texts and VAT rates are kept for the next receipt.
    ''' </summary>
    Public Sub Vynuluj()
        Me._typDokladu = TypDokladu.PredajnyDoklad
        Me._referencia = String.Empty
        Me._polozky.Clear()
        Me.VynulujSumyPolozky()
        Me.VynulujPlatby()
    End Sub

    ''' <summary>
    ''' Every public add method passes through here, and only after its validation has passed. A
    ''' failed validation leaves the items and totals unchanged.
    ''' </summary>
    Private Sub PridajPolozku(typ As TypPolozka, id As String, nazov As String, Optional mnozstvo As Decimal = 0D, Optional mernaJednotka As String = "", Optional jednotkovaCena As Decimal = 0D, Optional sadzbaDane As TypSadzbaDane = TypSadzbaDane.Sadzba0, Optional cena As Decimal = 0D,
                             Optional poznamka As String = "",
                             Optional referenciaVratenie As String = "")
        Me._polozky.Add(New TovarovaPolozka(typ, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, sadzbaDane, cena, poznamka, referenciaVratenie))
        ' Totals are recomputed after every add, so the Suma properties are always in step with
        ' Polozky.
        Prepocitaj()
    End Sub

    Private Sub VynulujSumyPolozky()
        ' For a Decimal, Nothing is zero.
        Me._sumaCelkom = Nothing
        Me._sumaCelkomA = Nothing
        Me._sumaCelkomB = Nothing
        Me._sumaCelkomC = Nothing
        Me._sumaCelkom0 = Nothing
        Me._sumaDphA = Nothing
        Me._sumaDphB = Nothing
        Me._sumaDphC = Nothing
        Me._sumaBezDphA = Nothing
        Me._sumaBezDphB = Nothing
        Me._sumaBezDphC = Nothing
    End Sub

    ''' <summary>
    ''' This rebuilds every total from scratch over all items, so the order in which items were
    ''' added does not affect the result. It runs only from PridajPolozku. Changing rates through
    ''' NastavDPH does not update totals already computed until the next item is added.
    ''' </summary>
    Private Sub Prepocitaj()

        VynulujSumyPolozky()

        ' The grand total and the per-rate totals are kept to six places. Only VAT and net amounts
        ' are cut to two places.
        _sumaCelkom = (From p In _polozky Select p.CenaSumar).Sum().Zaokruhli(6)

        ' Only rates that occur among the items produce a group. Totals for rates with no items
        ' stay at zero, because they were cleared just before.
        For Each dphSkupina In _polozky.GroupBy(Function(p) p.SadzbaDane).Select(Function(d) New With {.SadzbaDane = d.Key, .Celkom = d.Sum(Function(p) p.CenaSumar).Zaokruhli(6)})
            Dim celkom = dphSkupina.Celkom
            Dim dph = PocitajDph(celkom, DajDPH(dphSkupina.SadzbaDane))

            Select Case dphSkupina.SadzbaDane
                Case TypSadzbaDane.SadzbaA
                    Me._sumaCelkomA = celkom
                    Me._sumaDphA = dph
                Case TypSadzbaDane.SadzbaB
                    Me._sumaCelkomB = celkom
                    Me._sumaDphB = dph
                Case TypSadzbaDane.SadzbaC
                    Me._sumaCelkomC = celkom
                    Me._sumaDphC = dph
                ' Sadzba0 and any other rate not listed land here. VAT is never computed into a
                ' field for this group.
                Case Else
                    Me._sumaCelkom0 = celkom
            End Select
        Next

        'zaokruhlenie na 2 desatinne miesta
        Me._sumaBezDphA = (Me._sumaCelkomA - Me._sumaDphA).Zaokruhli(2)
        ' Net per rate is the rate total minus its VAT, rounded to two places. With 12.00 at 20
        ' and DphZHora set, that is 12.00 − 2.00 = 10.00.
        Me._sumaBezDphB = (Me._sumaCelkomB - Me._sumaDphB).Zaokruhli(2)
        Me._sumaBezDphC = (Me._sumaCelkomC - Me._sumaDphC).Zaokruhli(2)

    End Sub

    ''' <summary>
    ''' This is computed from the current rates when the receipt is issued, not from the stored
    ''' totals. If rates changed after the last item was added, these figures can differ from the
    ''' SumaDph properties.
    ''' </summary>
    Private Function DajSadzbyDPH() As List(Of SadzbaDPH)
        Dim zoznam = _polozky.GroupBy(Function(p) p.SadzbaDane).Select(
            Function(d)
                Dim percento = DajDPH(d.Key)
                Dim cena = d.Sum(Function(p) p.CenaSumar).Zaokruhli(6)
                Dim dph = PocitajDph(cena, percento)
                ' The net here is not rounded, unlike the SumaBezDph fields. A note item adds a
                ' zero-rated group with a zero total.
                Return New SadzbaDPH(d.Key.DajTypSadzbaDaneId(), percento, cena - dph, dph)
            End Function)

        ' The entries are ordered by Sadzba, so the order does not depend on the order of items.
        Return zoznam.OrderBy(Function(s) s.Sadzba).ToList()
    End Function

    Private Function PocitajDph(hodnota As Decimal, dph As Decimal) As Decimal

        ' A zero rate gives zero VAT in both modes, so zero-rated items never add to any VAT
        ' total.
        If dph = 0 Then
            Return Decimal.Zero
        End If

        ' When DphZHora is set, the amount is treated as gross and the VAT is taken out of it. For
        ' example, 12.00 at 20 gives 12 × 20/120 = 2.00, leaving 10.00 net. Otherwise the rate is
        ' applied to the amount as given, so 12.00 at 20 gives 2.40. The result is rounded to two
        ' places.
        Return If(Me._pokladnaNastavenie.DphZHora, hodnota * (dph / (100D + dph)), hodnota * (dph / 100D)).Zaokruhli(2)
    End Function

End Class
End Namespace
