' Collects items and payments for one receipt and then turns them into a PokladnicnyDoklad. Each
' Pridaj* item method builds an array of validators over its arguments. Only when
' Validacia.Validuj returns True does it add a TovarovaPolozka through PridajPolozku, which reruns
' Prepocitaj to rebuild the per-VAT-index totals and SumaCelkom from scratch. Payment methods
' route amounts into a lazily created Platidla. VytvorPokladnicnyDoklad ends the flow by recording
' a cash payment of the total if none was recorded, then validating the item list. Vynuluj returns
' the builder to its empty state for the next receipt.
Imports ObneDor.FiscalModul.FiskalPRO.Extensions

Namespace Data
    Public Class PokladnicnyDokladBuilder

        ''' <summary>
        ''' Register settings, read for the returnable-packaging permission in PridajVratnyObal and
        ''' the VAT-from-top flag in PocitajDph.
        ''' </summary>
        Private ReadOnly _pokladnaNastavenie As IPokladnaNastavenie
        ''' <summary>
        ''' Taken once in the constructor and not touched by Vynuluj, so every receipt from this
        ''' builder carries the same identity value.
        ''' </summary>
        Private ReadOnly _identifikacneUdajePodnikatela As IdentifikacneUdajePodnikatela
        ''' <summary>
        ''' Holds the enum's default value until NastavTypDokladu or Vynuluj sets it; Vynuluj sets
        ''' PredajnyDoklad.
        ''' </summary>
        Private _typDokladu As TypDokladu
        Private _referencia As String
        Private ReadOnly _polozky As List(Of TovarovaPolozka)
        Private ReadOnly _polozkyDph As PolozkaDphDictionary
        ''' <summary>
        ''' Written only by Prepocitaj and Vynuluj, always as a full recomputation, never adjusted
        ''' incrementally.
        ''' </summary>
        Private _sumaCelkom As Decimal
        Private _textHlavicky As String
        Private _textPaticky As String


        Private _Platidla As Platidla
        ''' <summary>
        ''' Created on first read, so this property never returns Nothing. Every payment method and
        ''' VytvorPokladnicnyDoklad go through it rather than the field.
        ''' </summary>
        Public ReadOnly Property Platidla As Platidla
            Get
                If _Platidla Is Nothing Then
                    _Platidla = New Platidla
                End If
                Return _Platidla
            End Get
        End Property

        ''' <summary>
        ''' Starts with an empty item list and VAT dictionary. Platidla stays unallocated until
        ''' first accessed.
        ''' </summary>
        Public Sub New(aPokladna As Pokladna)
            _polozky = New List(Of TovarovaPolozka)
            _polozkyDph = New PolozkaDphDictionary
            _pokladnaNastavenie = aPokladna
            _identifikacneUdajePodnikatela = aPokladna.IdentifikacneUdajePodnikatela
        End Sub

        ''' <summary>
        ''' Returns the live internal list, so it reflects later additions and Vynuluj's Clear.
        ''' </summary>
        Public ReadOnly Property Polozky As IReadOnlyCollection(Of TovarovaPolozka)
            Get
                Return _polozky
            End Get
        End Property

        ''' <summary>
        ''' The builder's own mutable dictionary. Prepocitaj clears and refills it on every item
        ''' added, so any outside edits are lost at the next addition.
        ''' </summary>
        Public ReadOnly Property PolozkyDph As PolozkaDphDictionary
            Get
                Return _polozkyDph
            End Get
        End Property

        ''' <summary>
        ''' Counts every kind of line, including notes added by PridajPoznamku.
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

        Public ReadOnly Property TextHlavicky As String
            Get
                Return _textHlavicky
            End Get
        End Property

        Public ReadOnly Property TextPaticky As String
            Get
                Return _textPaticky
            End Get
        End Property

        ''' <summary>
        ''' The reference is kept alongside the type until Vynuluj resets both, to PredajnyDoklad
        ''' and an empty string.
        ''' </summary>
        Public Sub NastavTypDokladu(aTypDokladu As TypDokladu, aReferencia As String)
            _typDokladu = aTypDokladu
            _referencia = aReferencia
        End Sub

        Public Sub NastavTextHlavickyPaticky(aTextHlavicky As String, aTextPaticky As String)
            _textHlavicky = aTextHlavicky
            _textPaticky = aTextPaticky
        End Sub

        ''' <summary>
        ''' cena is the line total rounded to two places, e.g. 2.5 × 1.20 gives 3.00. It is only
        ''' passed to CenaValidacia; the item itself is built from mnozstvo and jednotkovaCena. If
        ''' any check fails, nothing is added and the result is False.
        ''' </summary>
        Public Function PridajTovarovuPolozku(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, dphIndex As Char, poznamka As String) As Boolean
            Dim cena = Ostatne.Round(mnozstvo * jednotkovaCena, 2)
            Dim validacneData As IValidujData() = {
                ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)
                }
            If Validacia.Validuj(validacneData) Then
                PridajPolozku(TypPolozka.Normalna, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, dphIndex, poznamka, String.Empty)
            Else
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Same checks as a normal item plus ReferenciaValidacia on referenciaVratenie, which is
        ''' stored on the item. Storno falls into Prepocitaj's Case Else, so its amount is
        ''' subtracted from its VAT bucket.
        ''' </summary>
        Public Function PridajStorno(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, dphIndex As Char, referenciaVratenie As String, poznamka As String) As Boolean
            Dim cena = Ostatne.Round(mnozstvo * jednotkovaCena, 2)
            Dim validacneData As IValidujData() = {
                ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena),
                ValidujData(Of String).Vytvor(AddressOf Validacia.ReferenciaValidacia, referenciaVratenie)
                }
            If Validacia.Validuj(validacneData) Then
                PridajPolozku(TypPolozka.Storno, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, dphIndex, poznamka, referenciaVratenie)
            Else
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' A fixed marker text is passed in the referenciaVratenie slot rather than a reference.
        ''' Zaporna lines are subtracted in Prepocitaj.
        ''' </summary>
        Public Function PridajZapornuPolozku(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, dphIndex As Char, poznamka As String) As Boolean
            Dim cena = Ostatne.Round(mnozstvo * jednotkovaCena, 2)
            Dim validacneData As IValidujData() = {
                ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)
                }
            If Validacia.Validuj(validacneData) Then
                PridajPolozku(TypPolozka.Zaporna, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, dphIndex, poznamka, "  ***záporná položka")
            Else
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Zlava lines are subtracted from their VAT bucket in Prepocitaj and carry an empty return
        ''' reference.
        ''' </summary>
        Public Function PridajZlavu(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, dphIndex As Char, poznamka As String) As Boolean
            Dim cena = Ostatne.Round(mnozstvo * jednotkovaCena, 2)
            Dim validacneData As IValidujData() = {
                ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)
                }
            If Validacia.Validuj(validacneData) Then
                PridajPolozku(TypPolozka.Zlava, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, dphIndex, poznamka, String.Empty)
            Else
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Prirazka is one of the three types Prepocitaj adds rather than subtracts; a fixed marker
        ''' text goes in the reference slot.
        ''' </summary>
        Public Function PridajPrirazku(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, dphIndex As Char, poznamka As String) As Boolean
            Dim cena = Ostatne.Round(mnozstvo * jednotkovaCena, 2)
            Dim validacneData As IValidujData() = {
                ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)
                }
            If Validacia.Validuj(validacneData) Then
                PridajPolozku(TypPolozka.Prirazka, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, dphIndex, poznamka, "  ***prirážka položka")
            Else
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' The first validator receives the register's JeMoznyPredajVratneObaly flag, so the
        ''' register setting takes part in the same Validuj call as the item data. The VAT index is
        ''' fixed to "D". The type is ObalVratenie, which Prepocitaj subtracts; ObalPredaj is the
        ''' additive packaging type, and no method here creates it.
        ''' </summary>
        Public Function PridajVratnyObal(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, poznamka As String) As Boolean
            Dim cena = Ostatne.Round(mnozstvo * jednotkovaCena, 2)
            Dim validacneData As IValidujData() = {
                ValidujData(Of Boolean).Vytvor(AddressOf Validacia.VratnyObalValidacia, _pokladnaNastavenie.JeMoznyPredajVratneObaly),
                ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)
                }
            If Validacia.Validuj(validacneData) Then
                PridajPolozku(TypPolozka.ObalVratenie, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, "D"c, poznamka, String.Empty)
            Else
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' OpravaPriBlokovani lines are subtracted in Prepocitaj and get a fixed marker text in the
        ''' reference slot.
        ''' </summary>
        Public Function PridajOpravaPriBlokovani(id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, dphIndex As Char, poznamka As String) As Boolean
            Dim cena = Ostatne.Round(mnozstvo * jednotkovaCena, 2)
            Dim validacneData As IValidujData() = {
                ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.MnozstvoValidacia, mnozstvo),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.JednotkovaCenaValidacia, jednotkovaCena),
                ValidujData(Of Decimal).Vytvor(AddressOf Validacia.CenaValidacia, cena)
                }
            If Validacia.Validuj(validacneData) Then
                PridajPolozku(TypPolozka.OpravaPriBlokovani, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, dphIndex, poznamka, "  ***opravná položka")
            Else
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Only id and name are validated; the amount goes through unchecked. The line is a
        ''' Normalna item with quantity 1, no unit and VAT index "E", so it adds its amount to the
        ''' total.
        ''' </summary>
        Public Function PridajUhradaFaPolozku(id As String, nazov As String, jednotkovaCena As Decimal, poznamka As String) As Boolean
            Dim cena = Ostatne.Round(1 * jednotkovaCena, 2)
            Dim validacneData As IValidujData() = {
                ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov)
                }
            If Validacia.Validuj(validacneData) Then
                PridajPolozku(TypPolozka.Normalna, id, nazov, 1, String.Empty, jednotkovaCena, "E"c, poznamka, String.Empty)
            Else
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Adds a Normalna-free Poznamka line with zero quantity and price under VAT index "C".
        ''' Prepocitaj creates a bucket for every index it meets, so a note alone still creates a
        ''' "C" entry in PolozkyDph.
        ''' </summary>
        Public Function PridajPoznamku(id As String, nazov As String) As Boolean
            Dim validacneData As IValidujData() = {
                ValidujData(Of String).Vytvor(AddressOf Validacia.IdValidacia, id),
                ValidujData(Of String).Vytvor(AddressOf Validacia.NazovValidacia, nazov)
                }
            If Validacia.Validuj(validacneData) Then
                PridajPolozku(TypPolozka.Poznamka, id, nazov, 0, String.Empty, 0, "C"c, String.Empty, String.Empty)
            Else
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Dispatches the amount to the Platidla bucket matching the payment method. A method not
        ''' listed in the Select records nothing, and the function always returns True.
        ''' </summary>
        Public Function PridajPlatbu(suma As Decimal, Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost) As Boolean
            Select Case sposobPlatby
                Case SposobPlatby.Hotovost
                    Platidla.PridatHotovost(suma)
                Case SposobPlatby.Karta
                    Platidla.PridatKarta(suma)
                Case SposobPlatby.QR
                    Platidla.PridatQR(suma)
                Case SposobPlatby.GastroListok
                    Platidla.PridatGastroListok(suma)
                Case SposobPlatby.Poukazka
                    Platidla.PridatPoukazka(suma)
                Case SposobPlatby.Kupon
                    Platidla.PridatKupon(suma)
            End Select
            Return True
        End Function

        ''' <summary>
        ''' The amount always goes to PridatVydavok, whatever sposobPlatby is; always returns True.
        ''' </summary>
        Public Function PridajVydavok(suma As Decimal, Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost) As Boolean
            Platidla.PridatVydavok(suma)
            Return True
        End Function

        ''' <summary>
        ''' Same dispatch as PridajPlatbu, always returning True.
        ''' </summary>
        Public Function PridajPlatbaTransakciu(suma As Decimal, Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost) As Boolean
            Select Case sposobPlatby
                Case SposobPlatby.Hotovost
                    Platidla.PridatHotovost(suma)
                Case SposobPlatby.Karta
                    Platidla.PridatKarta(suma)
                Case SposobPlatby.QR
                    Platidla.PridatQR(suma)
                Case SposobPlatby.GastroListok
                    Platidla.PridatGastroListok(suma)
                Case SposobPlatby.Poukazka
                    Platidla.PridatPoukazka(suma)
                Case SposobPlatby.Kupon
                    Platidla.PridatKupon(suma)
            End Select
            Return True
        End Function

        ''' <summary>
        ''' The caller supplies the total. VytvorPokladnicnyDoklad makes this call itself with
        ''' SumaCelkom when no payment was recorded.
        ''' </summary>
        Public Sub PlatidlaInicializacia(celkom As Decimal)
            Platidla.Inicializacia(celkom)
        End Sub

        Public Sub VynulujPlatby()
            Platidla.Reset()
        End Sub

        ''' <summary>
        ''' Clears everything except the register and identity. PolozkyDph and Platidla are cleared
        ''' in place, not replaced, so a receipt built earlier sees its VAT totals and payments
        ''' cleared too. Its item list was copied by ToList and survives.
        ''' </summary>
        Public Sub Vynuluj()
            _typDokladu = TypDokladu.PredajnyDoklad
            _referencia = String.Empty
            _polozky.Clear()
            _polozkyDph.Clear()
            _sumaCelkom = 0
            VynulujPlatby()
            _textHlavicky = String.Empty
            _textPaticky = String.Empty
        End Sub

        ''' <summary>
        ''' When Platidla.Pouzite is False, the whole SumaCelkom is recorded as cash. For example,
        ''' items totalling 12.40 with no recorded payment give a 12.40 cash payment. If
        ''' PolozkyValidacia then fails, the result is Nothing, but that cash entry stays in
        ''' Platidla.
        ''' </summary>
        Public Function VytvorPokladnicnyDoklad(datumVytvorenia As Date, Optional sumaPlatby As Decimal = 0, Optional sposobPlatby As SposobPlatby = SposobPlatby.Hotovost) As PokladnicnyDoklad
            If Not Platidla.Pouzite Then
                Platidla.Inicializacia(SumaCelkom)
                Platidla.PridatHotovost(SumaCelkom)
            End If
            Dim validacneData As IValidujData() = {
                ValidujData(Of IReadOnlyCollection(Of TovarovaPolozka)).Vytvor(AddressOf Validacia.PolozkyValidacia, Polozky)
                }
            If Validacia.Validuj(validacneData) Then
                ' Polozky.ToList hands the receipt a copy of the item list, while PolozkyDph and
                ' Platidla are the builder's own instances.
                Dim pd = New PokladnicnyDoklad(_typDokladu, _referencia, _identifikacneUdajePodnikatela, datumVytvorenia, Polozky.ToList, PolozkyDph, Platidla, _textHlavicky, _textPaticky)
                Return pd
            Else
                Return Nothing
            End If
        End Function

        Private Sub PridajPolozku(typ As TypPolozka, id As String, nazov As String, mnozstvo As Decimal, mernaJednotka As String, jednotkovaCena As Decimal, dphIndex As Char, poznamka As String, referenciaVratenie As String)
            ' Every addition triggers a full recomputation over all items, keeping PolozkyDph and
            ' SumaCelkom consistent with the list.
            _polozky.Add(New TovarovaPolozka(typ, id, nazov, mnozstvo, mernaJednotka, jednotkovaCena, dphIndex, poznamka, referenciaVratenie))
            Prepocitaj()
        End Sub

        ''' <summary>
        ''' Rebuilds the totals from scratch. For example, Normalna 10.00 on "A", Zlava 1.00 on "A"
        ''' and Normalna 5.00 on "B" give A = 9.00, B = 5.00 and SumaCelkom = 14.00.
        ''' </summary>
        Private Sub Prepocitaj()
            PolozkyDph.Clear()
            For Each polozka In Polozky
                If Not PolozkyDph.ContainsKey(polozka.DphIndex) Then
                    ' A bucket takes the DphPercento of the first item seen with that index. Later
                    ' items sharing the index do not change its percentage.
                    PolozkyDph.Add(polozka.DphIndex, New PolozkaDph(polozka.DphPercento))
                End If
                Select Case polozka.Typ
                    ' Only these three types add. Any other, including Storno, Zaporna, Zlava,
                    ' ObalVratenie, OpravaPriBlokovani and Poznamka, subtracts its CenaSpolu.
                    Case TypPolozka.Normalna, TypPolozka.Prirazka, TypPolozka.ObalPredaj
                        PolozkyDph(polozka.DphIndex).Spolu += polozka.CenaSpolu
                    Case Else
                        PolozkyDph(polozka.DphIndex).Spolu -= polozka.CenaSpolu
                End Select
            Next

            ' Sums the bucket totals; with no items the dictionary is empty and the sum is 0.
            _sumaCelkom = PolozkyDph.Sum(Function(x) x.Value.Spolu)

        End Sub

        ''' <summary>
        ''' A zero rate returns 0 without reading settings. With DphZHora the VAT is extracted from
        ''' a gross amount: 120 at 20 gives 120 × 20/120 = 20.00. Otherwise it is added on top of a
        ''' net amount: 100 at 20 gives 20.00. Both results are rounded to two places.
        ''' </summary>
        Private Function PocitajDph(hodnota As Decimal, dph As Decimal) As Decimal
            Dim vysledok As Decimal
            If dph = 0 Then
                vysledok = 0
            Else
                Dim dTmp As Decimal
                If _pokladnaNastavenie.DphZHora Then
                    dTmp = hodnota * (dph / (100 + dph))
                Else
                    dTmp = hodnota * (dph / 100)
                End If
                vysledok = dTmp.Zaokruhli(2)
            End If
            Return vysledok
        End Function
    End Class
End Namespace
