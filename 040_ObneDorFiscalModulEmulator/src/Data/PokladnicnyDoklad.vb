' Models a cash-register receipt, renders it as fixed-width text for a printer emulator and saves
' that text to a dated folder. The item, VAT-rate and payment classes hold values that are set
' once in their constructors. Each of them supplies ToPrintString, and ToString where defined,
' producing one or two lines that the receipt's ToPrintString stacks between separator lines. The
' receipt picks Slovak or Czech labels and the currency from the emulator mode. Uloz writes the
' result under Printer/year/month/day, named by the sequence number. Most summary lines are padded
' so their amounts end at column 42.
Imports ObneDor.FiscalModul.Emulator.Extensions

Namespace Data

  ''' <summary>
  ''' One receipt line. Cena is the line total and JednotkovaCena the unit price, and every value is
  ''' fixed once the constructor runs.
  ''' </summary>
  Public Class TovarovaPolozka
    Public ReadOnly Property Typ As TypPolozka
    Public ReadOnly Property Id As String
    Public ReadOnly Property Nazov As String
    Public ReadOnly Property Mnozstvo As Decimal
    Public ReadOnly Property MernaJednotka As String
    Public ReadOnly Property JednotkovaCena As Decimal
    Public ReadOnly Property SadzbaDane As TypSadzbaDane
    Public ReadOnly Property Cena As Decimal
    Public ReadOnly Property Poznamka As String
    Public ReadOnly Property ReferenciaVratenie As String
    Public Sub New(aTyp As TypPolozka, aId As String, aNazov As String, aMnozstvo As Decimal, aMernaJednotka As String, aJednotkovaCena As Decimal, _
                   aSadzbaDane As TypSadzbaDane, aCena As Decimal, aPoznamka As String, aReferenciaVratenie As String)
      _Typ = aTyp
      _Id = aId
      _Nazov = aNazov
      _Mnozstvo = aMnozstvo
      _MernaJednotka = aMernaJednotka
      _JednotkovaCena = aJednotkovaCena
      _SadzbaDane = aSadzbaDane
      _Cena = aCena
      _Poznamka = aPoznamka
      _ReferenciaVratenie = aReferenciaVratenie
    End Sub
    ''' <summary>
    ''' Signed line total with two decimals, a space and the rate id. For example, a Cena of 2.5 on
    ''' a negative item gives -2.50 followed by the id; the separators follow the current culture.
    ''' </summary>
    Public ReadOnly Property CenaDphId As String
      Get
        Return $"{CenaSumar:N2} {SadzbaDane.DajTypSadzbaDaneId}"
      End Get
    End Property
    ''' <summary>
    ''' Cena is negated when the DajJeZapornaPolozka extension reports a negative item; otherwise it
    ''' is returned as is.
    ''' </summary>
    Public ReadOnly Property CenaSumar As Decimal
      Get
        Return If(Me.DajJeZapornaPolozka, -Cena, Cena)
      End Get
    End Property

    Public Overrides Function ToString() As String
      ' A unit price that differs from the line total adds a second quantity line. For example, 3
      ' ks at 1.20 with Cena 3.60 prints the name, then "3 ks * 1.20" padded to 26 and the
      ' price-and-rate text right-aligned in 14.
      Dim vOdlisujuSa As Boolean = JednotkovaCena <> Cena
      ' The unit is compared to "ks" ignoring case. Pieces show no decimals, and any other unit
      ' shows three, for example 0.250 kg.
      Dim vKs As Boolean = String.Compare(MernaJednotka, "ks", True) = 0
      ' When the prices match, vNa is just the name padded to 21, so the entry stays on one line.
      ' Padding never truncates, so a long name widens the line.
      Dim vNa As String = If(vOdlisujuSa, If(vKs, $"{Mnozstvo:N0} {MernaJednotka} * {JednotkovaCena}", $"{Mnozstvo:N3} {MernaJednotka} * {JednotkovaCena}"), $"{Nazov,-21}")
      Return If(vOdlisujuSa, $"{Nazov}{Environment.NewLine}{vNa,-26}{CenaDphId,14}", $"{vNa,-26}{CenaDphId,14}")
    End Function
    Public Function ToPrintString() As String
      Dim vOdlisujuSa As Boolean = JednotkovaCena <> Cena
      Dim vKs As Boolean = String.Compare(MernaJednotka, "ks", True) = 0
      Dim vNa As String = If(vOdlisujuSa, If(vKs, $"{Mnozstvo:N0} {MernaJednotka} * {JednotkovaCena}", $"{Mnozstvo:N3} {MernaJednotka} * {JednotkovaCena}"), String.Empty)
      ' The columns are name 23 left, quantity 6 with three decimals, unit 3 left, price 8 with
      ' two decimals and rate id 2, which makes 43 characters when every field fits. Unlike
      ' ToString, this line uses the unsigned Cena.
      Dim vZaklad As String = $"{Nazov,-23}{Mnozstvo,6:N3} {MernaJednotka,-3}{Cena,8:N2}{SadzbaDane.DajTypSadzbaDaneId,2}"
      Dim RetVal As String = vZaklad
      ' The quantity-times-price line and the note each go on their own line, and only when they
      ' are non-empty.
      If Not String.IsNullOrEmpty(vNa) Then RetVal = RetVal & Environment.NewLine & vNa
      If Not String.IsNullOrEmpty(Me.Poznamka) Then RetVal = RetVal & Environment.NewLine & Me.Poznamka
      Return RetVal
    End Function
  End Class
  Public Class SadzbaDPH
    Public ReadOnly Property Id As String
    Public ReadOnly Property Sadzba As Decimal
    Public ReadOnly Property Zaklad As Decimal
    Public ReadOnly Property DPH As Decimal
    Public Sub New(aId As String, aSadzba As Decimal, aZaklad As Decimal, aDPH As Decimal)
      _Id = aId
      _Sadzba = aSadzba
      _Zaklad = aZaklad
      _DPH = aDPH
    End Sub

    ''' <summary>
    ''' Turnover for this rate is base plus tax, for example 10.00 + 2.00 gives 12.00.
    ''' </summary>
    Public ReadOnly Property Obrat As Decimal
      Get
        Return _Zaklad + _DPH
      End Get
    End Property
    Public Overrides Function ToString() As String
      Dim vSadzba As String = $"{_Id} {_Sadzba,2:N0}%"
      Return $"{vSadzba,-10}{_Zaklad,15:N2}{_DPH,15:N2}"
    End Function

    Public Function ToPrintString() As String
      Dim vSadzba As String = $"{_Id} {_Sadzba,2:N0}%"
      ' The widths 6, 12, 12 and 12 match the header the receipt prints above the VAT table, so
      ' the values line up under rate, base, tax and turnover.
      Return $"{vSadzba,-6}{_Zaklad,12:N2}{_DPH,12:N2}{Obrat,12:N2}"
    End Function
  End Class

  Public Class Platba
    Public ReadOnly Property TypPlatby As TypPlatby
    Public ReadOnly Property SposobPlatby As SposobPlatby
    Public ReadOnly Property Suma As Decimal
    Public Sub New(aTypPlatby As TypPlatby, aSposobPlatby As SposobPlatby, aSuma As Decimal)
      _TypPlatby = aTypPlatby
      _SposobPlatby = aSposobPlatby
      _Suma = aSuma
    End Sub

    Public ReadOnly Property SumaBilancia As Decimal
      Get
        ' Cash counts as positive and every other payment method as negative, so a card payment of
        ' 10 gives -10.
        Return If(Me.SposobPlatby = SposobPlatby.Hotovost, Suma, -Suma)
      End Get
    End Property

    Public Overrides Function ToString() As String
      Return $"{Me.TypPlatby}, {Me.SposobPlatby}: {Me.Suma}"
    End Function
  End Class
  Public Class SumaPlatba
    Public ReadOnly Property Celkom As Decimal
    Public ReadOnly Property Hotovost As Decimal
    Public ReadOnly Property Doplatit As Decimal
    Public ReadOnly Property Vydavok As Decimal
    Public ReadOnly Property Zaokruhlenie As Decimal
    Public Sub New(aCelkom As Decimal, aHotovost As Decimal, aDoplatit As Decimal, aVydavok As Decimal, aZaokruhlenie As Decimal)
      _Celkom = aCelkom
      _Hotovost = aHotovost
      _Doplatit = aDoplatit
      _Vydavok = aVydavok
      _Zaokruhlenie = aZaokruhlenie
    End Sub
  End Class
  ''' <summary>
  ''' The item and VAT lists are kept as the references passed in, so later changes to those lists
  ''' appear when the receipt is printed or saved.
  ''' </summary>
  Public Class PokladnicnyDoklad
    Public ReadOnly Property TypDokladu As TypDokladu
    Public ReadOnly Property Referencia As String

    Public ReadOnly Property IdentifikacneUdaje As IdentifikacneUdajePodnikatela
    Public ReadOnly Property DatumVytvorenia As Date
    Public ReadOnly Property PoradoveCislo As UInteger
    Public ReadOnly Property Polozky As List(Of TovarovaPolozka)
    Public ReadOnly Property SadzbyDPH As List(Of SadzbaDPH)
    Public ReadOnly Property Platidla As Platidla
    Public ReadOnly Property UnikatnyIdentifikatorDokladu As String
    Public ReadOnly Property NeplatnyDoklad As Boolean
    Public ReadOnly Property TextHlavicky As String
    Public ReadOnly Property TextPaticky As String
    Public ReadOnly Property Rezim As eEmulatorRezim
    Public Sub New(aTypDokladu As TypDokladu, aReferencia As String, aIdentifikacneUdaje As IdentifikacneUdajePodnikatela, aDatumVytvorenia As Date, aPoradoveCislo As UInteger, aPolozky As List(Of TovarovaPolozka), _
                   aSadzbyDPH As List(Of SadzbaDPH), aPlatidla As Platidla, aUnikatnyIdentifikatorDokladu As String, aNeplatnyDoklad As Boolean, aTextHlavicky As String, aTextPaticky As String, aRezim As eEmulatorRezim)
      _TypDokladu = aTypDokladu
      _Referencia = aReferencia
      _IdentifikacneUdaje = aIdentifikacneUdaje
      _DatumVytvorenia = aDatumVytvorenia
      _PoradoveCislo = aPoradoveCislo
      _Polozky = aPolozky
      _SadzbyDPH = aSadzbyDPH
      _Platidla = aPlatidla
      _UnikatnyIdentifikatorDokladu = aUnikatnyIdentifikatorDokladu
      _NeplatnyDoklad = aNeplatnyDoklad
      _TextHlavicky = aTextHlavicky
      _TextPaticky = aTextPaticky
      _Rezim = aRezim
    End Sub

    Public Function Uloz(aAdresar As String) As String
      ' The folder is base\Printer\year\month\day from the creation date, with month and day
      ' zero-padded, so month 3 becomes 03.
      Dim vAdresar = IO.Path.Combine(aAdresar, "Printer", DatumVytvorenia.Year.ToString, DatumVytvorenia.Month.ToString("00"), DatumVytvorenia.Day.ToString("00"))
      ' An empty string signals failure to the caller, both here when the folder cannot be created
      ' and below when writing throws.
      If Not vAdresar.VytvorAdresar Then Return String.Empty
      ' The sequence number is padded to four digits, so 7 gives 0007_PD.txt while 12345 keeps all
      ' five. File.CreateText overwrites an existing file of that name.
      Dim vCesta = IO.Path.Combine(vAdresar, $"{PoradoveCislo:0000}_PD.txt")
      Try
        Using vSw = IO.File.CreateText(vCesta)
          ' Rendering uses the mode stored in the receipt, not one chosen by the caller.
          vSw.Write(ToPrintString(Rezim))
        End Using
        Return vCesta
      Catch ex As Exception
        Debug.WriteLine(ex.Message)
        Return String.Empty
      End Try
    End Function

    Public Shared Function DajTextSumuAMenu(pSuma As Decimal, pRezim As eEmulatorRezim) As String
      ' Euro is the fallback, so any mode other than CZ prints €. For example, 12.5 in CZ mode
      ' gives "12.50 Kč".
      Dim vCurr As String = "€"
      Select Case pRezim
        Case eEmulatorRezim.SK : vCurr = "€"
        Case eEmulatorRezim.CZ : vCurr = "Kč"
      End Select
      Return $"{pSuma:N2} {vCurr}"
    End Function

    Public Function ToPrintString(pRezim As eEmulatorRezim) As String
      Dim vZlava As String
      Dim vText_Does As String
      Dim vText_MEDZISUCET As String
      Dim vText_UVOLNENE As String
      Dim vText_SvetlaSadzba As String
      Dim vText_Zaklad As String
      Dim vText_Dan As String
      Dim vText_Obrat As String
      Dim vText_SPOLU As String
      Dim vText_NEZAOKRUHLENÉ As String
      Dim vText_CENTOVÉ_VYROVNANIE As String
      Dim vText_POUKÁŽKA As String
      Dim vText_KARTA As String
      Dim vText_VÝDAVOK As String
      Dim vText_Doklad_cislo_z As String
      Dim vText_Doklad_z As String
      Dim vText_NEPLATNY_DOKLAD As String
      ' Every label is chosen up front, and an unknown mode throws before any text is built.
      Select Case pRezim
        Case = eEmulatorRezim.SK
          vZlava = Me.TextHlavicky
          vText_Does = "Názov tovaru          Množstvo Celkom %DPH"
          vText_MEDZISUCET = "MEDZISÚČET"
          vText_UVOLNENE = "Celková úspora"
          vText_SvetlaSadzba = "Sadzba"
          vText_Zaklad = "Základ"
          vText_Dan = "Daň"
          vText_Obrat = "Obrat"
          vText_SPOLU = "SPOLU"
          vText_NEZAOKRUHLENÉ = "NEZAOKRÚHLENÉ"
          vText_CENTOVÉ_VYROVNANIE = "CENTOVÉ VYROVNANIE"
          vText_POUKÁŽKA = "POUKÁŽKA"
          vText_KARTA = "KARTA"
          vText_VÝDAVOK = "VÝDAVOK"
          vText_Doklad_cislo_z = "Doklad č."
          vText_Doklad_z = "z"
          vText_NEPLATNY_DOKLAD = "NEPLATNÝ DOKLAD"

        Case = eEmulatorRezim.CZ
          'zatial to necham na to, aby bola vseobecnou hlavickou "Vrátenie" a aby sa posielalo ako textovy podtovar
          vZlava = If(Me.TextHlavicky = "Vrátenie", "Vrácení", Me.TextHlavicky)
          vText_Does = "Název zboží           Množství Celkem %DPH"
          vText_MEDZISUCET = "MEZISOUČET"
          vText_UVOLNENE = "Celková úspora"
          vText_SvetlaSadzba = "Sazba"
          vText_Zaklad = "Základ"
          vText_Dan = "Daň"
          vText_Obrat = "Obrat"
          vText_SPOLU = "CELKEM"
          vText_NEZAOKRUHLENÉ = "NEZAOKROUHLENÉ"
          vText_CENTOVÉ_VYROVNANIE = "CENTOVÉ VYROVNÁNÍ"
          vText_POUKÁŽKA = "POUKÁZKA"
          vText_KARTA = "KARTA"
          vText_VÝDAVOK = "VÝDAJ"
          vText_Doklad_cislo_z = "Doklad č."
          vText_Doklad_z = "z"
          vText_NEPLATNY_DOKLAD = "NEPLATNÝ DOKLAD"
        Case Else : Throw New Exception($"Nerozpoznaný režim emulátora ({pRezim}) pri nastavovaní textov")
      End Select

      Dim vSb As New Text.StringBuilder
      ' The output runs in this order: business header, optional header text, column header,
      ' items, discount block, VAT table, total, rounding, tenders, change, number and date, void
      ' mark, footer.
      vSb.AppendLine(Me.IdentifikacneUdaje.ToPrintString(pRezim))
      If Not String.IsNullOrEmpty(vZlava) Then vSb.AppendLine(vZlava)
      ' Invoices skip the column header and the VAT table and list only the item names.
      If Me.TypDokladu.JeToFaktura = False Then
        vSb.AppendLine(Printer.LineSeparator)
        vSb.AppendLine(vText_Does)
      End If
      vSb.AppendLine(Printer.LineSeparator)
      If Me.TypDokladu.JeToFaktura = True Then
        Polozky.ForEach(Sub(p) vSb.AppendLine(p.Nazov))
      Else
        Polozky.ForEach(Sub(p) vSb.AppendLine(p.ToPrintString))
      End If
      vSb.AppendLine()
      ' The subtotal is the sum of Cena over non-discount items, and the savings line sums the
      ' discount items' Cena. For example, items of 10.00 and 5.00 with a 1.50 discount print a
      ' subtotal of 15.00 and savings of 1.50 €.
      Dim vZlavyNaPolozke = (From vPL In Polozky Where vPL.Typ = TypPolozka.Zlava).ToList()
      If vZlavyNaPolozke.Count > 0 Then
        Dim vCena As Decimal = (From vPL In Polozky Where Not vPL.Typ = TypPolozka.Zlava).Sum(Function(p) p.Cena)
        vSb.AppendLine($"{vText_MEDZISUCET}{vCena,32:N2}")
        vZlavyNaPolozke.ForEach(Sub(p) vSb.AppendLine($"{p.Nazov,-21} 1 *{p.CenaDphId,17}"))
        vSb.AppendLine($"{vText_UVOLNENE}{DajTextSumuAMenu(vZlavyNaPolozke.Sum(Function(p) p.Cena), pRezim),28}")
        vSb.AppendLine()
      End If
      vSb.AppendLine(Printer.LineSeparator)
      If Me.TypDokladu.JeToFaktura = False Then
        vSb.AppendLine($"{vText_SvetlaSadzba,-6}{vText_Zaklad,12}{vText_Dan,12}{vText_Obrat,12}")
        SadzbyDPH.ForEach(Sub(s) vSb.AppendLine(s.ToPrintString))
      End If
      ' Appending a newline with AppendLine leaves an empty line before and after the total.
      vSb.AppendLine(Environment.NewLine)
      vSb.AppendLine($"{vText_SPOLU,-10}{DajTextSumuAMenu(Me.Platidla.Celkom, pRezim),32}")
      vSb.AppendLine(Environment.NewLine)
      ' The rounding lines appear only when rounding is on and nonzero. The unrounded amount is
      ' Celkom minus Zaokruhlenie, so Celkom 10.00 with -0.02 shows 10.02.
      If Me.Platidla.JeZaokruhlenie AndAlso Not Me.Platidla.Zaokruhlenie = 0D Then
        vSb.AppendLine($"{vText_NEZAOKRUHLENÉ,-20}{DajTextSumuAMenu(Me.Platidla.Celkom - Me.Platidla.Zaokruhlenie, pRezim),22}")
        vSb.AppendLine($"{vText_CENTOVÉ_VYROVNANIE,-20}{DajTextSumuAMenu(Me.Platidla.Zaokruhlenie, pRezim),22}")
      End If
      ' Tenders are ordered by type so the printout does not depend on entry order. The label
      ' width of 15 plus the amount width of 27 ends at column 42, like the other summary lines.
      Dim vPlatidla = (From x In Me.Platidla.Zoznam Order By x.Typ).ToList
      vPlatidla.ForEach(Sub(x) vSb.AppendLine($"{x.Typ.DajNazov.ToUpper,-15}{DajTextSumuAMenu(x.CiastkaNaPatCentov, pRezim),27}"))
      ' Change is printed only when it is nonzero.
      If Not Me.Platidla.Vydavok = 0D Then
        vSb.AppendLine($"{vText_VÝDAVOK,-20}{DajTextSumuAMenu(Me.Platidla.Vydavok, pRezim),22}")
      End If
      vSb.AppendLine(Printer.LineSeparator)
      ' The date uses Date's default string form, which follows the current culture.
      vSb.AppendLine($"{vText_Doklad_cislo_z} {Me.PoradoveCislo} {vText_Doklad_z} {Me.DatumVytvorenia}")
      ' Void receipts get an empty line and a centred mark before the footer.
      If Me.NeplatnyDoklad = True Then
        vSb.AppendLine()
        vSb.AppendLine(Printer.ZarovnajNaStred(vText_NEPLATNY_DOKLAD))
      End If
      If Not String.IsNullOrEmpty(Me.TextPaticky) Then vSb.AppendLine(Me.TextPaticky)
      Return vSb.ToString
    End Function
  End Class
End Namespace
