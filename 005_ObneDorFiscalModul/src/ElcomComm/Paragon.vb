' Models one receipt as a list of items and keeps its per-rate totals and VAT up to date. Each
' PolozkaPridat call stores a rounded line total, then SumaPocitaj recomputes every total from the
' whole list and pushes the grand total into the shared fiscal object. UlozNaDisk writes the items
' as a semicolon-separated journal file under the fiscal object's CestaHDD path. ObnovZDisku reads
' such a file back through VratPole and DecodeID, replaces the items and the receipt ID, and
' recomputes. The VAT mode and the three rates come from the fiscal object passed to the
' constructor, so it must not be Nothing when items are added.
Imports System.Text

Namespace ElcomComm
Public Class Paragon

    ''' <summary>
    ''' Vnutorna struktura pre PARAGON, v subore je v CSV
    ''' </summary>
    Friend Structure Polozka
        Public IDPolozky As String
        Public Nazov As String
        Public Mnozstvo As Double
        Public JednotkovaCena As Double
        ''' <summary>
        ''' Line total: unit price times quantity, rounded to two places. SumaPocitaj uses Typ to
        ''' decide whether this value is added or subtracted.
        ''' </summary>
        Public Cena As Double
        ''' <summary>
        ''' The rate code "A", "B", "C", "0" or "5" selects the bucket in SumaPocitaj. An item with
        ''' any other code is left out of every total.
        ''' </summary>
        Public SadzbaDPH As String
        Public NazovMnozstva As String
        Public Poznamka As String
        Public Typ As ePolozkaTyp
    End Structure

    ''' <summary>
    '''  Privatne premenne
    ''' </summary>
    Private _ID As String = ""
    ''' <summary>
    ''' Shared fiscal object. It supplies the VAT mode, the rates and the journal path, and it
    ''' receives the latest receipt total.
    ''' </summary>
    Private _fisc As FM
    Private _Obsah As List(Of Polozka) = Nothing
    Private _SumaCelkom As Double = 0
    ''' <summary>
    ''' Signed per-rate sums for codes A, B and C. VAT is derived from these.
    ''' </summary>
    Private _SumaCelkom_A As Double = 0
    Private _SumaCelkom_B As Double = 0
    Private _SumaCelkom_C As Double = 0
    ''' <summary>
    ''' Sum for code "0" items, minus every code "5" item. It enters the grand total but never gets
    ''' VAT.
    ''' </summary>
    Private _SumaCelkom_0 As Double = 0
    ''' <summary>
    ''' VAT amounts derived from the matching per-rate sums. Each is zero when its rate is 0.
    ''' </summary>
    Private _SumaDPH_A As Double = 0
    Private _SumaDPH_B As Double = 0
    Private _SumaDPH_C As Double = 0
    Private _XML As String = ""

    ''' <summary>
    '''  vnutorny druh obsahu pre pristup aj z celkoveho zoznamu
    ''' </summary>
    Friend ReadOnly Property Obsah() As List(Of Polozka)
        Get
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
    '''  Unikatny identifikator paragonu
    ''' </summary>
    Public ReadOnly Property ID() As String
        Get
            Return _ID
        End Get
    End Property

    ''' <summary>
    '''  Vrati celkovu sumu, vratane zliav a prirazok
    ''' </summary>
    Public ReadOnly Property SumaCelkom() As Double
        Get
            Return _SumaCelkom
        End Get
    End Property
    Public ReadOnly Property SumaCelkom_A() As Double
        Get
            Return _SumaCelkom_A
        End Get
    End Property
    Public ReadOnly Property SumaCelkom_B() As Double
        Get
            Return _SumaCelkom_B
        End Get
    End Property
    Public ReadOnly Property SumaCelkom_C() As Double
        Get
            Return _SumaCelkom_C
        End Get
    End Property
    Public ReadOnly Property SumaCelkom_0() As Double
        Get
            Return _SumaCelkom_0
        End Get
    End Property
    Public ReadOnly Property SumaDPH_A() As Double
        Get
            Return _SumaDPH_A
        End Get
    End Property
    Public ReadOnly Property SumaDPH_B() As Double
        Get
            Return _SumaDPH_B
        End Get
    End Property
    Public ReadOnly Property SumaDPH_C() As Double
        Get
            Return _SumaDPH_C
        End Get
    End Property

    ''' <summary>
    ''' Vrati pocet polozok v bloku
    ''' </summary>
    Public ReadOnly Property PolozkyPocet() As Integer
        Get
            ' Counts every stored item, including discounts and cancellations.
            Return Obsah.Count
        End Get
    End Property

    ''' <summary>
    ''' Poskladany XML
    ''' </summary>
    Public ReadOnly Property XML() As String
        Get
            Return _XML
        End Get
    End Property

    ''' <summary>
    '''  Zaokruhli sumu DPH na 2 desatinne miesta, znamienko zachova.
    ''' </summary>
    ''' <param name="Hodnota"></param>
    ''' <returns></returns>
    Private Function DPHZaokruhli(ByVal Hodnota As Double) As Double
        Dim _Hodnota As Double

        ' The magnitude is rounded and the sign put back, so a negative sum gets VAT of the same
        ' size as the equal positive sum. For example, -1.4166 and 1.4166 both round to a size of
        ' 1.42.
        _Hodnota = Ostatne.Round(System.Math.Abs(Hodnota), 2)
        If Hodnota < 0 Then _Hodnota *= -1
        DPHZaokruhli = _Hodnota

    End Function

    ''' <summary>
    ''' Vypocet DPH z horna, vstup je suma, sadzba a vystup suma DPH
    ''' </summary>
    ''' <param name="Hodnota"></param>
    ''' <param name="DPH"></param>
    ''' <returns></returns>
    Private Function DPHZHoraPocitaj(ByVal Hodnota As Double, ByVal DPH As Double) As Double
        If DPH = 0 Then Return 0
        ' Treats Hodnota as a gross amount: VAT = gross × rate / (100 + rate). For example, 12.00
        ' at rate 20 gives 12 × 20 / 120 = 2.00.
        DPHZHoraPocitaj = DPHZaokruhli(Hodnota * (DPH / (100 + DPH)))
    End Function

    ''' <summary>
    ''' Vypocet DPH zo dola, vstup je suma, sadzba a vystup suma DPH
    ''' </summary>
    ''' <param name="Hodnota"></param>
    ''' <param name="DPH"></param>
    ''' <returns></returns>
    Private Function DPHZDolaPocitaj(ByVal Hodnota As Double, ByVal DPH As Double) As Double
        If DPH = 0 Then Return 0
        ' Treats Hodnota as a net amount: VAT = net × rate / 100. For example, 10.00 at rate 20
        ' gives 2.00.
        DPHZDolaPocitaj = DPHZaokruhli(Hodnota * (DPH / 100))
    End Function

    ''' <summary>
    ''' Vypocitava aktualny stav paragonu
    ''' </summary>
    Private Sub SumaPocitaj()

        Dim _Substotovac As Polozka

        ' Every total is rebuilt from scratch on each call, so the item list is the only source
        ' and repeated calls give the same result.
        _SumaCelkom = 0
        _SumaCelkom_A = 0
        _SumaCelkom_B = 0
        _SumaCelkom_C = 0
        _SumaCelkom_0 = 0
        _SumaDPH_A = 0
        _SumaDPH_B = 0
        _SumaDPH_C = 0


        ' Example: A items Normalna 10.00 and Zlava 1.50 give _SumaCelkom_A = 8.50. With top-down
        ' VAT at 20 that is 8.50 × 20 / 120 = 1.4166…, which rounds to 1.42.
        For Each _Substotovac In Obsah
            Select Case _Substotovac.SadzbaDPH
                Case "A"
                    ' Normal items and surcharges add their Cena. Every other type (storno,
                    ' negative, discount, returnable packaging, correction) subtracts it.
                    Select Case _Substotovac.Typ
                        Case ePolozkaTyp.Normalna
                            _SumaCelkom_A += _Substotovac.Cena
                        Case ePolozkaTyp.Prirazka
                            _SumaCelkom_A += _Substotovac.Cena
                        Case Else
                            _SumaCelkom_A -= _Substotovac.Cena
                    End Select
                Case "B"
                    Select Case _Substotovac.Typ
                        Case ePolozkaTyp.Normalna
                            _SumaCelkom_B += _Substotovac.Cena
                        Case ePolozkaTyp.Prirazka
                            _SumaCelkom_B += _Substotovac.Cena
                        Case Else
                            _SumaCelkom_B -= _Substotovac.Cena
                    End Select
                Case "C"
                    Select Case _Substotovac.Typ
                        Case ePolozkaTyp.Normalna
                            _SumaCelkom_C += _Substotovac.Cena
                        Case ePolozkaTyp.Prirazka
                            _SumaCelkom_C += _Substotovac.Cena
                        Case Else
                            _SumaCelkom_C -= _Substotovac.Cena
                    End Select
                Case "0"
                    Select Case _Substotovac.Typ
                        Case ePolozkaTyp.Normalna
                            _SumaCelkom_0 += _Substotovac.Cena
                        Case ePolozkaTyp.Prirazka
                            _SumaCelkom_0 += _Substotovac.Cena
                        Case Else
                            _SumaCelkom_0 -= _Substotovac.Cena
                    End Select
                Case "5"
                    ' Code "5" subtracts from the zero-rate sum whatever the item type.
                    _SumaCelkom_0 -= _Substotovac.Cena
            End Select

        Next

        ' Rounding to six places clears binary floating-point residue left by repeated additions
        ' without touching cent values.
        _SumaCelkom_A = Math.Round(_SumaCelkom_A, 6, MidpointRounding.AwayFromZero)
        _SumaCelkom_B = Math.Round(_SumaCelkom_B, 6, MidpointRounding.AwayFromZero)
        _SumaCelkom_C = Math.Round(_SumaCelkom_C, 6, MidpointRounding.AwayFromZero)
        _SumaCelkom_0 = Math.Round(_SumaCelkom_0, 6, MidpointRounding.AwayFromZero)

        ' DPH_ZHora decides whether the per-rate sums are treated as gross (VAT extracted) or as
        ' net (VAT computed on top).
        If Fisc.DPH_ZHora Then
            _SumaDPH_A = DPHZHoraPocitaj(_SumaCelkom_A, Fisc.DPH_A)
            _SumaDPH_B = DPHZHoraPocitaj(_SumaCelkom_B, Fisc.DPH_B)
            _SumaDPH_C = DPHZHoraPocitaj(_SumaCelkom_C, Fisc.DPH_C)
        Else
            _SumaDPH_A = DPHZDolaPocitaj(_SumaCelkom_A, Fisc.DPH_A)
            _SumaDPH_B = DPHZDolaPocitaj(_SumaCelkom_B, Fisc.DPH_B)
            _SumaDPH_C = DPHZDolaPocitaj(_SumaCelkom_C, Fisc.DPH_C)
        End If

        _SumaDPH_A = Math.Round(_SumaDPH_A, 6, MidpointRounding.AwayFromZero)
        _SumaDPH_B = Math.Round(_SumaDPH_B, 6, MidpointRounding.AwayFromZero)
        _SumaDPH_C = Math.Round(_SumaDPH_C, 6, MidpointRounding.AwayFromZero)

        ' The grand total adds only the four sums. The VAT amounts are not added to it.
        _SumaCelkom = _SumaCelkom_A + _
                      _SumaCelkom_B + _
                      _SumaCelkom_C + _
                      _SumaCelkom_0
        _SumaCelkom = Math.Round(_SumaCelkom, 6, MidpointRounding.AwayFromZero)

        ' The fiscal object therefore holds the total of whichever receipt recomputed last.
        Fisc._ParagonPosledny_SumaCelkom = Me.SumaCelkom

    End Sub

