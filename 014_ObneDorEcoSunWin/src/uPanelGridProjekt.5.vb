' Builds a price offer for one case as an Excel workbook with the DevExpress spreadsheet API,
' saves it to a temporary folder and lets the user open it. It reads the case's dates,
' organization, category and member values. It loads the devices linked to the case once and walks
' that collection three times: first to gather city names, then to write one priced row per device
' with running totals, and last to write a device list with its own totals. The row counter left
' by the priced table sets where every later block goes, so the blocks must be written in this
' order.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports System.IO
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Pdf
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports ObneDor.EcoSun.Data.Fenrevel
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Serialization
Imports System.Globalization
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data.enumsEsw
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports System.Runtime.CompilerServices

Partial Public Class uPanelGridProjekt
    Inherits uPanelGridProjektUloha

    ''' <summary>
    ''' Cell indexes tab(row, column) are zero-based, while Range strings are one-based A1
    ''' addresses, so index row 20 is Excel row 21. Most of the range arithmetic below adds one for
    ''' that reason.
    ''' </summary>
    Private Sub CenovaPonukaExcel(lAktualnyPripad As tPripad)
        Dim lZariadenie As tZariadenie
        Dim lMesto As String = String.Empty
        Dim lDokument As New Workbook
        Dim lNazovSuboru As String = String.Empty
        ' Starts at 1 so the first device row lands just below the header at index 20. After the
        ' priced loop it equals the device count plus one, and it then marks the totals row.
        Dim lRiadok As Integer = 1
        ' Counts the rows written in the device list, the second table.
        Dim lIndex As Integer = 0

        With lDokument.Worksheets
            Dim tab As Worksheet = lDokument.Worksheets(0)
            tab.Name = My.Resources.Cenová_ponuka0
            tab.Rows.Insert(1, 35)
            tab.Columns.Insert(1, 11)
            ' Setting the width through a cell in row 0 sizes its whole column, here columns A to
            ' K.
            tab(0, 0).ColumnWidthInCharacters = 40.57
            tab(0, 1).ColumnWidthInCharacters = 9.29
            tab(0, 2).ColumnWidthInCharacters = 8.43
            tab(0, 3).ColumnWidthInCharacters = 11.71
            tab(0, 4).ColumnWidthInCharacters = 12.43
            tab(0, 5).ColumnWidthInCharacters = 16.43
            tab(0, 6).ColumnWidthInCharacters = 12.57
            tab(0, 7).ColumnWidthInCharacters = 15.14
            tab(0, 8).ColumnWidthInCharacters = 16.14
            tab(0, 9).ColumnWidthInCharacters = 21.57
            tab(0, 10).ColumnWidthInCharacters = 16.71

            Dim lObrazok As System.Drawing.Image = My.Resources.brarotor
            ' The picture's position and size are given in centimeters. The unit is switched back
            ' to points right after, so the row heights below are in points.
            lDokument.Unit = DevExpress.Office.DocumentUnit.Centimeter
            tab.Pictures.AddPicture(lObrazok, 0F, 0.5F, 8.49F, 2.1F, True)
            lDokument.Unit = DevExpress.Office.DocumentUnit.Point

            tab.Rows(6).Height = 11
            tab.Rows(9).Height = 50.25
            tab.Rows(20).Height = 42

            tab(5, 0).Value = My.Resources.Cenová_ponuka_pre_klienta_Obje '"Cenová ponuka pre klienta - Objednávka priestoru v médiách"
            tab(5, 0).Font.Size = 18

            tab(7, 0).Value = My.Resources.termín_kampane '"Termín kampane"
            ' The day span feeds the spot count. The week span feeds the week column and the visit
            ' totals.
            Dim lPocetDni As Integer = DateDiff(DateInterval.DayOfYear, lAktualnyPripad.DatumOtvorenia, lAktualnyPripad.DatumUzavretia)
            Dim lPocetTyzdnov As Integer = DateDiff(DateInterval.WeekOfYear, lAktualnyPripad.DatumOtvorenia, lAktualnyPripad.DatumUzavretia)
            Dim lTerminKampane As String = String.Empty
            ' Comparing with Nothing compares against the default date, so an unset date leaves
            ' its half of the text out. If both dates are unset, the cell stays empty.
            If lAktualnyPripad.DatumOtvorenia <> Nothing Then
                lTerminKampane = My.Resources.od & lAktualnyPripad.DatumOtvorenia.ToString("dd.MM.yyyy")
            End If
            If lAktualnyPripad.DatumUzavretia <> Nothing Then
                lTerminKampane &= My.Resources._do & lAktualnyPripad.DatumUzavretia.ToString("dd.MM.yyyy")
            End If
            tab(7, 1).Value = lTerminKampane

            tab(8, 0).Value = My.Resources.lokality_mestá '"Lokality - mestá"
            Dim lSuvisiace As New XPCollectionSun(Of tSuvisiaceZariadenie)
            ' Loads the device links of this case through Uow. The same collection is reused by
            ' all three loops below.
            lSuvisiace = New XPCollectionSun(Of tSuvisiaceZariadenie)(Uow, CriteriaOperator.Parse("Pripad = ?", lAktualnyPripad))
            For Each lSuvisiaceZ As tSuvisiaceZariadenie In lSuvisiace
                lZariadenie = lSuvisiaceZ.Zariadenie
                If lZariadenie.Umiestnenie IsNot Nothing AndAlso Not String.IsNullOrEmpty(lZariadenie.Umiestnenie.Mesto) Then
                    ' Cities are deduplicated with Contains on the joined text. A second "Nitra"
                    ' is skipped, and so is any name that appears inside one already listed.
                    If String.IsNullOrEmpty(lMesto) Then
                        lMesto = lZariadenie.Umiestnenie.Mesto
                    ElseIf Not lMesto.Contains(lZariadenie.Umiestnenie.Mesto) Then
                        lMesto &= ", " & lZariadenie.Umiestnenie.Mesto
                    End If
                End If
            Next lSuvisiaceZ
            tab(8, 1).Value = lMesto

            ' The case category name sits between two resource texts. If the case has no category,
            ' the null-conditional chain leaves a gap in the label.
            tab(9, 0).Value = My.Resources.frekvencia & lAktualnyPripad?.Kategoria?.Nazov & My.Resources.x_za_6_min_počet_spotov_za
            tab(9, 1).Alignment.WrapText = True
            tab(9, 1).Value = My.Resources.outdoor_plochy '"Outdoor plochy"
            tab(9, 3).Alignment.WrapText = True
            tab(9, 3).Value = My.Resources.indoor_plochy '"Indoor plochy"

            ' The whole block A10:D13 is centered first, then A10 alone is set back to left and
            ' top for its long label.
            tab.Range("A10:D13").Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
            tab(9, 0).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Left
            tab(9, 0).Alignment.Vertical = SpreadsheetVerticalAlignment.Top

            ' Per-day spot counts. The week row multiplies them by 7 (1120 outdoor, 840 indoor),
            ' and the hour row is a fixed 10 for both.
            Dim POCET_SPOTOV_ZA_TYZDEN_OUTDOOR As Integer = 160
            Dim POCET_SPOTOV_ZA_TYZDEN_INDOOR As Integer = 120

            tab(10, 0).Value = My.Resources.týždeň '"týždeň"
            tab(10, 1).Value = POCET_SPOTOV_ZA_TYZDEN_OUTDOOR * 7
            tab(10, 3).Value = POCET_SPOTOV_ZA_TYZDEN_INDOOR * 7
            tab(11, 0).Value = My.Resources.deň '"deň"
            tab(11, 1).Value = POCET_SPOTOV_ZA_TYZDEN_OUTDOOR
            tab(11, 3).Value = POCET_SPOTOV_ZA_TYZDEN_INDOOR
            tab(12, 0).Value = My.Resources.hodinu '"hodinu"
            tab(12, 1).Value = 10
            tab(12, 3).Value = 10

            tab(13, 0).Value = My.Resources.počet_spotov_za_kampaň_počet_s '"počet spotov za kampaň (počet spotov na plochu krát počet plôch)"

            tab(14, 0).Value = My.Resources.vysielanie_outdoor_prebieha_v_ '"Vysielanie outdoor prebieha v slučke visiacej 120sekúnd a kratšie spoty idú v slučke vedla seba so škálovaním pre top aby bolo vidieť vždy rovnako. "
            tab(15, 0).Value = My.Resources.vysielanie_indoor_prebieha_v_6 '"Vysielanie indoor prebieha v slučke visiacej 60sekúnd a kratšie spoty idú v slučke vedľa seba."
            tab(17, 0).Value = My.Resources.dátum_vypracovania_ponuky '"Dátum vypracovania ponuky"
            tab(17, 1).Value = Today.ToString("dd.MM.yyyy")
            tab(8, 7).Value = My.Resources.Objednávateľ '"Objednávateľ"
            tab(8, 8).Value = lAktualnyPripad?.Organizacia?.Nazov
            tab(9, 7).Value = My.Resources.adresa '"adresa"
            tab(9, 8).Value = lAktualnyPripad?.Organizacia?.PostovaAdresa?.CelaAdresa
            tab(10, 7).Value = My.Resources.IČO '"IČO"
            tab(10, 8).Value = lAktualnyPripad?.Organizacia?.ICO
            tab(11, 7).Value = My.Resources.DIČ '"DIČ"
            tab(11, 8).Value = lAktualnyPripad?.Organizacia?.DIC
            tab(12, 7).Value = My.Resources.IČ_DPH '"IČ DPH"
            tab(12, 8).Value = lAktualnyPripad?.Organizacia?.ICDPH

            ' H14:K17 becomes one wrapped cell that holds the confirmation text.
            tab.Range("H14:K17").Merge()
            tab(13, 7).Alignment.WrapText = True
            tab(13, 7).Value = My.Resources.Potvrdenim_cenovej_ponuky_Obje

            tab.Range("A10:D13").FillColor = Color.Yellow
            ' Outside borders frame the frequency box, the offer details A8:F18 and the client
            ' block H8:K17 separately.
            tab.Range("A10:D10").Borders.SetOutsideBorders(Color.Black, DevExpress.Spreadsheet.BorderLineStyle.Thin)
            tab.Range("A11:D13").Borders.SetOutsideBorders(Color.Black, DevExpress.Spreadsheet.BorderLineStyle.Thin)
            tab.Range("A8:F18").Borders.SetOutsideBorders(Color.Black, DevExpress.Spreadsheet.BorderLineStyle.Thin)
            tab.Range("H8:K17").Borders.SetOutsideBorders(Color.Black, DevExpress.Spreadsheet.BorderLineStyle.Thin)

            tab(20, 0).Value = My.Resources.Označenie '"Označenie"
            tab(20, 1).Value = My.Resources.Dĺžka_spotu '"Dĺžka spotu"
            tab(20, 2).Value = My.Resources.Počet_týždňov '"Počet týždňov"
            tab(20, 3).Value = My.Resources.Počet_spotov_za_kampaň '"Počet spotov za kampaň "
            tab(20, 4).Value = My.Resources.Cena_brutto_bez_DPH '"Cena brutto (bez DPH)"
            tab(20, 5).Value = My.Resources.Zľava '"Zľava"
            tab(20, 6).Value = "NET" '"NET"
            tab(20, 7).Value = "AP" '"AP"
            tab(20, 8).Value = My.Resources.Celkom_NET_NET_bez_DPH '"Celkom NET (NET bez DPH)"
            tab(20, 9).Value = My.Resources.frekvencia_áut_za_kampaň_návšt '"frekvencia áut za kampaň (návštevnosť)"
            tab(20, 10).Value = My.Resources.Cena_za_spot '"Cena za spot"

            tab.Range("A21:J21").FillColor = Color.DarkOrange
            tab.Range("A21:K21").Alignment.WrapText = True
            tab.Range("A21:K21").Alignment.Vertical = SpreadsheetVerticalAlignment.Center
            ' Bolds everything from the title down to the table header row, Excel row 21.
            tab.Range("A6:K21").Font.Bold = True

            Dim lNasobokFrekvencie As Decimal
            ' A numeric category name becomes the frequency multiplier: "2" gives 2. The string
            ' converts to Decimal implicitly. Anything else gives 1.
            If lAktualnyPripad.Kategoria IsNot Nothing AndAlso
               Not String.IsNullOrEmpty(lAktualnyPripad.Kategoria.Nazov) AndAlso IsNumeric(lAktualnyPripad.Kategoria.Nazov) Then
                lNasobokFrekvencie = lAktualnyPripad.Kategoria.Nazov
            Else
                lNasobokFrekvencie = 1
            End If

            ' With 14 days and multiplier 2: 14 × 2 × 160 = 4480. The outdoor constant is used for
            ' every row, indoor ones included.
            Dim lPocetSpotovKampan As Integer = lPocetDni * lNasobokFrekvencie * 160

            ' The case-level subtotal goes through two deductions. For example, 1000 minus 20%
            ' gives 800 (NET), and 800 minus 15% gives 680. The rates 0.2 and 0.15 are written to
            ' columns F and H.
            Dim lCiastkovaSumaBezDPH As Decimal = CType(lAktualnyPripad.GetMemberValue("CiastkovaSumaBezDPH"), Decimal)
            Dim lNaCaloutdoor As Decimal = lCiastkovaSumaBezDPH - CDec(lCiastkovaSumaBezDPH * 0.2)
            Dim lPoZlave As Decimal = lNaCaloutdoor - CDec(lNaCaloutdoor * 0.15)

            Dim lNET As String
            Dim lCelkomPoctySpotov As Integer
            Dim lCenaSpolu As Decimal
            Dim lNETSpolu As Decimal
            Dim lAPSpolu As Decimal
            Dim lNavstevnostSpolu As Integer
            For Each lSuvisiaceZ As tSuvisiaceZariadenie In lSuvisiace
                ' Only a device whose category name is exactly "LED" is labelled Outdoor. A
                ' missing device or category counts as Indoor.
                If lSuvisiaceZ.Zariadenie IsNot Nothing AndAlso lSuvisiaceZ.Zariadenie.Kategoria IsNot Nothing AndAlso
                    Not String.IsNullOrEmpty(lSuvisiaceZ.Zariadenie.Kategoria.Nazov) AndAlso lSuvisiaceZ.Zariadenie.Kategoria.Nazov.Equals("LED") Then
                    lNET = "Outdoor"
                Else
                    lNET = "Indoor"
                End If
                tab(20 + lRiadok, 0).Value = lNET & " " & lSuvisiaceZ.Zariadenie?.Umiestnenie?.Popis
                ' The spot length is read from the link's own case. If that member is Nothing, the
                ' cell is left blank.
                If lSuvisiaceZ.Pripad.GetMemberValue("DlzkaSpotu") IsNot Nothing Then
                    tab(20 + lRiadok, 1).Value = CInt(lSuvisiaceZ.Pripad.GetMemberValue("DlzkaSpotu"))
                End If
                tab(20 + lRiadok, 2).Value = lPocetTyzdnov
                tab(20 + lRiadok, 3).Value = lPocetSpotovKampan
                lCelkomPoctySpotov += lPocetSpotovKampan
                ' Every device row repeats the same case-level amounts, so each total equals that
                ' amount times the number of rows.
                tab(20 + lRiadok, 4).Value = lCiastkovaSumaBezDPH
                lCenaSpolu += lCiastkovaSumaBezDPH
                tab(20 + lRiadok, 5).Value = 0.2
                tab(20 + lRiadok, 6).Value = lNaCaloutdoor
                lNETSpolu += lNaCaloutdoor
                tab(20 + lRiadok, 7).Value = 0.15
                tab(20 + lRiadok, 8).Value = lPoZlave
                lAPSpolu += lPoZlave
                ' CisloZmluvy is read as daily cars. For example, 5000 × 7 × 3 weeks = 105000. A
                ' non-numeric value leaves the cell blank and adds nothing to the total.
                If lSuvisiaceZ.Zariadenie IsNot Nothing AndAlso
                    Not String.IsNullOrEmpty(lSuvisiaceZ.Zariadenie.CisloZmluvy) AndAlso IsNumeric(lSuvisiaceZ.Zariadenie.CisloZmluvy) Then

                    Dim lPocetAutDenne As Integer = CInt(lSuvisiaceZ.Zariadenie.CisloZmluvy)
                    lPocetAutDenne = (lPocetAutDenne * 7) * lPocetTyzdnov

                    tab(20 + lRiadok, 9).Value = lPocetAutDenne
                    lNavstevnostSpolu += lPocetAutDenne
                End If
                ' 680 / 4480 = 0.151785..., which rounds to 0.15 here. A spot count of zero, for
                ' example when open and close fall on the same day, makes this Decimal division
                ' throw.
                Dim lCenaZaSpot As Decimal = lPoZlave / lPocetSpotovKampan
                lCenaZaSpot = Math.Round(lCenaZaSpot, 2, MidpointRounding.AwayFromZero)
                tab(20 + lRiadok, 10).Value = lCenaZaSpot
                lRiadok += 1
            Next lSuvisiaceZ

            ' With 3 devices, lRiadok ends at 4: data sits in Excel rows 22 to 24 and the totals
            ' in row 25, which is 21 + lRiadok.
            tab.Range("G21:G" & (21 + lRiadok)).FillColor = Color.Yellow
            tab.Range("I21:I" & (21 + lRiadok)).FillColor = Color.Yellow
            tab.Range("J21:J" & (22 + lRiadok)).Font.Color = Color.Blue
            tab.Range("J21:J" & (22 + lRiadok)).Font.Italic = True
            tab.Range("K21:K" & (22 + lRiadok)).Font.Color = Color.Red
            tab.Range("K21:K" & (22 + lRiadok)).Font.Italic = True

            ' Applies the Slovak culture to the workbook, which the number formats below are
            ' displayed under.
            lDokument.Options.Culture = New CultureInfo("sk-SK")

            ' Formats start at Excel row 22 so the text header in row 21 is left alone.
            tab.Range("D22:D" & (22 + lRiadok)).NumberFormat = "# ##0"
            tab.Range("E22:E" & (22 + lRiadok)).NumberFormat = "# ##0\ [$€-41B];-# ##0\ [$€-41B]"
            ' Columns F and H hold fractions, so 0.2 shows as 20%.
            tab.Range("F22:F" & (21 + lRiadok)).NumberFormat = "0%"
            tab.Range("G22:G" & (22 + lRiadok)).NumberFormat = "# ##0\ [$€-41B];-# ##0\ [$€-41B]"
            tab.Range("H22:H" & (21 + lRiadok)).NumberFormat = "0%"
            tab.Range("I22:I" & (22 + lRiadok)).NumberFormat = "# ##0\ [$€-41B];-# ##0\ [$€-41B]"
            tab.Range("J22:J" & (22 + lRiadok)).NumberFormat = "# ##0" 'FORMAT CISLA 
            tab.Range("K22:K" & (22 + lRiadok)).NumberFormat = "# ##0.00\ [$€-41B];-# ##0.00\ [$€-41B]"

            ' Spot length, weeks, rates and price per spot get no total; only counts, amounts and
            ' visits are summed.
            tab(20 + lRiadok, 0).Value = My.Resources.SPOLU '"SPOLU"
            tab(20 + lRiadok, 3).Value = lCelkomPoctySpotov
            tab(20 + lRiadok, 4).Value = lCenaSpolu
            tab(20 + lRiadok, 6).Value = lNETSpolu
            tab(20 + lRiadok, 8).Value = lAPSpolu
            tab(20 + lRiadok, 9).Value = lNavstevnostSpolu

            tab.Range("A" & (21 + lRiadok) & ":J" & (21 + lRiadok)).FillColor = Color.Silver
            tab.Range("A" & (21 + lRiadok) & ":J" & (21 + lRiadok)).Font.Bold = True
            tab.Range("B21:K" & (21 + lRiadok)).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center

            tab.Range("A21:K" & (21 + lRiadok)).Borders.SetAllBorders(Color.Black, DevExpress.Spreadsheet.BorderLineStyle.Thin)

            ' Index 22 + lRiadok leaves one empty row between the totals and this line.
            tab(22 + lRiadok, 0).Value = My.Resources.Cena_zmeny_úpravy_spotu_viac_a '"Cena zmeny/úpravy spotu viac ako 48 hodín pred vysielaním"
            tab(22 + lRiadok, 0).Font.Bold = True

            ' Index 24 + lRiadok is the device list header, Excel row 25 + lRiadok, which the
            ' ranges below address.
            tab.Rows(24 + lRiadok).Height = 57

            tab(24 + lRiadok, 0).Value = My.Resources.Popis0 '"Popis"
            tab(24 + lRiadok, 1).Value = My.Resources.Umiestnenie '"Umiestnenie"
            tab(24 + lRiadok, 6).Value = "m2/ks"
            tab(24 + lRiadok, 7).Value = My.Resources.denná_frekvencia_áut_návštevno '"denná frekvencia áut (návštevnosť)"

            tab.Range("A" & (25 + lRiadok) & ":H" & (25 + lRiadok)).FillColor = Color.DarkOrange

            tab.Range("A" & (25 + lRiadok) & ":H" & (25 + lRiadok)).Font.Bold = True
            tab.Range("A" & (25 + lRiadok) & ":H" & (25 + lRiadok)).Alignment.WrapText = True
            tab.Range("A" & (25 + lRiadok) & ":H" & (25 + lRiadok)).Alignment.Vertical = SpreadsheetVerticalAlignment.Center
            tab.Range("B" & (25 + lRiadok) & ":H" & (25 + lRiadok)).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
            ' Columns B:F are merged so the location text spans them. Each data row gets the same
            ' merge inside the loop.
            tab.Range("B" & (25 + lRiadok) & ":F" & (25 + lRiadok)).Merge()

            Dim lTotalSerioveCislo As Integer
            Dim lTotalCisloZmluvy As Integer
            For Each suvisiace As tSuvisiaceZariadenie In lSuvisiace
                tab(25 + lRiadok + lIndex, 0).Value = suvisiace.Zariadenie?.Umiestnenie?.Popis
                tab(25 + lRiadok + lIndex, 1).Value = suvisiace.Zariadenie?.Umiestnenie?.Budova
                If suvisiace.Zariadenie IsNot Nothing AndAlso
                   Not String.IsNullOrEmpty(suvisiace.Zariadenie.SerioveCislo) AndAlso IsNumeric(suvisiace.Zariadenie.SerioveCislo) Then
                    Dim lSerioveCislo As Integer = CInt(suvisiace.Zariadenie.SerioveCislo)
                    tab(25 + lRiadok + lIndex, 6).Value = lSerioveCislo
                    lTotalSerioveCislo += lSerioveCislo
                End If
                If suvisiace.Zariadenie IsNot Nothing AndAlso
                   Not String.IsNullOrEmpty(suvisiace.Zariadenie.CisloZmluvy) AndAlso IsNumeric(suvisiace.Zariadenie.CisloZmluvy) Then
                    Dim lCisloZmluvy As Integer = CInt(suvisiace.Zariadenie.CisloZmluvy)
                    tab(25 + lRiadok + lIndex, 7).Value = lCisloZmluvy
                    lTotalCisloZmluvy += lCisloZmluvy
                End If
                ' lIndex is incremented before the merge so the one-based A1 row matches the row
                ' just written. With lRiadok 4, the first device is at index 29 (Excel 30), and 25
                ' + 4 + 1 = 30.
                lIndex += 1
                tab.Range("B" & (25 + lRiadok + lIndex) & ":F" & (25 + lRiadok + lIndex)).Merge()
            Next suvisiace

            ' The totals row follows directly after the last device.
            tab(25 + lRiadok + lIndex, 0).Value = My.Resources.SPOLU '"SPOLU"
            tab(25 + lRiadok + lIndex, 6).Value = lTotalSerioveCislo
            tab(25 + lRiadok + lIndex, 7).Value = lTotalCisloZmluvy

            ' Centers G:H from the first device row through the totals row.
            tab.Range("G" & (26 + lRiadok) & ":H" & (26 + lRiadok + lIndex)).Alignment.Horizontal = SpreadsheetHorizontalAlignment.Center
            tab.Range("B" & (26 + lRiadok + lIndex) & ":F" & (26 + lRiadok + lIndex)).Merge()
            tab.Range("A" & (26 + lRiadok + lIndex) & ":H" & (26 + lRiadok + lIndex)).FillColor = Color.Silver
            tab.Range("A" & (26 + lRiadok + lIndex) & ":H" & (26 + lRiadok + lIndex)).Font.Bold = True
            tab.Range("G" & (26 + lRiadok) & ":G" & (26 + lRiadok + lIndex)).Font.Bold = True
            ' Borders run from the list header through its totals row.
            tab.Range("A" & (25 + lRiadok) & ":H" & (26 + lRiadok + lIndex)).Borders.SetAllBorders(Color.Black, DevExpress.Spreadsheet.BorderLineStyle.Thin)

            tab.Range("H" & (26 + lRiadok) & ":H" & (26 + lRiadok + lIndex)).NumberFormat = "# ##0"

            ' Each export goes into a temporary folder taken from the application's path settings.
            Dim lCestaExcel As String = Uow.AplikaciaData.Cesty.TempNewGuid
            ' Unlike the cells above, Organizacia is read without a null check, so the case needs
            ' an organization here. Its name and the optional spot name go into the file name
            ' unchanged.
            lNazovSuboru = "CenovaPonuka_" & lAktualnyPripad.Organizacia.Nazov
            If lAktualnyPripad.GetMemberValue("NazovSpotu") IsNot Nothing Then
                lNazovSuboru &= "_" & lAktualnyPripad.GetMemberValue("NazovSpotu").ToString
            End If
            lNazovSuboru &= ".xlsx"

            Dim lSubor As String = Path.Combine(lCestaExcel, lNazovSuboru)
            ' Saves in OpenXml format to match the .xlsx extension.
            lDokument.SaveDocument(lSubor, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

            ' The dialog is preset to the saved file, but the user may pick another. Nothing is
            ' opened if the dialog is cancelled.
            With New OpenFileDialog()
                .InitialDirectory = lCestaExcel
                .Filter = My.Resources.XLS_súbory_xls_xlsx
                .FilterIndex = 1
                .FileName = lNazovSuboru
                If .ShowDialog() = DialogResult.OK Then
                    Dim proces As New Process()
                    ' Shell execution opens the chosen file in the application associated with its
                    ' type.
                    proces.StartInfo.UseShellExecute = True
                    proces.StartInfo.FileName = .FileName
                    proces.Start()
                End If
            End With

        End With

    End Sub


End Class
