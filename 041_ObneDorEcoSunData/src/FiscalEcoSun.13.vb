' Builds the printable text for the cash-drawer closing report and for the notes printed on a
' receipt. Every label-and-value row passes through FormatTextSuma or FormatTextPocet, which turn
' the value into text and hand it to FormatTextCore. FormatTextCore pads or wraps the row to a
' fixed character width. The note builders append newline-terminated lines to a ByRef string owned
' by the caller. DokladVEDoPoznamky adds discounts first, then either commodity details or a
' delivery-note number plus an internal number obtained in a separate unit of work.
Imports ObneDor.Fw.Data
Imports ObneDor.FiskalPRO

Partial Public Class FiscalEcoSun
    Implements IDisposable

#Region " Properties + polia "

#End Region

#Region " Metódy "

#Region " Začiatok Zásuvka - vráť stav "

    ''' <summary>
    ''' Assembles the report in a fixed order: counts, sums, cash in drawer, payment breakdown,
    ''' card-character turnover, then fiscal-module figures. Each row ends with vbNewLine, and the
    ''' width comes from PocetZnakovNaRiadokUzavierky on every call.
    ''' </summary>
    Public Function ZasuvkaVratStavAkoText(pStav As ZasuvkaStav) As String

        Dim Text As String = String.Empty
        Dim text2 As String = String.Empty


        ' The suffix is added to every count and sum label, so Celkovy prints "Počet PD, celkom"
        ' while Dnesny prints "Počet PD". Any Typ value not listed keeps the empty initial value.
        Select Case pStav.Typ
            Case ZasuvkaStav.eTyp.Celkovy
                text2 = ", celkom"
            Case ZasuvkaStav.eTyp.Dnesny
                text2 = String.Empty
            Case ZasuvkaStav.eTyp.ZaUzavierku
                text2 = ", za uzávierku"
        End Select

        ' The label is left-aligned and the value right-aligned within the closing-report width. A
        ' label too long to share the line wraps as described in FormatTextCore.
        Text += String.Format("{0}{1}", FormatTextPocet(String.Format("Počet PD{0}", text2), pStav.PocetTrzbaC, PocetZnakovNaRiadokUzavierky()), vbNewLine)
        Text += String.Format("{0}{1}", FormatTextPocet(String.Format("Počet UF{0}", text2), pStav.PocetUhradaFaC, PocetZnakovNaRiadokUzavierky()), vbNewLine)
        Text += String.Format("{0}{1}", FormatTextPocet(String.Format("Počet VK{0}", text2), pStav.PocetVkladVyberP, PocetZnakovNaRiadokUzavierky()), vbNewLine)
        Text += String.Format("{0}{1}", FormatTextPocet(String.Format("Počet VY{0}", text2), pStav.PocetVkladVyberV, PocetZnakovNaRiadokUzavierky()), vbNewLine)

        Text += String.Format("{0}{1}", FormatTextSuma(String.Format("Obrat{0}", text2), pStav.TrzbaC, PocetZnakovNaRiadokUzavierky), vbNewLine)
        Text += String.Format("{0}{1}", FormatTextSuma(String.Format("Vrátenie{0}", text2), pStav.TrzbaV, PocetZnakovNaRiadokUzavierky), vbNewLine)
        Text += String.Format("{0}{1}", FormatTextSuma(String.Format("Vklady{0}", text2), pStav.VkladVyberP, PocetZnakovNaRiadokUzavierky), vbNewLine)
        Text += String.Format("{0}{1}", FormatTextSuma(String.Format("Výbery{0}", text2), pStav.VkladVyberV, PocetZnakovNaRiadokUzavierky), vbNewLine)

        Text += String.Format("{0}{1}", FormatTextSuma(String.Format("Hotovosť v zásuvke{0}", text2), pStav.Zasuvka, PocetZnakovNaRiadokUzavierky), vbNewLine)

        ' When UzavierkaDennaTlacitPlatidlaDetail is false, the fixed seven-category summary is
        ' printed. When it is true, the per-tender detail from Platidla is printed instead, and
        ' nothing at all appears if Platidla is empty.
        If Not ADE.Nastavenia.PocitacShop.UzavierkaDennaTlacitPlatidlaDetail Then
            Text += String.Format("Rozpis platidiel:{0}", vbNewLine)
            Text += String.Format("{0}{1}", FormatTextSuma("   hotovosťou", pStav.HotovostC, PocetZnakovNaRiadokUzavierky), vbNewLine)
            Text += String.Format("{0}{1}", FormatTextSuma("   platobné karty", pStav.PlatobnaKartaC, PocetZnakovNaRiadokUzavierky), vbNewLine)
            Text += String.Format("{0}{1}", FormatTextSuma("   QR kódy", pStav.QrKodyC, PocetZnakovNaRiadokUzavierky), vbNewLine)
            Text += String.Format("{0}{1}", FormatTextSuma("   gastro lístky", pStav.GastroListokC, PocetZnakovNaRiadokUzavierky), vbNewLine)
            Text += String.Format("{0}{1}", FormatTextSuma("   poukážky", pStav.PoukazkaC, PocetZnakovNaRiadokUzavierky), vbNewLine)
            Text += String.Format("{0}{1}", FormatTextSuma("   kupóny", pStav.KuponC, PocetZnakovNaRiadokUzavierky), vbNewLine)
            Text += String.Format("{0}{1}", FormatTextSuma("   centové vyrovnanie", pStav.CentoveVyrovnanie, PocetZnakovNaRiadokUzavierky), vbNewLine)
        Else
            If pStav.Platidla.Count > 0 Then
                Text += String.Format("Detailný rozpis platidiel:{0}", vbNewLine)

                ' Sorting by Druh and then Kod keeps the row order stable. The label is the
                ' entry's string form indented three spaces, and Celkom is converted to Decimal
                ' for formatting.
                For Each item In pStav.Platidla.OrderBy(Function(x) x.Value.Druh).ThenBy(Function(y) y.Value.Kod)
                    Text += String.Format("{0}{1}", FormatTextSuma(String.Format("   {0}", item.Value), Convert.ToDecimal(item.Value.Celkom), PocetZnakovNaRiadokUzavierky), vbNewLine)
                Next
            End If
        End If


        ' This section appears only when the setting is on and at least one character entry
        ' exists.
        If ADE.Nastavenia.PocitacShop.UzavierkaDennaTlacitCharakter AndAlso pStav.Charakter.Count > 0 Then
            Text += String.Format("Obrat podľa charakteru kariet:{0}", vbNewLine)

            For Each item In pStav.Charakter.OrderBy(Function(x) x.Value.Charakter)
                Text += String.Format("{0}{1}", FormatTextSuma(String.Format("   {0}", item.Value.Nazov), Convert.ToDecimal(item.Value.Celkom), PocetZnakovNaRiadokUzavierky), vbNewLine)
            Next
        End If

        ' These figures come from the TotalZaDen calls, not from pStav, so they are formatted
        ' independently of the drawer totals above.
        Text += String.Format("Fiškálny modul:{0}", vbNewLine)
        Select Case TypFiscal
            Case eTypFiscal.FiskalProTX
                Dim navrat As Decimal = Convert.ToDecimal(TotalZaDenPredaj())
                Text += String.Format("{0}{1}", FormatTextSuma("   obrat", navrat, PocetZnakovNaRiadokUzavierky), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   vklady", Convert.ToDecimal(TotalZaDenVklad()), PocetZnakovNaRiadokUzavierky), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   výbery", Convert.ToDecimal(TotalZaDenVyber()), PocetZnakovNaRiadokUzavierky), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   úhrady faktúr", Convert.ToDecimal(TotalZaDenUhradaFaktury()), PocetZnakovNaRiadokUzavierky), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   centové vyrovnanie", Convert.ToDecimal(TotalZaDenZaokruhlenie()), PocetZnakovNaRiadokUzavierky), vbNewLine)
                ' The overall total is sales plus invoice payments. For example, 100.00 in sales
                ' and 25.50 in invoices prints 125.50.
                Text += String.Format("{0}{1}", FormatTextSuma("   OBRAT CELKOM", Convert.ToDecimal(TotalZaDenPredaj() + TotalZaDenUhradaFaktury()), PocetZnakovNaRiadokUzavierky), vbNewLine)
            ' Every row passes 0 but supplies "[Nedostupné]" as the replacement text, so the
            ' placeholder prints in the amount column instead of the zero.
            Case eTypFiscal.FiskalProAndroid
                Dim PoznamkaNedostupne As String = "[Nedostupné]"
                Text += String.Format("{0}{1}", FormatTextSuma("   obrat", 0D, PocetZnakovNaRiadokUzavierky, PoznamkaNedostupne), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   vklady", 0D, PocetZnakovNaRiadokUzavierky, PoznamkaNedostupne), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   výbery", 0D, PocetZnakovNaRiadokUzavierky, PoznamkaNedostupne), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   úhrady faktúr", 0D, PocetZnakovNaRiadokUzavierky, PoznamkaNedostupne), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   centové vyrovnanie", 0D, PocetZnakovNaRiadokUzavierky, PoznamkaNedostupne), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   OBRAT CELKOM", 0D, PocetZnakovNaRiadokUzavierky, PoznamkaNedostupne), vbNewLine)
            ' Other device types print the same figures, except the first label reads "predaje"
            ' and there is no rounding row.
            Case Else
                Text += String.Format("{0}{1}", FormatTextSuma("   predaje", Convert.ToDecimal(TotalZaDenPredaj()), PocetZnakovNaRiadokUzavierky), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   vklady", Convert.ToDecimal(TotalZaDenVklad()), PocetZnakovNaRiadokUzavierky), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   výbery", Convert.ToDecimal(TotalZaDenVyber()), PocetZnakovNaRiadokUzavierky), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   úhrady faktúr", Convert.ToDecimal(TotalZaDenUhradaFaktury()), PocetZnakovNaRiadokUzavierky), vbNewLine)
                Text += String.Format("{0}{1}", FormatTextSuma("   PREDAJE CELKOM", Convert.ToDecimal(TotalZaDenPredaj() + TotalZaDenUhradaFaktury()), PocetZnakovNaRiadokUzavierky), vbNewLine)
        End Select

        ' Tab separation replaces space padding only for FiskalProTX using protocol "T6" with a
        ' non-external printer. Every other combination keeps the padded rows.
        If TypFiscal = eTypFiscal.FiskalProTX AndAlso Protokol() = "T6" AndAlso Not JeTlaciarenExterna() Then
            Text = ZasuvkaVratStavAkoText_NahradMedzeryZaTabelatory(Text)
        End If

        Return Text
    End Function

    ''' <summary>
    ''' Nahradí medzery medzi textom a číslom za tabelátory.
    ''' </summary>
    Private Function ZasuvkaVratStavAkoText_NahradMedzeryZaTabelatory(pText As String) As String
        ' Matches a word of Latin or Slovak letters, whitespace, then an optional minus and digits
        ' or commas, and replaces only the whitespace with two tabs. For example, "Obrat
        ' 125,50" becomes "Obrat", two tabs, "125,50". With a dot separator the match ends at the
        ' dot, but only the gap changes, so the result is the same.
        Return System.Text.RegularExpressions.Regex.Replace(pText, "(\b[A-Za-záéíóúäčďĺľňôřšťýžÁÉÍÓÚÄČĎĹĽŇÔŘŠŤÝŽ]+\b)\s+(-?\b[\d,]+\b)",
                                                 $"$1{vbTab}{vbTab}$2")
    End Function