#Region "Privatna praca v subore"
    ''' <summary>
    ''' Kodovanie ID na trojmiestne kody znakov
    ''' </summary>
    ''' <param name="Idecko"></param>
    ''' <returns></returns>
    Private Function EncodeID(ByVal Idecko As String) As String
        Dim _Navrat As String = ""
        For Each p As Char In Idecko
            ' Each character becomes its Asc code padded to three digits, e.g. "AB" → "065066".
            ' The result holds only digits, so semicolons or quotes in item IDs cannot break the
            ' CSV line.
            _Navrat &= Asc(p).ToString("D3")
        Next
        Return _Navrat
    End Function

    ''' <summary>
    ''' Dekodovanie ID
    ''' </summary>
    ''' <param name="Idecko"></param>
    ''' <returns></returns>
    Private Function DecodeID(ByVal Idecko As String) As String
        Dim _Navrat As String = ""
        ' Reads three digits at a time and turns each group back into a character with Chr, e.g.
        ' "065066" → "AB". The input length must be a multiple of three, or Substring throws.
        For i As Integer = 0 To Idecko.Length - 1 Step 3
            _Navrat &= Chr(CInt(Idecko.Substring(i, 3)))
        Next
        Return _Navrat
    End Function

    ''' <summary>
    ''' Vrati pole z CSV riadku, ktore nemusi byt obkolesene uvodzovkami
    ''' </summary>
    ''' <param name="Riadok">Paragon na riadku</param>
    ''' <param name="Poradie">Poradie Polozky</param>
    ''' <returns>Vrati bez uvodzoviek</returns>
    Private Function VratPole(ByVal Riadok As String, ByVal Poradie As Integer) As String
        Dim _Polia As String()
        Dim _Navrat As String = ""

        ' Fields are found only by counting semicolons, so an index is right only if no earlier
        ' field contains one. An index past the last field throws.
        _Polia = Riadok.Split(";"c)
        _Navrat = _Polia(Poradie)
        ' Strips the first and last character, which are the quotes UlozNaDisk writes: a stored
        ' "065" in quotes becomes 065. A field of two characters or fewer, such as an empty quoted
        ' pair, yields an empty string.
        If _Navrat.Length > 2 Then
            _Navrat = _Navrat.Substring(1, _Navrat.Length - 2)
        Else
            _Navrat = ""
        End If
        Return _Navrat

    End Function

