' Imports rows of an Excel sheet as electrical devices. Each row gets an owning organisation, an
' evidence number, a location, an environmental influence, a device type and group, and electrical
' ratings, and is then saved with its inspection definitions and, where it has a commissioning
' date, a completed first inspection. Column references and the first data row come from the
' import configuration read through GetNodeValue under one path. Everything is written through one
' unit of work, committed once per imported row. A text log of the organisation and name of every
' processed row is written at the end. Option Compare Text makes the = and Select Case string
' comparisons case-insensitive, so a cell of "ean" or a prefix of "sx-" matches too;
' String.Contains and Replace stay case-sensitive, which is why their case variants are handled
' separately below.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.EnumHelper
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Text

Partial Public Class ImportExcelVTZ
Inherits ImportExcel

    'import elektrickych zariadeni zo suboru Excel
    Private Sub ImportXlsElektrickeRENNOLOR(ByVal openFileDialog As System.Windows.Forms.OpenFileDialog)
        ' The user must confirm the chosen file before anything is read or written.
        If ObneDor.Fw.Win.Info.Yn({"Importovať elektrické zariadenia zo súboru:", openFileDialog.FileName}) = False Then Exit Sub
        Dim cesta As String = "ImportXLS/ZariadeniaElektrickeRENNOLOR/"
        Dim cestaStlpce As String = $"{cesta}Stlpce/"
        ' When the sheet cannot be set up for this configuration path, the import stops before any
        ' session or splash screen is created.
        If Not SetSheet(openFileDialog, cesta, False) Then Exit Sub
        Dim pocetRiadkov As Integer = SheetPocetRiadkov()
        Dim prvyRiadokDat As Integer = CType(GetNodeValue(xDoc, cesta, "PrvyRiadokDat"), Integer)
        ' Turns the sheet row count into the number of data rows. For example, 100 rows with data
        ' starting at row 3 gives 98.
        pocetRiadkov = pocetRiadkov - (prvyRiadokDat - 1)

        ' Every value from here to the end of this block is a column reference read from the
        ' configuration, not cell data; GetCellValue later combines it with a row number.
        Dim nazovOrganizacie As String = GetNodeValue(xDoc, cestaStlpce, "NazovOrganizacie")
        Dim evidencneCisloStlpec As String = GetNodeValue(xDoc, cestaStlpce, "EvidencneCislo")
        Dim nazovZariadeniaStlpec As String = GetNodeValue(xDoc, cestaStlpce, "NazovZariadenia")
        Dim typZariadeniaElektrickeStlpec As String = GetNodeValue(xDoc, cestaStlpce, "TypZariadeniaElektricke")
        Dim skupinaVtzStlpec As String = GetNodeValue(xDoc, cestaStlpce, "SkupinaVtz")
        Dim menovitePrudStlpec As String = GetNodeValue(xDoc, cestaStlpce, "MenoviteNapatiePrud")
        Dim prikonVykonStlpec As String = GetNodeValue(xDoc, cestaStlpce, "MenovityPrikonVykon")
        Dim vyrobneCisloStlpec As String = GetNodeValue(xDoc, cestaStlpce, "VyrobneCislo")
        Dim datumZaradeniaStlpec As String = GetNodeValue(xDoc, cestaStlpce, "VychodiskovaRevizia")
        Dim vyrobenyStlpec As String = GetNodeValue(xDoc, cestaStlpce, "RokVyroby")
        Dim vyrobcaStlpec As String = GetNodeValue(xDoc, cestaStlpce, "Vyrobca")
        Dim klimatickeFaktoryStlpec As String = GetNodeValue(xDoc, cestaStlpce, "VonkajsiVplyvKod")
        Dim technickePodmienkyStlpec As String = GetNodeValue(xDoc, cestaStlpce, "TechnickePodmienkyVyrobcu")
        Dim umiestnenieStlpec As String = GetNodeValue(xDoc, cestaStlpce, "UmiestnenieObjekt")
        Dim poznamkaStlpec As String = GetNodeValue(xDoc, cestaStlpce, "Poznamka")

        Dim typZariadeniaElektrickeStr As String
        Dim typZariadeniaElektricke As EnumTypCiselnika
        Dim skupinaVtzStr As String = String.Empty
        Dim skupinaVtz As tSkupinaVtz
        Dim menoviteNapatiePrudStr As String
        Dim menoviteNapatieStr As String = String.Empty
        Dim prudStr As String = String.Empty
        Dim prikonVykonStr As String = String.Empty
        Dim vyrobneCislo As String
        Dim datumZaradenia As DateTime
        Dim rokVyroby As Integer
        Dim vyrobca As String
        Dim technickePodmienkyVyrobcu As String = String.Empty
        ' Starts as "OK" and is not reassigned inside the loop, so every imported device is looked
        ' up with this state name.
        Dim stav As String = "OK"
        Dim poznamka As String
        Dim umiestnenieVprostredi As String = String.Empty
        Dim umiestnenieZariadenia As tUmiestnenie = Nothing
        Dim uctovatPrevadzky As tUzivatelSkupina = Nothing
        Dim vplyvProstredia As tVplyvProstredia = Nothing
        Dim evidencneCislo As String
        Dim organizacia As tOrganizacia = Nothing
        Dim zariadenie As tVtzZariadenieElektricke
        Dim prehliadka As tPrehliadka

        ' One unit of work serves the whole import. Lookups inside the loop therefore also see
        ' objects created on earlier rows, such as a new location or influence record.
        Dim xpoSession = New UnitOfWorkEcoSun(oAplikaciaData)
        xpoSession.WriteLog = True
        ' Collects one line per processed row and is written to a text file after the loop.
        Dim evCisloString As New StringBuilder

        ObneDor.Fw.Win.AplikaciaWin.SplashInit(pocetRiadkov, MLString.ml_string(2308, "Import dát z Excelu"), "Elektrické zariadenia", String.Empty, True, False)

        ' With the example above, the loop runs from row 3 to row 101, since the upper bound adds
        ' the first data row back to the reduced count.
        For riadok = prvyRiadokDat To pocetRiadkov + prvyRiadokDat
            Dim vlastnaOrganizacia As tOrganizacia
            Dim nazovOrganizacieStr As String = GetCellValue(sheet, riadok, nazovOrganizacie)
            ' An empty organisation cell falls back to the application's own organisation. A
            ' filled one is looked up by exact trimmed name and yields Nothing when no
            ' organisation has that name.
            If String.IsNullOrEmpty(nazovOrganizacieStr) Then
                vlastnaOrganizacia = oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia
                If vlastnaOrganizacia IsNot Nothing Then
                    nazovOrganizacieStr = vlastnaOrganizacia.Nazov
                    organizacia = vlastnaOrganizacia
                End If
            Else
                nazovOrganizacieStr = nazovOrganizacieStr.Trim
                organizacia = xpoSession.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", nazovOrganizacieStr))
            End If
            Dim nazovZariadeniaStr As String = GetCellValue(sheet, riadok, nazovZariadeniaStlpec).Trim
            'nahrada viacerych medzier jednou 
            nazovZariadeniaStr = Retazce.RemoveXtraSpaces(nazovZariadeniaStr)
            ' Appended before the evidence-number check, so the log lists rows that are later
            ' skipped as well as imported ones.
            evCisloString.AppendLine(nazovOrganizacieStr & ", " & nazovZariadeniaStr)

            '**************************   evidencne cislo   *************************************
            evidencneCislo = GetCellValue(sheet, riadok, evidencneCisloStlpec)
            If Not String.IsNullOrEmpty(evidencneCislo) Then
                ' The literal EAN asks DoplnEanOver to generate a number. The type it receives is
                ' whatever typZariadeniaElektricke holds at this point, which is assigned further
                ' down the loop body, so it comes from the previous row.
                If evidencneCislo = "EAN" Then
                    evidencneCislo = DataSpolFun.DoplnEanOver(xpoSession, CStr(typZariadeniaElektricke), Nothing, (New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")))
                End If
            End If
            ' Rows without an evidence number, including those where generation returned nothing,
            ' are skipped entirely.
            If String.IsNullOrEmpty(evidencneCislo) Then Continue For


            ObneDor.Fw.Win.AplikaciaWin.SplashUpdate($"Evidenčné číslo: {evidencneCislo}", String.Empty, riadok, False)
            ' The first three characters of the evidence number select the plant area. A number
            ' starting with an unlisted prefix leaves umiestnenieVprostredi at the value from an
            ' earlier row.
            Dim pociatokEvCisla As String = Left(evidencneCislo, 3)
            'zistenie umiestnenia zariadenia podla pociatku evidencneho cisla
            Select Case pociatokEvCisla
                Case "SX-" : umiestnenieVprostredi = "Lisovňa"
                Case "BX-" : umiestnenieVprostredi = "Zvarovňa"
                Case "PX-" : umiestnenieVprostredi = "Lakovňa"
                Case "AX-" : umiestnenieVprostredi = "Montáž"
                Case "VX-" : umiestnenieVprostredi = "VPC"
                Case "EX1" : umiestnenieVprostredi = "Motoráreň1"
                Case "EX2" : umiestnenieVprostredi = "Motoráreň2"
            End Select
            'klimaticky faktor AA5 pre vsetky zariadenia okrem tych ktore maju vypísaný vonkajší vplyv
            Dim klimatickyFaktor = GetCellValue(sheet, riadok, klimatickeFaktoryStlpec)
            ' A blank cell or "normálne" means the default AA5 code. Any other code is kept and
            ' appended to the location text; for example, "PX-12" with code XY gives "Lakovňa /
            ' XY".
            If String.IsNullOrEmpty(klimatickyFaktor) OrElse klimatickyFaktor = "normálne" Then
                klimatickyFaktor = "AA5"
            Else
                umiestnenieVprostredi = umiestnenieVprostredi & " / " & klimatickyFaktor
            End If
            ' By this point the code is never empty, since blank cells were replaced with AA5
            ' above.
            If Not String.IsNullOrEmpty(klimatickyFaktor) Then
                ' Looks up the influence record by code and creates it when missing, with a fixed
                ' name and an interval of 60.
                vplyvProstredia = xpoSession.FindObject(Of tVplyvProstredia)(CriteriaOperator.Parse("Kod = ?", klimatickyFaktor))
                If vplyvProstredia Is Nothing Then
                    vplyvProstredia = New tVplyvProstredia(xpoSession)
                    vplyvProstredia.Kod = klimatickyFaktor
                    vplyvProstredia.Nazov = "normálne"
                    vplyvProstredia.Interval = 60
                    vplyvProstredia.Save()
                End If
            End If

            'vytvorenie umiestnenia, ak este neexistuje
            If Not String.IsNullOrEmpty(umiestnenieVprostredi) Then
                ' A location is reused only when organisation, description and influence all
                ' match. Otherwise a new one is created, taking its address from the
                ' organisation's postal address when that exists.
                umiestnenieZariadenia = xpoSession.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse("Organizacia = ? AND Popis = ? AND VplyvProstredia = ?", organizacia, umiestnenieVprostredi, vplyvProstredia))
                If umiestnenieZariadenia Is Nothing Then
                    umiestnenieZariadenia = New tUmiestnenie(xpoSession)
                    umiestnenieZariadenia.Popis = umiestnenieVprostredi
                    umiestnenieZariadenia.DruhVtz = EnumDruhVTZ.Elektrické
                    umiestnenieZariadenia.Organizacia = organizacia
                    If organizacia.PostovaAdresa IsNot Nothing Then
                        umiestnenieZariadenia.Ulica = organizacia.PostovaAdresa.Ulica
                        umiestnenieZariadenia.Mesto = organizacia.PostovaAdresa.Mesto
                        umiestnenieZariadenia.PSC = organizacia.PostovaAdresa.PSC
                        umiestnenieZariadenia.Stat = organizacia.PostovaAdresa.Stat
                    End If


                    ' New locations get the object kind with code A, which is created on first
                    ' need and then found by later rows through the shared session.
                    Dim druhObjektu = xpoSession.FindObject(Of tDruhObjektu)(CriteriaOperator.Parse("KodObjektu = ?", "A"))
                    If druhObjektu Is Nothing Then
                        druhObjektu = New tDruhObjektu(xpoSession)
                        druhObjektu.KodObjektu = "A"
                        druhObjektu.Nazov = "Murovaná obytná a kancelárska budova"
                        druhObjektu.Interval = 60
                        druhObjektu.Save()
                    End If
                    umiestnenieZariadenia.DruhObjektu = druhObjektu
                    umiestnenieZariadenia.VplyvProstredia = vplyvProstredia
                    umiestnenieZariadenia.ZdravotnickeZariadenie = False
                    umiestnenieZariadenia.Save()
                End If
            End If

            '**************************   Typ zariadenia    *************************************
            typZariadeniaElektrickeStr = GetCellValue(sheet, riadok, typZariadeniaElektrickeStlpec)
            ' The type text is upper-cased and a blank cell counts as technological equipment. Any
            ' text not listed below also maps to ElektrickeZariadenia.
            If Not String.IsNullOrEmpty(typZariadeniaElektrickeStr) Then
                typZariadeniaElektrickeStr = UCase(typZariadeniaElektrickeStr)
            Else
                typZariadeniaElektrickeStr = "TECHNOLOGICKÉ ZARIADENIE"
            End If
            Select Case typZariadeniaElektrickeStr
                Case "TECHNOLOGICKÉ ZARIADENIE"
                    typZariadeniaElektricke = EnumTypCiselnika.ElektrickeZariadenia
                Case "BLESKOZVODY"
                    typZariadeniaElektricke = EnumTypCiselnika.Bleskozvody
                Case "MERANIE A REGULÁCIA", "ROZVÁDZAČE", "VN ROZVÁDZAČE"
                    typZariadeniaElektricke = EnumTypCiselnika.ElektrickyRozvadzac
                Case Else
                    typZariadeniaElektricke = EnumTypCiselnika.ElektrickeZariadenia
            End Select

            '******************************   skupina VTZ    **********************************
            skupinaVtzStr = GetCellValue(sheet, riadok, skupinaVtzStlpec)
            ' Both branches give CYREZA/A, so the group is always CYREZA/A whatever the cell holds.
            If String.IsNullOrEmpty(skupinaVtzStr) Then
                skupinaVtzStr = "CYREZA/A"
            Else
                skupinaVtzStr = "CYREZA/A"
            End If

            ' The group lookup combines a fixed DruhVtz value with the row's device type and group
            ' code. When nothing matches it yields Nothing, and the device's group is then left
            ' unset below.
            skupinaVtz = xpoSession.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz=20 AND TypZariadeniaElektricke=? AND SkupinaKod=?", typZariadeniaElektricke, skupinaVtzStr))

            '*******************************  Menovité napätie / Prúd  ***********************************
            menoviteNapatiePrudStr = GetCellValue(sheet, riadok, menovitePrudStlpec)
            prikonVykonStr = GetCellValue(sheet, riadok, prikonVykonStlpec)
            ' A missing serial-number cell becomes an empty string, so the Left truncation below
            ' always gets a string.
            If GetCellValue(sheet, riadok, vyrobneCisloStlpec) IsNot Nothing Then
                vyrobneCislo = GetCellValue(sheet, riadok, vyrobneCisloStlpec).Trim
            Else
                vyrobneCislo = String.Empty
            End If
            Dim datumZaradeniaString As String = GetCellValue(sheet, riadok, datumZaradeniaStlpec)
            ' The date is assigned only when the cell has text. Because the variable is declared
            ' outside the loop, a row without a date keeps the date of the last row that had one.
            If Not String.IsNullOrEmpty(datumZaradeniaString) Then
                datumZaradenia = DajDatumZTextovejBunky(riadok, datumZaradeniaStlpec)
            End If
            ' A numeric manufacture-year cell wins. Otherwise the year comes from the
            ' commissioning date, compared here against the DateTime default. When neither
            ' applies, rokVyroby keeps its value from an earlier row.
            If Not String.IsNullOrEmpty(GetCellValue(sheet, riadok, vyrobenyStlpec)) AndAlso IsNumeric(GetCellValue(sheet, riadok, vyrobenyStlpec)) Then
                rokVyroby = GetCellValue(sheet, riadok, vyrobenyStlpec)
            ElseIf datumZaradenia <> Nothing Then
                rokVyroby = datumZaradenia.Year
            End If
            vyrobca = GetCellValue(sheet, riadok, vyrobcaStlpec)
            technickePodmienkyVyrobcu = GetCellValue(sheet, riadok, technickePodmienkyStlpec)
            If Not String.IsNullOrEmpty(technickePodmienkyVyrobcu) Then
                technickePodmienkyVyrobcu = technickePodmienkyVyrobcu.Trim
            End If
            poznamka = GetCellValue(sheet, riadok, poznamkaStlpec)
            If String.IsNullOrEmpty(stav) Then
                stav = "Schopné bezpečnej prevádzky"
            End If
            ' Evidence numbers are cut to the maximum stored length before the lookup, so the
            ' search uses the same value that would be saved.
            evidencneCislo = Left(evidencneCislo, CType(oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "EvidencneCislo", False), Integer))
            zariadenie = xpoSession.FindObject(Of tVtzZariadenieElektricke)(CriteriaOperator.Parse("EvidencneCislo=?", evidencneCislo))
            ' Only new evidence numbers create devices. A row whose number already exists is
            ' skipped without updating the stored device.
            If zariadenie Is Nothing Then
                zariadenie = New tVtzZariadenieElektricke(xpoSession)
                zariadenie.DruhVtz = EnumDruhVTZ.Elektrické
                zariadenie.EvidencneCislo = evidencneCislo
            Else
                Continue For
            End If

            'pristupove prava podla evidencneho cisla
            uctovatPrevadzky = Nothing
            ' Class-level value cleared for each device before its access groups are assigned.
            NadriadeneSkupiny = String.Empty
            pociatokEvCisla = Left(evidencneCislo, 3)
            ' The same prefixes that chose the plant area choose a reader group by login name. No
            ' match, or a group that is not found, adds no access rights.
            Select Case pociatokEvCisla
                Case "SX-"
                    uctovatPrevadzky = xpoSession.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PressMaintenanceReaders"))
                Case "BX-"
                    uctovatPrevadzky = xpoSession.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "BodyMaintenanceReaders"))
                Case "PX-"
                    uctovatPrevadzky = xpoSession.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PaintMaintenanceReaders"))
                Case "AX-"
                    uctovatPrevadzky = xpoSession.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "AssemblyMaintenanceReaders"))
                Case "VX-"
                    uctovatPrevadzky = xpoSession.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "VPCMaintenanceReaders"))
                Case "EX1"
                    uctovatPrevadzky = xpoSession.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                Case "EX2"
                    uctovatPrevadzky = xpoSession.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
            End Select
            If uctovatPrevadzky IsNot Nothing Then
                PridajSkupinyDoPristupovychPrav(zariadenie, uctovatPrevadzky)
            End If


            zariadenie.Organizacia = organizacia
            ' Text properties are truncated to their maximum stored sizes, read from the metadata
            ' of the base device type.
            zariadenie.Nazov = Left(nazovZariadeniaStr, CType(oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "Nazov", False), Integer))
            zariadenie.UmiestnenieObjekt = umiestnenieZariadenia
            zariadenie.TypZariadeniaElektricke = typZariadeniaElektricke
            If skupinaVtz IsNot Nothing Then
                zariadenie.Skupina = skupinaVtz
            End If
            If Not String.IsNullOrEmpty(menoviteNapatiePrudStr) Then
                ' Splits a value such as "230V/16A" at the first slash. The left part loses its V
                ' letters and becomes 230; the right part loses its A letters and becomes 16.
                ' Commas become points before CDec.
                If menoviteNapatiePrudStr.Contains("/") Then
                    menoviteNapatieStr = menoviteNapatiePrudStr.Substring(0, menoviteNapatiePrudStr.IndexOf("/"c))
                End If
                ' Without a slash, menoviteNapatieStr is not reassigned here, so it holds whatever
                ' was left from an earlier row.
                If Not String.IsNullOrEmpty(menoviteNapatieStr) Then
                    menoviteNapatieStr = menoviteNapatieStr.Replace("v", String.Empty)
                    menoviteNapatieStr = menoviteNapatieStr.Replace("V", String.Empty)
                    menoviteNapatieStr = menoviteNapatieStr.Replace(",", ".")
                    zariadenie.MenoviteNapatie = CDec(menoviteNapatieStr)
                End If
                If menoviteNapatiePrudStr.Contains("/") Then
                    prudStr = menoviteNapatiePrudStr.Substring(menoviteNapatiePrudStr.IndexOf("/"c) + 1)
                    If Not String.IsNullOrEmpty(prudStr) Then
                        prudStr = prudStr.Replace("a", String.Empty)
                        prudStr = prudStr.Replace("A", String.Empty)
                        prudStr = prudStr.Replace(",", ".")
                        zariadenie.Prud = CDec(prudStr)
                    End If
                End If
            End If
            If Not String.IsNullOrEmpty(prikonVykonStr) Then
                ' UCase is needed because Contains ignores Option Compare Text. Unit suffixes are
                ' then removed in the spellings listed, so "5,5 kW" becomes "5.5 " and "10kVA/8kW"
                ' becomes "10/8", which the slash step then cuts to "10".
                If UCase(prikonVykonStr).Contains("KVA") Or UCase(prikonVykonStr).Contains("KW") Then
                    prikonVykonStr = prikonVykonStr.Replace("kVA", String.Empty)
                    prikonVykonStr = prikonVykonStr.Replace("KVA", String.Empty)
                    prikonVykonStr = prikonVykonStr.Replace("kW", String.Empty)
                    prikonVykonStr = prikonVykonStr.Replace("KW", String.Empty)
                    prikonVykonStr = prikonVykonStr.Replace("Kw", String.Empty)
                    prikonVykonStr = prikonVykonStr.Replace(",", ".")
                End If
                If prikonVykonStr.Contains("/") Then
                    prikonVykonStr = prikonVykonStr.Substring(0, prikonVykonStr.IndexOf("/"c))
                End If
                zariadenie.PrikonVykon = CDec(prikonVykonStr)
            End If
            zariadenie.SerioveCislo = Left(vyrobneCislo, CType(oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "SerioveCislo", False), Integer))
            zariadenie.DatumZaradenia = datumZaradenia
            zariadenie.RokVyroby = rokVyroby
            zariadenie.Vyrobca = Left(vyrobca, CType(oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "Vyrobca", False), Integer))
            ' The importing user is recorded as the technician, loaded through the import session.
            zariadenie.Technik = oAplikaciaData.AktualnyUzivatelFromUnit(xpoSession)

            If Not String.IsNullOrEmpty(stav) Then
                stav = Left(stav, CType(oAplikaciaData.GetMaxPropertySize(GetType(tStavZariadenia), "Nazov", False), Integer))
                ' The state record is found by its truncated name. The final True argument is
                ' passed through to GetStavZariadeniaByNazov.
                zariadenie.Stav = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(stav, xpoSession, True)
            End If
            zariadenie.VyhovujePrevadzke = True
            zariadenie.Popis = technickePodmienkyVyrobcu
            If Not String.IsNullOrEmpty(poznamka) Then
                ' A RichTextBox converts the plain note into RTF, the form in which Poznamka is
                ' stored.
                Dim rtf As New RichTextBox
                rtf.Text = poznamka
                zariadenie.Poznamka = rtf.Rtf
            End If
            organizacia.Zariadenia.Add(zariadenie)

            ' Inspection definitions are matched on kind, device type and group. Switchboards and
            ' technological equipment use the electrical-distribution calculation; other types,
            ' such as lightning conductors, use the general one.
            Dim definicieKrok = New XPCollectionSun(xpoSession, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz = ?", EnumDruhVTZ.Elektrické, typZariadeniaElektricke, skupinaVtz))
            If definicieKrok.Count > 0 Then
                If typZariadeniaElektricke = EnumTypCiselnika.ElektrickyRozvadzac Or typZariadeniaElektricke = EnumTypCiselnika.ElektrickeZariadenia Then
                    VypocetDefiniciiPrehliadokElektrickyRozvod(xpoSession, definicieKrok, zariadenie, True)
                Else
                    VypocetDefiniciiPrehliadokVTZ(xpoSession, definicieKrok, zariadenie, True)
                End If
            Else
                ' When no definitions exist, the user is told, and the device is still saved below
                ' without calculated inspections.
                ObneDor.Fw.Win.Info.Oznam({$"Chýba záznam v číselníku definícií prehliadok pre skupinu {skupinaVtz.SkupinaKod.ToString}"})
            End If

            ' Devices with state VYR or with no commissioning date are saved and committed as not
            ' fit for operation, and the first-inspection step is skipped.
            If stav = "VYR" Or datumZaradenia = Nothing Then
                zariadenie.VyhovujePrevadzke = False
                zariadenie.Save()
                xpoSession.CommitChanges()
                zariadenie = Nothing
                organizacia = Nothing
                Continue For
            End If

            '*********************************    prva prehliadka    *************************************
            If zariadenie.Prehliadky IsNot Nothing AndAlso zariadenie.Prehliadky.Count > 0 Then
                ' The first calculated inspection is marked completed on the commissioning date by
                ' the importing user. It copies the device's state and its read, write and delete
                ' rights, so it is visible to the same groups.
                prehliadka = zariadenie.Prehliadky(0)
                prehliadka.Termin = datumZaradenia
                prehliadka.Datum = datumZaradenia
                prehliadka.Vykonal = oAplikaciaData.AktualnyUzivatelFromUnit(xpoSession)
                prehliadka.VyhovujePrevadzke = True
                prehliadka.Dokoncene = True
                prehliadka.TypReviznejSpravy = TypReviznejSpravy.ElektrickaPravidelna
                prehliadka.CisloRevSpravy = String.Empty
                prehliadka.StavZariadenia = zariadenie.Stav
                prehliadka.iPravaRead = zariadenie.iPravaRead
                prehliadka.iPravaWrite = zariadenie.iPravaWrite
                prehliadka.iPravaDelete = zariadenie.iPravaDelete
                prehliadka.Save()
            End If
            DatoveFunkcieVtz.PrehliadkaJedna(zariadenie, Nothing)
            zariadenie.Save()

            ' Committing per row means each imported device is stored independently. Clearing the
            ' references keeps them from carrying into the next row.
            xpoSession.CommitChanges()
            zariadenie = Nothing
            organizacia = Nothing
        Next
        ObneDor.Fw.Win.AplikaciaWin.SplashClose(False)
        ' The log is written to a fixed file name after the splash screen closes, with one line
        ' per processed row.
        ObneDor.Fw.Base.Subory.StrToFile(ObneDor.Fw.Base.Retazce.StringToByteArray(evCisloString.ToString), "LogXlsNeimportovaneZariadenia.txt", False)
        CleanUp()
        Exit Sub
    End Sub

End Class