#End Region

#Region " Začiatok Tlač Paragonu aj  "

    ''' <summary>
    ''' Formátuje Text do tvaru: Ľavý text sprava doplnený medzerami a Text2 s celkovým počtom znakov = Maxdlzka
    ''' </summary>
    ''' <param name="Text1">Ľavy text</param>
    ''' <param name="Text2">Pravy text</param>
    ''' <param name="MaxDlzka">Pozadovaný pocet znakov</param>
    ''' <returns>Naformátovaný text (pri MaxDlzka menšej ako 1 vráti prázdny string)</returns>
    '''<remarks>
    ''' Ak Text1 plus Text2 sú dlhšie ako Maxdlzka, tak ich rozlomí na viac riadkov
    ''' </remarks>
    Public Function FormatTextCore(Text1 As String, Text2 As String, MaxDlzka As Integer) As String
        ' A null text is treated as empty, so later Length and Substring calls always have a
        ' string to work on.
        Text1 = If(Text1, String.Empty)
        Text2 = If(Text2, String.Empty)

        ' A width of zero or less must stop here, because Substring(MaxDlzka) would never shorten
        ' the text and the chunking loops would not end.
        If MaxDlzka <= 0 Then
            Return String.Empty
        End If

        Dim Rows As New List(Of String)

        ' Text1 is cut into full-width rows until at most MaxDlzka characters remain.
        While Text1.Length > MaxDlzka
            Rows.Add(Text1.Substring(0, MaxDlzka))
            Text1 = Text1.Substring(MaxDlzka)
        End While

        ' ak veľkosť text1 + text2 nie je väčšia ako povolená šírka textu: Text1 ######### Text 2 
        If Text1.Length + Text2.Length <= MaxDlzka Then
            ' Padding to the width minus Text2's length makes Text2 end in the last column. For
            ' example, width 20 with "Obrat" and "125.50" gives "Obrat", nine spaces, then
            ' "125.50".
            Rows.Add($"{Text1.PadRight(MaxDlzka - Text2.Length, " "c)}{Text2}")
            Return String.Join(Environment.NewLine, Rows)
        End If
        ' Text1-2 tiež musia vyjsť do 2 a viac riadkov
        If Len(Text1) > 0 Then
            Rows.Add(Text1)
        End If

        While Text2.Length > MaxDlzka
            Rows.Add(Text2.Substring(0, MaxDlzka))
            Text2 = Text2.Substring(MaxDlzka)
        End While

        ' This avoids an empty last row when Text2's length was an exact multiple of the width.
        If Text2.Length > 0 Then
            Rows.Add(Text2)

        End If

        ' Rows are joined without a trailing newline, and the callers add vbNewLine themselves.
        Return String.Join(Environment.NewLine, Rows)
    End Function

    ''' <summary>
    ''' Formátuje Ciastka do tvaru: Ľavý text plus medzery plus 1234,56 s celkovým počtom znakov = Maxdlzka
    ''' </summary>
    ''' <param name="Text">Ľavy text</param>
    ''' <param name="Ciastka">Pravy text</param>
    ''' <param name="MaxDlzka">Pozadovaný pocet znakov</param>
    ''' <param name="totoNamiestoCiastky">Voliteľný parameter - Ak je vyplnený, tak namiesto ciastky sa tlaci tato hodnota.</param>
    ''' <returns>Naformátovaný text</returns>
    ''' <remarks>Ak Text1 plus Text2 sú dlhšie ako Maxdlzka, tak ich rozlomí na viac riadkov</remarks>
    Public Function FormatTextSuma(Text As String, Ciastka As Decimal, MaxDlzka As Integer, Optional totoNamiestoCiastky As String = "") As String
        Dim CiastkaText As String

        ' TaxIS formats through ToStringInvariant(2, 2), while every other type uses "F2" under
        ' the current culture. The decimal separator can therefore differ between device types.
        Select Case TypFiscal
            Case eTypFiscal.TaxIS
                CiastkaText = Ciastka.ToStringInvariant(2, 2)
            Case Else
                CiastkaText = Ciastka.ToString("F2")
        End Select

        ' A non-empty replacement text replaces the formatted amount, so the Ciastka value is
        ' ignored for display.
        If totoNamiestoCiastky.IsNotEmpty() Then
            CiastkaText = totoNamiestoCiastky
        End If


        Return FormatTextCore(Text1:=Text, Text2:=CiastkaText, MaxDlzka:=MaxDlzka)
    End Function

    ''' <summary>
    ''' Formátuje Pocet do tvaru: Ľavý text plus medzery plus 1234 s celkovým počtom znakov = Maxdlzka
    ''' </summary>
    ''' <param name="Text">Ľavy text</param>
    ''' <param name="Pocet">Pravy text</param>
    ''' <param name="MaxDlzka">Pozadovaný pocet znakov</param>
    ''' <returns>Naformátovaný text</returns>
    ''' <remarks>Ak Text1 plus Text2 sú dlhšie ako Maxdlzka, tak ich rozlomí na viac riadkov</remarks>
    Public Function FormatTextPocet(Text As String, Pocet As Integer, MaxDlzka As Integer) As String
        ' The count is right-aligned exactly like an amount, just without decimals.
        Return FormatTextCore(Text1:=Text, Text2:=Pocet.ToString(), MaxDlzka:=MaxDlzka)
    End Function

#End Region

#Region " Platby a Zlavy Do Poznámky "

    ''' <summary>
    ''' Appends one row per payment to the caller's Poznamka, and appends nothing when
    ''' JeZaokruhlovanieNaPatCentov is true.
    ''' </summary>
    Public Sub PlatbyDoPoznamky(Paragon As tParagon, ByRef Poznamka As String)

        If JeZaokruhlovanieNaPatCentov Then Return


        Dim PP As String
        Dim Text As String


        ' A payment kind other than Normalna or Vydavok leaves PP empty, so only a blank line is
        ' appended for it.
        For Each PartSource As tPlatba In Paragon.Platby
            PP = String.Empty

            Select Case PartSource.DruhPlatby
                Case tPlatba.eDruhPlatby.Normalna
                    Text = PartSource.Platidlo.Nazov

                    ' The marking is appended to the tender name with both parts trimmed. For
                    ' example, "Karta " and " 1234" become "Karta 1234".
                    If PartSource.Oznacenie.IsNotEmpty Then
                        Text = String.Format("{0} {1}", Text.Trim, PartSource.Oznacenie.Trim)
                    End If

                    PP = FormatTextSuma(Text, PartSource.Ciastka, PocetZnakovNaRiadok())

                Case tPlatba.eDruhPlatby.Vydavok
                    ' The absolute value makes the change row print as a positive amount even when
                    ' Ciastka is stored negative.
                    PP = FormatTextSuma("Vydať", System.Math.Abs(PartSource.Ciastka), PocetZnakovNaRiadok())
            End Select

            Poznamka += String.Format("{0}{1}", PP, vbNewLine)
        Next
    End Sub

    Public Sub ZlavyDoPoznamky(Paragon As tParagon, ByRef Poznamka As String)
        ' Three guards each stop the row: no total discount, a discount applied per item, or
        ' discount printing switched off.
        If Paragon.ZlavaIndividualnaCelkom = 0 Then Return


        If Paragon.ZlavaPolozkou Then Return

        If Not ADE.Nastavenia.GlobalOasis.ParagonTlacitZlavy Then Return

        ' The percentage is formatted with two decimals in the label. For example, 10 prints as
        ' "Individuálna zľava 10.00%", with the separator set by the current culture.
        Poznamka += String.Format("{0}{1}", FormatTextSuma($"Individuálna zľava {Paragon.ZlavaIndividualnaPerc:F2}%",
                                                           Paragon.ZlavaIndividualnaCelkom,
                                                           PocetZnakovNaRiadok), vbNewLine)
    End Sub

#End Region

#Region " DokladVE do Poznámky "

    ' Doplní do poznámky zľavy dodacieho listu a buď údaje pre komodity,
    ' alebo číslo dodacieho listu s interným číslom dokladu úhrady.
    Public Sub DokladVEDoPoznamky(Paragon As tParagon, DokladVEOid As Guid, ByRef Poznamka As String)
        ' An empty Guid, or an Oid not found in the receipt's unit of work, leaves Poznamka
        ' unchanged.
        If DokladVEOid.Equals(Guid.Empty) Then Return

        Dim DokladVE As tDokladVE = Paragon.Uow.FindObjectByOid(Of tDokladVE)(DokladVEOid, False)
        If DokladVE Is Nothing Then Return

        ' Discount rows always come before the commodity block or the delivery-note number.
        Dim Zlavy As String = DokladVEDoPoznamkyZlavy(DokladVE)

        If Not Zlavy.IsEmpty Then
            Poznamka += String.Format("{0}{1}", Zlavy, vbNewLine)
        End If

        ' The commodity text is non-empty only when every condition in DokladVEDoPoznamkyKomodity
        ' holds. Otherwise the delivery-note number is printed instead.
        Dim PoznamkaKomodita As String = DokladVEDoPoznamkyKomodity(Paragon, DokladVE)
        If PoznamkaKomodita.IsEmpty Then
            ' Komodity nie. Pridáme číslo FA
            Poznamka += String.Format("Úhrada DL č. {0}{1}", DokladVE.Cislo, vbNewLine)
            ' The internal number is printed only for Quavazo. The AppJU licence chooses the
            ' money-journal numbering over the cash-document numbering.
            If ADE.SpolocneAppDataEcoSun.Quavazo Then
                Dim CisloFaPokladna As Long
                If ADE.Licencie.AppJU Then
                    CisloFaPokladna = DokladVEDoPoznamkyCisloFaJU(Paragon)
                Else
                    CisloFaPokladna = DokladVEDoPoznamkyCisloFa(Paragon)
                End If
                ' Only a positive number is printed, so a result of zero or less adds no row.
                If CisloFaPokladna > 0 Then
                    Poznamka += String.Format("Int. č. {0}{1}", CisloFaPokladna, vbNewLine)
                End If
            End If
        Else
            Poznamka += String.Format("{0}{1}", PoznamkaKomodita, vbNewLine)
        End If
    End Sub

    ' Vytvorí poznámku pre komoditu, ak ide o takúto.
    Private Function DokladVEDoPoznamkyKomodity(Paragon As tParagon, DokladVE As tDokladVE) As String
        Dim Text As String = String.Empty

        ' A delivery note taxed before 2019, the commodity setting switched off, or an empty ICDPH
        ' each yield no commodity text.
        If DokladVE.DatumDanPln.Year < 2019 Then Return String.Empty
        If Not ADE.Nastavenia.Global.FenrevelModulyKomodity Then Return String.Empty
        If DokladVE.ICDPH.IsEmpty Then Return String.Empty

        Dim ExistujeKomodita As Boolean
        ' The null-conditional chain treats any missing link (card, catalogue, tariff entry) as
        ' not a commodity. OfType skips items that are not tParagonPol.
        ExistujeKomodita = Paragon.Polozky.OfType(Of tParagonPol).Where(Function(pol) If(pol.SkladKarta?.Katalog?.ColnySadzobnik?.Komodita, False)).Any

        If Not ExistujeKomodita Then Return String.Empty

        Text += String.Format("Odberateľ:{0}", vbNewLine)
        Text += String.Format("{0}{1}", DokladVE.Organizacia.Nazov, vbNewLine)
        Text += String.Format("{0}{1}", DokladVE.Organizacia.FakturacnaAdresa.UlicaPlusCislo, vbNewLine)
        Text += String.Format("{0}{1}", DokladVE.Organizacia.FakturacnaAdresa.PscPlusMesto, vbNewLine)
        Text += String.Format("IČDPH: {0}{1}", DokladVE.ICDPH, vbNewLine)
        ' Zero numbers are left out rather than printed as 0.
        If DokladVE.Cislo <> 0 Then Text += String.Format("Číslo DL: {0}{1}", DokladVE.Cislo, vbNewLine)
        If DokladVE.CisloFa <> 0 Then Text += String.Format("Číslo FA: {0}{1}", DokladVE.CisloFa, vbNewLine)
        If DokladVE.CisloPovodnejFA.IsNotEmpty Then
            Text += String.Format("Pôvodné číslo: {0}{1}", DokladVE.CisloPovodnejFA, vbNewLine)
        End If
        Text += String.Format("Prenos daňovej povinnosti{0}", vbNewLine)
        ' The last line has no newline because DokladVEDoPoznamky appends one after the whole
        ' block.
        Text += "Dátum zdaniteľného plnenia/vyhotovenia:"

        Return Text
    End Function

    ' Vytvorí poznámku so zľavami
    Private Function DokladVEDoPoznamkyZlavy(DokladVE As tDokladVE) As String
        Dim Text As String = String.Empty
        If Not ADE.Nastavenia.GlobalOasis.ParagonTlacitZlavy Then Return String.Empty


        ' Discounts print in SumarnyRiadok order, one amount row each.
        For Each ZlavaSumy As tZlavyPreTlac In DokladVE.ZlavyPreTlac.OrderBy(Function(x) x.SumarnyRiadok)
            Text += String.Format("{0}{1}", FormatTextSuma(ZlavaSumy.TextPercento, ZlavaSumy.Suma, PocetZnakovNaRiadok), vbNewLine)
        Next

        Return Text
    End Function

    ' Vráti číslo príjmového pokladničného dokladu.
    Private Function DokladVEDoPoznamkyCisloFa(Paragon As tParagon) As Long
        ' A separate unit of work is created and disposed by Using. The cash document built inside
        ' it is filled in as a receipt of the register's receipt document kind before the number
        ' is requested.
        Dim UOW As New UnitOfWorkEcoSun(Paragon.AplikaciaDataEcoSun)

        Using UOW
            Dim Pokladnicy As New tPokladnicnyDoklad(UOW)

            Pokladnicy.Pokladna = VratPokladnu(UOW, False)

            ' When VratPokladnu finds no register, the value of VratDesiatkaCislo(Nothing) is
            ' returned instead of a document number.
            If Pokladnicy.Pokladna Is Nothing Then
                Return VratDesiatkaCislo(Nothing)
            End If

            Pokladnicy.Datum = Now
            Pokladnicy.DruhDokladu = Pokladnicy.Pokladna.PrijemDruhDokladu
            Pokladnicy.PV = ePoklPohyb.Príjem
            Pokladnicy.Zaradeny = False
            Pokladnicy.Zauct = True
            Pokladnicy.UctovaneInde = True

            Return Pokladnicy.DajMaxCisloDokladu(ePoklPohyb.Príjem)
        End Using
    End Function

    ' Vráti číslo príjmového dokladu peňažného denníka.
    Private Function DokladVEDoPoznamkyCisloFaJU(Paragon As tParagon) As Long
        ' Mirrors DokladVEDoPoznamkyCisloFa, but uses a money-journal document and VratPokladnuJU,
        ' and sets Nezaradeny instead of the accounting flags.
        Dim UOW As New UnitOfWorkEcoSun(Paragon.AplikaciaDataEcoSun)
        Using UOW

            Dim PenaznyDennik As New tPenaznyDennikDoklad(UOW)
            PenaznyDennik.Nezaradeny = True
            PenaznyDennik.AgendaDennik = VratPokladnuJU(UOW, False)

            ' With no journal agenda, the value of VratDesiatkaCislo(Nothing) is returned, as in
            ' the cash-document path.
            If PenaznyDennik.AgendaDennik Is Nothing Then
                Return VratDesiatkaCislo(Nothing)
            End If

            PenaznyDennik.Datum = Now
            PenaznyDennik.DruhDokladu = PenaznyDennik.AgendaDennik.PrijemDruhDokladu
            PenaznyDennik.PV = ePoklPohyb.Príjem
            Return PenaznyDennik.DajMaxCisloDokladu(ePoklPohyb.Príjem)
        End Using
    End Function
#End Region

#End Region

End Class