#End Region

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <param name="ID"></param>
    ''' <param name="Fiscal"></param>
    Public Sub New(ByVal ID As String, ByVal Fiscal As FM)
        _ID = ID
        _fisc = Fiscal
        _Obsah = Nothing
        ' Starts with an empty item list, so Obsah and PolozkyPocet work before any item is added.
        _Obsah = New List(Of Polozka)
    End Sub

    ''' <summary>
    ''' Prida polozku do paragonu
    ''' </summary>
    ''' <param name="ID"></param>
    ''' <param name="Nazov"></param>
    ''' <param name="Mnozstvo"></param>
    ''' <param name="JednotkovaCena"></param>
    ''' <param name="DPH"></param>
    ''' <param name="MJ"></param>
    ''' <param name="Poznamka"></param>
    ''' <param name="Typ"></param>
    Public Sub PolozkaPridat(ByVal ID As String, ByVal Nazov As String, _
                             ByVal Mnozstvo As Double, ByVal JednotkovaCena As Double, _
                             ByVal DPH As String, ByVal MJ As String, _
                             ByVal Poznamka As String, ByVal Typ As ePolozkaTyp)

        Dim _Polozka As New Polozka
        _Polozka.IDPolozky = ID
        _Polozka.Nazov = Nazov
        _Polozka.Mnozstvo = Mnozstvo
        ' Example: 3 × 0.333 = 0.999, stored as 1.00. All later totals are built from this rounded
        ' value, not from the unit price.
        _Polozka.Cena = Ostatne.Round(JednotkovaCena * Mnozstvo, 2)
        _Polozka.JednotkovaCena = JednotkovaCena
        _Polozka.SadzbaDPH = DPH
        _Polozka.NazovMnozstva = MJ
        _Polozka.Poznamka = Poznamka
        _Polozka.Typ = Typ

        Obsah.Add(_Polozka)

        ' Recomputes all totals after each add, so the sum properties reflect the new item
        ' immediately.
        SumaPocitaj()
    End Sub

    ''' <summary>
    '''  Uzatvori paragon.
    ''' </summary>
    ''' <param name="Hlavicka"></param>
    ''' <param name="Pata"></param>
    ''' <param name="Predavac"></param>
    ''' <param name="SumaPlatby"></param>
    ''' <param name="SposobPlatby"></param>
    Public Function ParagonUzatvorit(ByVal Hlavicka As String, ByVal Pata As String, ByVal Predavac As String, ByVal SumaPlatby As Double, ByVal SposobPlatby As String) As String
        Return String.Empty
    End Function

    ''' <summary>
    ''' Ulozi paragon na disk
    ''' </summary>
    ''' <param name="CisloDU"></param>
    ''' <param name="CisloParagon"></param>
    Public Sub UlozNaDisk(ByVal CisloDU As Integer, ByVal CisloParagon As Integer)
        ' Path is CestaHDD + Journal\DU\receipt.csv with four-digit padding, e.g. CisloDU 7 and
        ' CisloParagon 42 give Journal\0007\0042.csv. CestaHDD is concatenated directly, so it has
        ' to end with a path separator.
        Dim _Inform As New IO.FileInfo(String.Format("{0}Journal\{1:0000}\{2:0000}.csv", Fisc.CestaHDD, CisloDU, CisloParagon))
        ' This local hides the _Obsah field, so the loop below reads the items through the Obsah
        ' property.
        Dim _Obsah As String = ""
        Dim _Err As Boolean = False

        ' Writes one CRLF-terminated line per item with ten quoted fields, in the fixed order
        ' ObnovZDisku reads by index. The receipt ID is repeated on every line.
        For Each _Polozka In Obsah
            _Obsah &= String.Format("""{0}"";", ID)
            _Obsah &= String.Format("""{0}"";", EncodeID(_Polozka.IDPolozky))
            ' Typ is written as its enum member name, which ObnovZDisku matches back through
            ' ToString.
            _Obsah &= String.Format("""{0}"";", _Polozka.Typ)
            _Obsah &= String.Format("""{0}"";", _Polozka.Nazov)
            ' Numbers use invariant culture and fixed decimals (3 for quantity, 4 for unit price,
            ' 2 for line total), so they parse back with a dot on any machine.
            _Obsah &= String.Format("""{0}"";", _Polozka.Mnozstvo.ToString("F3", System.Globalization.CultureInfo.InvariantCulture))
            _Obsah &= String.Format("""{0}"";", _Polozka.NazovMnozstva)
            _Obsah &= String.Format("""{0}"";", _Polozka.JednotkovaCena.ToString("F4", System.Globalization.CultureInfo.InvariantCulture))
            _Obsah &= String.Format("""{0}"";", _Polozka.SadzbaDPH)
            _Obsah &= String.Format("""{0}"";", _Polozka.Cena.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
            _Obsah &= String.Format("""{0}""", _Polozka.Poznamka)
            _Obsah &= vbCrLf
        Next

        ' If the directory cannot be created, the file is not written and the caller is not told.
        If Not My.Computer.FileSystem.DirectoryExists(_Inform.DirectoryName) Then
            Try
                My.Computer.FileSystem.CreateDirectory(_Inform.DirectoryName)
            Catch ex As Exception
                _Err = True
            End Try
        End If
        If Not _Err Then
            Ostatne.StrToFile(_Obsah, _Inform.FullName, False)
        End If

    End Sub

    ''' <summary>
    ''' Obnovi paragon z disku
    ''' </summary>
    ''' <param name="CisloDU"></param>
    ''' <param name="CisloParagon"></param>
    Public Function ObnovZDisku(ByVal CisloDU As Integer, ByVal CisloParagon As Integer) As Boolean
        Dim _Navrat As Boolean = True
        Dim _Inform As New IO.FileInfo(String.Format("{0}Journal\{1:0000}\{2:0000}.csv", Fisc.CestaHDD, CisloDU, CisloParagon))
        Dim _Riadky As String() 'Subor po riadkoch v poli
        Dim _SubObsah As String = "" 'Obsah suboru
        Dim _Err As Boolean = False
        Dim _Polozka As Polozka
        Dim _IDParagonu As String = ""

        ' Returns False when the file is absent or cannot be read. In both cases the current items
        ' and ID stay unchanged.
        If Not _Inform.Exists Then Return False

        Try
            _SubObsah = My.Computer.FileSystem.ReadAllText(_Inform.FullName, System.Text.Encoding.Default)
        Catch ex As Exception
            _Err = True
        End Try

        If _Err Then Return False

        ' Once the file has been read, the existing items are replaced, not merged.
        _Obsah = Nothing
        _Obsah = New List(Of Polozka)
        ' Splits on CR and then removes LF, so the CRLF lines written by UlozNaDisk come apart
        ' cleanly. Blank lines are skipped.
        _Riadky = _SubObsah.Split(vbCr)

        For Each _Riadok In _Riadky
            _Riadok = _Riadok.Replace(vbCr, "").Replace(vbLf, "")
            If String.IsNullOrEmpty(_Riadok) Then Continue For

            ' The ID from the last non-empty line becomes the receipt ID. A file with no such line
            ' sets it to an empty string.
            _IDParagonu = VratPole(_Riadok, 0)

            _Polozka = New Polozka
            _Polozka.IDPolozky = DecodeID(VratPole(_Riadok, 1))
            ' Matches the stored name against each enum member name. An unknown name leaves Typ at
            ' the structure's default value.
            Select Case VratPole(_Riadok, 2)
                Case ePolozkaTyp.Normalna.ToString
                    _Polozka.Typ = ePolozkaTyp.Normalna
                Case ePolozkaTyp.Storno.ToString
                    _Polozka.Typ = ePolozkaTyp.Storno
                Case ePolozkaTyp.Zaporna.ToString
                    _Polozka.Typ = ePolozkaTyp.Zaporna
                Case ePolozkaTyp.Zlava.ToString
                    _Polozka.Typ = ePolozkaTyp.Zlava
                Case ePolozkaTyp.Prirazka.ToString
                    _Polozka.Typ = ePolozkaTyp.Prirazka
                Case ePolozkaTyp.VratnyObal.ToString
                    _Polozka.Typ = ePolozkaTyp.VratnyObal
                Case ePolozkaTyp.OpravaPriBlokovani.ToString
                    _Polozka.Typ = ePolozkaTyp.OpravaPriBlokovani
            End Select
            _Polozka.Nazov = VratPole(_Riadok, 3)
            _Polozka.Mnozstvo = Convert.ToDouble(VratPole(_Riadok, 4), System.Globalization.CultureInfo.InvariantCulture)
            _Polozka.NazovMnozstva = VratPole(_Riadok, 5)
            _Polozka.JednotkovaCena = Convert.ToDouble(VratPole(_Riadok, 6), System.Globalization.CultureInfo.InvariantCulture)
            _Polozka.SadzbaDPH = VratPole(_Riadok, 7)
            ' Cena is taken as written in the file, not recomputed from quantity and unit price.
            _Polozka.Cena = Convert.ToDouble(VratPole(_Riadok, 8), System.Globalization.CultureInfo.InvariantCulture)
            _Polozka.Poznamka = VratPole(_Riadok, 9)
            Obsah.Add(_Polozka)
        Next
        ' Nacitalo
        _ID = _IDParagonu
        ' Rebuilds the per-rate sums and VAT from the restored items and updates the fiscal
        ' object's last total.
        SumaPocitaj()

        ' Reaching this point means success. True is returned even when the file held no items.
        Return _Navrat
    End Function

End Class
End Namespace
