' Imports gas, pressure or lifting technical equipment from an Excel sheet into the database, one
' device per row. The column layout and first data row come from the XML configuration in xDoc,
' under a node chosen by the equipment kind. For each row, the code resolves or creates the
' related reference records: organisation, environment influence, location, object kind and VTZ
' group. It then creates a device of the matching subtype, grants an access group derived from the
' evidence-number prefix, computes inspection definitions and commits the unit of work. Rows whose
' evidence number already exists are skipped. Every processed row's organisation and device name
' is written to a text log at the end. Option Compare Text makes the VB = operator and Select Case
' string matches below case-insensitive, but not .NET calls such as StartsWith or Contains.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Xapi

Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

    ''' <summary>
    ''' Runs only after the user confirms the file. The druhVtz argument selects the configuration
    ''' node, which columns are read and which device subtype is created.
    ''' </summary>
    Private Sub ImportXlsPlynTlakZdvihRENNOLOR(openFileDialog As OpenFileDialog, druhVtz As EnumDruhVTZ)
        Dim sXsdFile As String
        If Info.Yn("Importovať " & druhVtz.ToString & " zariadenia zo súboru:", openFileDialog.FileName) Then
            ' Each kind has its own configuration node. Any other enum value falls back to the gas
            ' node, although later kind-specific branches only handle the three kinds listed here.
            Select Case druhVtz
                Case EnumDruhVTZ.Plynové
                    sXsdFile = "ImportXLS/ZariadeniaPlynoveRENNOLOR/"
                Case EnumDruhVTZ.Tlakové
                    sXsdFile = "ImportXLS/ZariadeniaTlakoveRENNOLOR/"
                Case EnumDruhVTZ.Zdvíhacie
                    sXsdFile = "ImportXLS/ZariadeniaZdvihacieRENNOLOR/"
                Case Else
                    sXsdFile = "ImportXLS/ZariadeniaPlynoveRENNOLOR/"
            End Select

            ' Column letters or indexes for the fields are read from the "Stlpce/" child of the
            ' selected configuration node.
            Dim sStlpce As String = String.Format("{0}Stlpce/", sXsdFile)
            ' SetSheet loads the workbook sheet and xDoc for this node. If it returns False, the
            ' import stops before any splash screen or unit of work is created.
            If Not SetSheet(openFileDialog, sXsdFile, False) Then Return

            Dim riadkov = SheetPocetRiadkov()
            Dim prvyriadokdat As Integer = GetNodeValue(xDoc, sXsdFile, "PrvyRiadokDat")
            ' This turns the sheet's row count into a count of data rows. For example, 10 rows
            ' with first data row 3 give riadkov 8, and the loop below runs from row 3 to row 11.
            ' Rows without an evidence number are skipped inside the loop.
            riadkov -= (prvyriadokdat - 1)

            Dim col_NazovOrganizacie = GetNodeValue(xDoc, sStlpce, "NazovOrganizacie")
            Dim col_EvidencneCislo = GetNodeValue(xDoc, sStlpce, "EvidencneCislo")
            Dim col_NazovZariadenia = GetNodeValue(xDoc, sStlpce, "NazovZariadenia")
            Dim col_VyrobneCislo = GetNodeValue(xDoc, sStlpce, "VyrobneCislo")
            Dim col_VychodiskovaRevizia = GetNodeValue(xDoc, sStlpce, "VychodiskovaRevizia")
            Dim col_RokVyroby = GetNodeValue(xDoc, sStlpce, "RokVyroby")
            Dim col_Vyrobca = GetNodeValue(xDoc, sStlpce, "Vyrobca")
            Dim col_SkupinaVtz = GetNodeValue(xDoc, sStlpce, "SkupinaVtz")
            Dim col_TechnickePodmienkyVyrobcu = GetNodeValue(xDoc, sStlpce, "TechnickePodmienkyVyrobcu")
            Dim col_UmiestnenieObjekt = GetNodeValue(xDoc, sStlpce, "UmiestnenieObjekt")
            Dim col_Poznamka = GetNodeValue(xDoc, sStlpce, "Poznamka")

            ' Kind-specific column keys start empty and are filled only for the selected kind.
            ' Columns of other kinds are never read.
            Dim col_ComboDruhPlynu As String = String.Empty
            Dim col_NajvyssiPracovnyTlak As String = String.Empty
            Dim col_PrietokPlynu As String = String.Empty
            Dim col_DlzkaPlynovodu As String = String.Empty
            Dim col_VykonKW As String = String.Empty
            Dim col_ObsahChladiva As String = String.Empty

            Dim col_SkusobnyTlak As String = String.Empty
            Dim col_PracovnaTeplota As String = String.Empty
            Dim col_VnutornyObjem As String = String.Empty
            Dim col_BezpecnostnePrislusenstvo As String = String.Empty

            Dim col_Nosnost As String = String.Empty
            Dim col_Zdvih As String = String.Empty
            Dim col_MenovitaRychlost As String = String.Empty
            Dim col_RozpatieVylozenie As String = String.Empty
            Dim col_Ovladanie As String = String.Empty
            Dim col_DruhPohonu As String = String.Empty

            Select Case druhVtz
                Case EnumDruhVTZ.Plynové
                    col_ComboDruhPlynu = GetNodeValue(xDoc, sStlpce, "DruhPlynu")
                    col_NajvyssiPracovnyTlak = GetNodeValue(xDoc, sStlpce, "NajvyssiPracovnyTlak")
                    col_PrietokPlynu = GetNodeValue(xDoc, sStlpce, "PrietokPlynu")
                    col_DlzkaPlynovodu = GetNodeValue(xDoc, sStlpce, "Dlzka")
                    col_VykonKW = GetNodeValue(xDoc, sStlpce, "Vykon")
                    col_ObsahChladiva = GetNodeValue(xDoc, sStlpce, "ObsahChladiva")
                Case EnumDruhVTZ.Tlakové
                    col_NajvyssiPracovnyTlak = GetNodeValue(xDoc, sStlpce, "NajvyssiPracovnyTlak")
                    col_SkusobnyTlak = GetNodeValue(xDoc, sStlpce, "SkusobnyTlak")
                    col_PracovnaTeplota = GetNodeValue(xDoc, sStlpce, "PracovnaTeplota")
                    col_VnutornyObjem = GetNodeValue(xDoc, sStlpce, "VnutornyObjem")
                    col_BezpecnostnePrislusenstvo = GetNodeValue(xDoc, sStlpce, "BezpecnostnePrislusenstvo")
                Case EnumDruhVTZ.Zdvíhacie
                    col_Nosnost = GetNodeValue(xDoc, sStlpce, "Nosnost")
                    col_Zdvih = GetNodeValue(xDoc, sStlpce, "Zdvih")
                    col_MenovitaRychlost = GetNodeValue(xDoc, sStlpce, "MenovitaRychlost")
                    col_RozpatieVylozenie = GetNodeValue(xDoc, sStlpce, "RozpatieVylozenie")
                    col_Ovladanie = GetNodeValue(xDoc, sStlpce, "Ovladanie")
                    col_DruhPohonu = GetNodeValue(xDoc, sStlpce, "DruhPohonu")
            End Select

            ' These per-row values are declared outside the loop. Any that are assigned only
            ' conditionally keep the previous row's value when a row leaves them unset, for
            ' example datumZaradenia, rokvyroby and umiestnenie.
            Dim nazovOrganizacie As String
            Dim evidencneCislo As String
            Dim serioveCislo As String
            Dim datumZaradenia As Date
            Dim rokvyroby As Integer
            Dim vyrobca As String
            Dim skupinaVTZ As String
            Dim technickePodmienkyVyrobcu As String
            Dim umiestnenie As String = String.Empty
            Dim poznamka As String
            Dim nazovZariadenia As String

            Dim druhPlynu As String = String.Empty
            Dim najvyssiPracovnyTlak As String = String.Empty
            Dim prietokPlynu As String = String.Empty
            Dim dlzkaPlynovodu As String = String.Empty
            Dim vykonKW As String = String.Empty
            Dim obsahChladiva As String = String.Empty

            Dim skusobnyTlak As String = String.Empty
            Dim pracovnaTeplota As String = String.Empty
            Dim teplotaNajnizsia As String = String.Empty
            Dim teplotaNajvyssia As String = String.Empty
            Dim vnutornyObjem As String = String.Empty
            Dim bezpecnostnePrislusenstvo As String = String.Empty

            Dim nosnost As String = String.Empty
            Dim zdvih As String = String.Empty
            Dim menovitaRychlost As String = String.Empty
            Dim rozpatieVylozenie As String = String.Empty
            Dim ovladanie As String = String.Empty
            Dim druhPohonu As String = String.Empty

            ' The device state name is fixed to "OK" for every row. It is later resolved to a
            ' tStavZariadenia record by name.
            Dim stavZariadenia As String = "OK"
            Dim richPoznamka, richPrislusenstvo As System.Windows.Forms.RichTextBox
            Dim organizacia As tOrganizacia = Nothing
            Dim zariadenie As tZariadenie = Nothing
            Dim vplyvProstredia As tVplyvProstredia = Nothing
            Dim druhObjektu As tDruhObjektu
            Dim umiestnenieObjekt As tUmiestnenie = Nothing
            Dim plynove As tVtzZariadeniePlynove = Nothing
            Dim tlakove As tVtzZariadenieTlakove = Nothing
            Dim zdvihacie As tVtzZariadenieZdvihacie = Nothing
            Dim skupina As tSkupinaVtz
            Dim kod As String
            Dim kratke As String
            Dim ui As tUzivatelSkupina
            ' One unit of work serves the whole import with logging enabled. It is committed after
            ' every row, so rows already committed stay saved if a later row throws.
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = True

            Dim sbLog As New Text.StringBuilder

            ' The splash total is the data-row count, while SplashUpdate below receives the sheet
            ' row number as its position.
            AplikaciaWin.SplashInit(riadkov, MLString.ml_string(2308, "Import dát z Excelu"), druhVtz.ToString & " zariadenia", String.Empty, True, False)
            For riadok = prvyriadokdat To (riadkov + prvyriadokdat)
                nazovOrganizacie = GetCellValue(Sheet, riadok, col_NazovOrganizacie)
                Dim vlastnaOrganizacia As tOrganizacia
                ' When the organisation cell is empty, the configured own organisation's name is
                ' used. In both cases the organisation record is then found by exact name at the
                ' FindObject call.
                If String.IsNullOrEmpty(nazovOrganizacie) Then
                    vlastnaOrganizacia = oAplikaciaData.Nastavenia.Global.VlastnaOrganizacia
                    If vlastnaOrganizacia IsNot Nothing Then
                        nazovOrganizacie = vlastnaOrganizacia.Nazov
                        organizacia = vlastnaOrganizacia
                    End If
                Else
                    nazovOrganizacie = nazovOrganizacie.Trim
                End If
                organizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", nazovOrganizacie))

                ' The device name is trimmed and inner runs of spaces are collapsed by
                ' RemoveXtraSpaces before it is logged and stored.
                nazovZariadenia = GetCellValue(Sheet, riadok, col_NazovZariadenia).Trim
                nazovZariadenia = Fw.Base.Retazce.RemoveXtraSpaces(nazovZariadenia)

                ' The log line is appended before the evidence-number and duplicate checks, so
                ' rows that are skipped later are logged too.
                sbLog.AppendLine(nazovOrganizacie & ", " & nazovZariadenia)

                evidencneCislo = GetCellValue(Sheet, riadok, col_EvidencneCislo)
                ' The comparison is case-insensitive under Option Compare Text, so "ean" also
                ' triggers generation. DoplnEanOver receives a kind-specific prefix argument ("40"
                ' gas, "50" pressure, "60" lifting) and the tZariadenie.EvidencneCislo property.
                If Not String.IsNullOrEmpty(evidencneCislo) AndAlso evidencneCislo = "EAN" Then
                    Select Case druhVtz
                        Case EnumDruhVTZ.Plynové
                            evidencneCislo = Fw.Data.DataSpolFun.DoplnEanOver(uow, "40", Nothing, {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})
                        Case EnumDruhVTZ.Tlakové
                            evidencneCislo = Fw.Data.DataSpolFun.DoplnEanOver(uow, "50", Nothing, {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})
                        Case EnumDruhVTZ.Zdvíhacie
                            evidencneCislo = Fw.Data.DataSpolFun.DoplnEanOver(uow, "60", Nothing, {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})
                        Case Else
                            evidencneCislo = Fw.Data.DataSpolFun.DoplnEanOver(uow, "40", Nothing, {New Tuple(Of Type, String)(GetType(tZariadenie), "EvidencneCislo")})
                    End Select
                End If
                ' A row without an evidence number, whether the cell is empty or nothing was
                ' generated, is skipped entirely.
                If String.IsNullOrEmpty(evidencneCislo) Then Continue For

                AplikaciaWin.SplashUpdate(String.Format("Evidenčné číslo: {0}", evidencneCislo), String.Empty, riadok, False)
                ' The first three characters pick the location name. The evidence number must
                ' therefore have at least three characters, or Substring throws. Unmatched
                ' prefixes leave umiestnenie with its previous value.
                kod = evidencneCislo.Substring(0, 3)
                Select Case kod
                    Case "SX-"
                        umiestnenie = "Lisovňa"
                    Case "BX-"
                        umiestnenie = "Zvarovňa"
                    Case "PX-"
                        umiestnenie = "Lakovňa"
                    Case "AX-"
                        umiestnenie = "Montáž"
                    Case "VX-"
                        umiestnenie = "VPC"
                    Case "EX-", "EX1"
                        umiestnenie = "Motoráreň1"
                    Case "EX2"
                        umiestnenie = "Motoráreň2"
                    Case "EXI"
                        ' "EXI" prefixes are split on the fourth character: "EXII…" goes to the
                        ' second engine shop and anything else to the first. This branch needs at
                        ' least four characters.
                        If evidencneCislo.Substring(0, 4) = "EXII" Then
                            umiestnenie = "Motoráreň2"
                        Else
                            umiestnenie = "Motoráreň1"
                        End If
                End Select

                ' The environment-influence code is constant. The record with code "AA5" is
                ' fetched, or created with a 60 interval and saved on first use, so later rows
                ' reuse it.
                kratke = "AA5"
                If Not String.IsNullOrEmpty(kratke) Then
                    vplyvProstredia = uow.FindObject(Of tVplyvProstredia)(CriteriaOperator.Parse("Kod = ?", kratke))
                    If vplyvProstredia Is Nothing Then
                        vplyvProstredia = New tVplyvProstredia(uow)
                        vplyvProstredia.Kod = kratke
                        vplyvProstredia.Nazov = "normálne"
                        vplyvProstredia.Interval = 60
                        vplyvProstredia.Save()
                    End If
                End If

                If Not String.IsNullOrEmpty(umiestnenie) Then
                    ' A location is matched on organisation, description and environment influence
                    ' together. A new one gets the organisation's postal address when it has one,
                    ' and is linked to object kind "A", which is created on first use.
                    umiestnenieObjekt = uow.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse("Organizacia = ? AND Popis = ? AND VplyvProstredia = ?", organizacia, umiestnenie, vplyvProstredia))
                    If umiestnenieObjekt Is Nothing Then
                        umiestnenieObjekt = New tUmiestnenie(uow)
                        umiestnenieObjekt.Popis = umiestnenie
                        umiestnenieObjekt.DruhVtz = druhVtz
                        umiestnenieObjekt.Organizacia = organizacia
                        If organizacia.PostovaAdresa IsNot Nothing Then
                            umiestnenieObjekt.Ulica = organizacia.PostovaAdresa.Ulica
                            umiestnenieObjekt.Mesto = organizacia.PostovaAdresa.Mesto
                            umiestnenieObjekt.PSC = organizacia.PostovaAdresa.PSC
                            umiestnenieObjekt.Stat = organizacia.PostovaAdresa.Stat
                        End If
                        druhObjektu = uow.FindObject(Of tDruhObjektu)(CriteriaOperator.Parse("KodObjektu = ?", "A"))
                        If druhObjektu Is Nothing Then
                            druhObjektu = New tDruhObjektu(uow)
                            druhObjektu.KodObjektu = "A"
                            druhObjektu.Nazov = "Murovaná obytná a kancelárska budova"
                            druhObjektu.Interval = 60
                            druhObjektu.Save()
                        End If
                        umiestnenieObjekt.DruhObjektu = druhObjektu
                        umiestnenieObjekt.VplyvProstredia = vplyvProstredia
                        umiestnenieObjekt.ZdravotnickeZariadenie = False
                        umiestnenieObjekt.Save()
                    End If
                End If

                ' GetCellValue is called twice here: once to test for Nothing and once to take the
                ' trimmed value. A missing serial number becomes an empty string.
                serioveCislo = If(GetCellValue(Sheet, riadok, col_VyrobneCislo) IsNot Nothing, GetCellValue(Sheet, riadok, col_VyrobneCislo).Trim, String.Empty)

                '**** datum zaradenia
                Dim TextDatZaradenia As String = GetCellValue(Sheet, riadok, col_VychodiskovaRevizia)
                ' The commissioning date text comes from the revision column, or from the
                ' year-of-manufacture column when that cell is empty.
                If String.IsNullOrEmpty(TextDatZaradenia) Then
                    TextDatZaradenia = GetCellValue(Sheet, riadok, col_RokVyroby)
                End If
                If Not String.IsNullOrEmpty(TextDatZaradenia) Then
                    ' A bare four-digit year is widened to the first of January. For example,
                    ' "2015" becomes "20150101", which the yyyyMMdd parse below turns into 1 Jan
                    ' 2015.
                    If TextDatZaradenia.Length = 4 Then
                        TextDatZaradenia = TextDatZaradenia & "0101"
                    End If
                    ' For organisations whose name starts with "Rennolor" (case-sensitive), the date
                    ' must be exactly yyyyMMdd, or ParseExact throws FormatException.
                    If nazovOrganizacie.StartsWith("Rennolor") Then
                        datumZaradenia = DateTime.ParseExact(TextDatZaradenia, "yyyyMMdd", Nothing)
                    Else
                        ' Text containing "/" is converted with CDate under the current culture.
                        ' Other text is handed to DajDatumZTextovejBunky, which reads the revision
                        ' column of this row again even when the text came from the year column.
                        If Not String.IsNullOrEmpty(TextDatZaradenia) AndAlso TextDatZaradenia.Contains("/") Then
                            datumZaradenia = CDate(TextDatZaradenia)
                        Else
                            datumZaradenia = DajDatumZTextovejBunky(riadok, col_VychodiskovaRevizia)
                        End If
                    End If
                End If
                ' A numeric year-of-manufacture cell wins. Otherwise the year of the commissioning
                ' date is used, but only when that date differs from Nothing, that is from
                ' Date.MinValue.
                If Not String.IsNullOrEmpty(GetCellValue(Sheet, riadok, col_RokVyroby)) AndAlso IsNumeric(GetCellValue(Sheet, riadok, col_RokVyroby)) Then
                    rokvyroby = CInt(GetCellValue(Sheet, riadok, col_RokVyroby))
                Else
                    If datumZaradenia <> Nothing Then
                        rokvyroby = datumZaradenia.Year
                    End If
                End If
                vyrobca = GetCellValue(Sheet, riadok, col_Vyrobca)
                technickePodmienkyVyrobcu = GetCellValue(Sheet, riadok, col_TechnickePodmienkyVyrobcu)
                If Not String.IsNullOrEmpty(technickePodmienkyVyrobcu) Then
                    technickePodmienkyVyrobcu = technickePodmienkyVyrobcu.Trim
                End If
                poznamka = GetCellValue(Sheet, riadok, col_Poznamka)
                If String.IsNullOrEmpty(stavZariadenia) Then
                    stavZariadenia = "Schopné bezpečnej prevádzky"
                End If

                skupinaVTZ = GetCellValue(Sheet, riadok, col_SkupinaVtz)
                ' An empty group cell defaults to "A/h". For lifting equipment "B/a" is stored as
                ' "B/a1" (case-insensitive match). The group record is then looked up by kind and
                ' code and may stay Nothing.
                If String.IsNullOrEmpty(skupinaVTZ) Then
                    skupinaVTZ = "A/h"
                Else
                    If druhVtz = EnumDruhVTZ.Zdvíhacie AndAlso skupinaVTZ = "B/a" Then
                        skupinaVTZ = "B/a1"
                    End If
                End If
                skupina = uow.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz=? AND SkupinaKod=?", druhVtz, skupinaVTZ))

                ' Only the values belonging to the selected kind are read from the sheet. The
                ' others keep whatever they held before.
                Select Case druhVtz
                    Case EnumDruhVTZ.Plynové
                        druhPlynu = GetCellValue(Sheet, riadok, col_ComboDruhPlynu)
                        najvyssiPracovnyTlak = GetCellValue(Sheet, riadok, col_NajvyssiPracovnyTlak)
                        prietokPlynu = GetCellValue(Sheet, riadok, col_PrietokPlynu)
                        dlzkaPlynovodu = GetCellValue(Sheet, riadok, col_DlzkaPlynovodu)
                        vykonKW = GetCellValue(Sheet, riadok, col_VykonKW)
                        obsahChladiva = GetCellValue(Sheet, riadok, col_ObsahChladiva)
                    Case EnumDruhVTZ.Tlakové
                        najvyssiPracovnyTlak = GetCellValue(Sheet, riadok, col_NajvyssiPracovnyTlak)
                        skusobnyTlak = GetCellValue(Sheet, riadok, col_SkusobnyTlak)
                        pracovnaTeplota = GetCellValue(Sheet, riadok, col_PracovnaTeplota)
                        vnutornyObjem = GetCellValue(Sheet, riadok, col_VnutornyObjem)
                        bezpecnostnePrislusenstvo = GetCellValue(Sheet, riadok, col_BezpecnostnePrislusenstvo)
                    Case EnumDruhVTZ.Zdvíhacie
                        nosnost = GetCellValue(Sheet, riadok, col_Nosnost)
                        zdvih = GetCellValue(Sheet, riadok, col_Zdvih)
                        menovitaRychlost = GetCellValue(Sheet, riadok, col_MenovitaRychlost)
                        rozpatieVylozenie = GetCellValue(Sheet, riadok, col_RozpatieVylozenie)
                        ovladanie = GetCellValue(Sheet, riadok, col_Ovladanie)
                        druhPohonu = GetCellValue(Sheet, riadok, col_DruhPohonu)
                End Select

                '**** zariadenie
                evidencneCislo = Microsoft.VisualBasic.Left(evidencneCislo, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "EvidencneCislo", False))
                Select Case druhVtz
                    Case EnumDruhVTZ.Plynové
                        ' An existing device of the same subtype with this evidence number causes
                        ' the row to be skipped. Existing devices are never updated. Location and
                        ' reference records created earlier in this row are still pending in the
                        ' unit of work.
                        plynove = uow.FindObject(Of tVtzZariadeniePlynove)(CriteriaOperator.Parse("EvidencneCislo=?", evidencneCislo))
                        If plynove Is Nothing Then
                            plynove = New tVtzZariadeniePlynove(uow)
                            plynove.DruhVtz = druhVtz
                            plynove.EvidencneCislo = evidencneCislo
                        Else
                            Continue For
                        End If
                        zariadenie = plynove
                    Case EnumDruhVTZ.Tlakové
                        tlakove = uow.FindObject(Of tVtzZariadenieTlakove)(CriteriaOperator.Parse("EvidencneCislo=?", evidencneCislo))
                        If tlakove Is Nothing Then
                            tlakove = New tVtzZariadenieTlakove(uow)
                            tlakove.DruhVtz = druhVtz
                            tlakove.EvidencneCislo = evidencneCislo
                        Else
                            Continue For
                        End If
                        zariadenie = tlakove
                    Case EnumDruhVTZ.Zdvíhacie
                        zdvihacie = uow.FindObject(Of tVtzZariadenieZdvihacie)(CriteriaOperator.Parse("EvidencneCislo=?", evidencneCislo))
                        If zdvihacie Is Nothing Then
                            zdvihacie = New tVtzZariadenieZdvihacie(uow)
                            zdvihacie.DruhVtz = druhVtz
                            zdvihacie.EvidencneCislo = evidencneCislo
                        Else
                            Continue For
                        End If
                        zariadenie = zdvihacie
                End Select

                '**** Pristupove prava, nadriadene skupiny pouzivatelov
                ui = Nothing
                ' NadriadeneSkupiny is class state and is cleared for every row before the access
                ' group for this device is looked up.
                NadriadeneSkupiny = String.Empty
                ' The same three-character prefix rules as the location mapping choose the reader
                ' user group by login name. If that group does not exist, no access rights are
                ' added.
                kod = evidencneCislo.Substring(0, 3)
                Select Case kod
                    Case "SX-"
                        ui = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PressMaintenanceReaders"))
                    Case "BX-"
                        ui = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "BodyMaintenanceReaders"))
                    Case "PX-"
                        ui = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "PaintMaintenanceReaders"))
                    Case "AX-"
                        ui = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "AssemblyMaintenanceReaders"))
                    Case "VX-"
                        ui = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "VPCMaintenanceReaders"))
                    Case "EX-", "EX1"
                        ui = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                    Case "EX2"
                        ui = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                    Case "EXI"
                        If evidencneCislo.Substring(0, 4) = "EXII" Then
                            ui = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine2MaintenanceReaders"))
                        Else
                            ui = uow.FindObject(Of tUzivatelSkupina)(CriteriaOperator.Parse("LoginMeno = ?", "Engine1MaintenanceReaders"))
                        End If
                End Select

                If ui IsNot Nothing Then PridajSkupinyDoPristupovychPrav(CType(zariadenie, XPObjectObneDor), ui)

                zariadenie.Organizacia = organizacia
                zariadenie.Nazov = Microsoft.VisualBasic.Left(nazovZariadenia, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "Nazov", False))

                ' A group that was not found leaves the device's Skupina unchanged.
                If skupina IsNot Nothing Then zariadenie.Skupina = skupina

                Select Case druhVtz
                    Case EnumDruhVTZ.Plynové
                        plynove.UmiestnenieObjekt = umiestnenieObjekt
                        plynove.VyhovujePrevadzke = True
                        plynove.DruhPlynu = druhPlynu
                        ' Gas values go to CDec exactly as read, without the comma-to-period
                        ' replacement used in the pressure and lifting branches. An empty cell
                        ' leaves the property untouched.
                        If Not String.IsNullOrEmpty(najvyssiPracovnyTlak) Then plynove.MaxPrevTlak = CDec(najvyssiPracovnyTlak)
                        If Not String.IsNullOrEmpty(prietokPlynu) Then plynove.PrietokPlynu = CDec(prietokPlynu)
                        If Not String.IsNullOrEmpty(dlzkaPlynovodu) Then plynove.DlzkaPlynovodu = CDec(dlzkaPlynovodu)
                        If Not String.IsNullOrEmpty(vykonKW) Then plynove.Vykon = CDec(vykonKW)
                        If Not String.IsNullOrEmpty(obsahChladiva) Then plynove.ObsahChladiva = CDec(obsahChladiva)
                    Case EnumDruhVTZ.Tlakové
                        tlakove.UmiestnenieObjekt = umiestnenieObjekt
                        tlakove.VyhovujePrevadzke = True
                        If Not String.IsNullOrEmpty(najvyssiPracovnyTlak) Then
                            najvyssiPracovnyTlak = najvyssiPracovnyTlak.Replace(",", ".")
                            tlakove.PlastNajvPracTlak = CDec(najvyssiPracovnyTlak)
                        End If
                        If Not String.IsNullOrEmpty(skusobnyTlak) Then
                            skusobnyTlak = skusobnyTlak.Replace(",", ".")
                            tlakove.PlastSkusobnyTlak = CDec(skusobnyTlak)
                        End If
                        ' A "low/high" temperature text is split at the slash. For example,
                        ' "-10/+120" gives a lowest value of -10 and a highest value of 120 after
                        ' "+" is removed. Text without a slash is treated as the highest
                        ' temperature only.
                        If Not String.IsNullOrEmpty(pracovnaTeplota) Then
                            If pracovnaTeplota.Contains("/") Then
                                teplotaNajnizsia = pracovnaTeplota.Substring(0, pracovnaTeplota.IndexOf("/"c))
                                teplotaNajvyssia = pracovnaTeplota.Substring(pracovnaTeplota.IndexOf("/"c) + 1)
                                If Not String.IsNullOrEmpty(teplotaNajvyssia) Then
                                    teplotaNajvyssia = teplotaNajvyssia.Replace("+", String.Empty)
                                    teplotaNajvyssia = teplotaNajvyssia.Replace(",", ".")
                                    tlakove.PlastPracTeplotaNajvyssia = CDec(teplotaNajvyssia)
                                End If
                            Else
                                teplotaNajvyssia = pracovnaTeplota.Replace("+", String.Empty)
                                teplotaNajvyssia = teplotaNajvyssia.Replace(",", ".")
                                tlakove.PlastPracTeplotaNajvyssia = CDec(teplotaNajvyssia)
                            End If
                            ' teplotaNajnizsia is declared outside the loop and is set only by the
                            ' slash branch. The value assigned here is whatever it holds at this
                            ' point.
                            If Not String.IsNullOrEmpty(teplotaNajnizsia) Then
                                teplotaNajnizsia = teplotaNajnizsia.Replace("+", String.Empty)
                                teplotaNajnizsia = teplotaNajnizsia.Replace(",", ".")
                                tlakove.PlastPracTeplotaNajnizsia = CDec(teplotaNajnizsia)
                            End If
                        End If
                        If Not String.IsNullOrEmpty(vnutornyObjem) Then
                            vnutornyObjem = vnutornyObjem.Replace(",", ".")
                            tlakove.PlastObjem = CDec(vnutornyObjem)
                        End If
                        If Not String.IsNullOrEmpty(bezpecnostnePrislusenstvo) Then
                            ' A temporary RichTextBox converts the plain cell text into RTF, and
                            ' that RTF markup is what gets stored.
                            richPrislusenstvo = New System.Windows.Forms.RichTextBox
                            richPrislusenstvo.Text = bezpecnostnePrislusenstvo
                            tlakove.BezpecnostnePrislusenstvo = richPrislusenstvo.Rtf
                        End If
                    Case EnumDruhVTZ.Zdvíhacie
                        zdvihacie.UmiestnenieObjekt = umiestnenieObjekt
                        zdvihacie.VyhovujePrevadzke = True
                        If Not String.IsNullOrEmpty(nosnost) Then
                            ' Only one part of a compound load capacity is kept. "5/3" keeps "5",
                            ' "2x5" keeps "5" and "3+2" keeps "2". A capital "X" is not matched,
                            ' because Contains is case-sensitive.
                            If nosnost.Contains("/") Then
                                nosnost = nosnost.Substring(0, nosnost.IndexOf("/"c))
                            ElseIf nosnost.Contains("x") Then
                                nosnost = nosnost.Substring(nosnost.IndexOf("x"c) + 1)
                            ElseIf nosnost.Contains("+") Then
                                nosnost = nosnost.Substring(nosnost.IndexOf("+"c) + 1)
                            End If
                            zdvihacie.ZdvihNosnost = CDec(nosnost)
                        End If
                        If Not String.IsNullOrEmpty(zdvih) Then
                            zdvih = zdvih.Replace(",", ".")
                            zdvihacie.Zdvih = CDec(zdvih)
                        End If
                        If Not String.IsNullOrEmpty(menovitaRychlost) Then
                            menovitaRychlost = menovitaRychlost.Replace(",", ".")
                            zdvihacie.ZdvihRychlost = CDec(menovitaRychlost)
                        End If
                        ' For example, "2x12,5m" becomes "12,5m", then "12,5", then "12.5" before
                        ' CDec.
                        If Not String.IsNullOrEmpty(rozpatieVylozenie) Then
                            If rozpatieVylozenie.Contains("x") Then
                                rozpatieVylozenie = rozpatieVylozenie.Substring(rozpatieVylozenie.IndexOf("x"c) + 1)
                            ElseIf rozpatieVylozenie.Contains("+") Then
                                rozpatieVylozenie = rozpatieVylozenie.Substring(rozpatieVylozenie.IndexOf("+"c) + 1)
                            End If
                            rozpatieVylozenie = rozpatieVylozenie.Replace("m", String.Empty)
                            rozpatieVylozenie = rozpatieVylozenie.Replace(",", ".")
                            zdvihacie.ZdvihRozpatie = CDec(rozpatieVylozenie)
                        End If
                        zdvihacie.ZdvihOvladanie = ovladanie
                        ' The drive type is cut to the column length of ZdvihPohon. The control
                        ' text is stored without truncation.
                        zdvihacie.ZdvihPohon = Microsoft.VisualBasic.Left(druhPohonu, oAplikaciaData.GetMaxPropertySize(GetType(tVtzZariadenieZdvihacie), "ZdvihPohon", False))
                End Select
                zariadenie.SerioveCislo = Microsoft.VisualBasic.Left(serioveCislo, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "SerioveCislo", False))
                zariadenie.DatumZaradenia = datumZaradenia
                zariadenie.RokVyroby = rokvyroby
                zariadenie.Vyrobca = Microsoft.VisualBasic.Left(vyrobca, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), "Vyrobca", False))
                ' The technician is the current user, resolved within this unit of work so the
                ' reference belongs to the same session.
                zariadenie.Technik = oAplikaciaData.AktualnyUzivatelFromUnit(uow)
                If Not String.IsNullOrEmpty(stavZariadenia) Then
                    stavZariadenia = Microsoft.VisualBasic.Left(stavZariadenia, oAplikaciaData.GetMaxPropertySize(GetType(tStavZariadenia), "Nazov", False))
                    ' The state is resolved by name within this unit of work. The True argument is
                    ' passed through to GetStavZariadeniaByNazov.
                    zariadenie.Stav = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(stavZariadenia, uow, True)
                End If
                zariadenie.Popis = technickePodmienkyVyrobcu
                If Not String.IsNullOrEmpty(poznamka) Then
                    richPoznamka = New System.Windows.Forms.RichTextBox
                    richPoznamka.Text = poznamka
                    zariadenie.Poznamka = richPoznamka.Rtf
                End If
                ' The device is added to the organisation's collection. With an empty organisation
                ' cell, this is the organisation found by the own organisation's name.
                organizacia.Zariadenia.Add(zariadenie)

                ' Inspection definitions are selected by kind and group. With a Nothing group, the
                ' criterion compares SkupinaVtz to null.
                Dim Definicie As New XPCollectionSun(uow, GetType(tCisDefiniciePrehliadky), CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz = ?", druhVtz, skupina))
                If Definicie.Count > 0 Then
                    Select Case druhVtz
                        Case EnumDruhVTZ.Plynové
                            VypocetDefiniciiPrehliadokVTZ(uow, Definicie, plynove, False)
                        Case EnumDruhVTZ.Tlakové
                            VypocetDefiniciiPrehliadokVTZ(uow, Definicie, tlakove, False)
                        Case EnumDruhVTZ.Zdvíhacie
                            VypocetDefiniciiPrehliadokVTZ(uow, Definicie, zdvihacie, False)
                    End Select
                Else
                    ' When no definition exists, Info.Oznam receives the group code, or the raw
                    ' cell text when no group record was found. The device is still saved and
                    ' committed below.
                    Info.Oznam("Chýba záznam v číselníku definícií prehliadok pre skupinu " & If(skupina IsNot Nothing, skupina.SkupinaKod.ToString, skupinaVTZ))
                End If

                Select Case druhVtz
                    Case EnumDruhVTZ.Plynové
                        plynove.Save()
                    Case EnumDruhVTZ.Tlakové
                        tlakove.Save()
                    Case EnumDruhVTZ.Zdvíhacie
                        zdvihacie.Save()
                End Select

                ' Changes are committed for each row, and the per-row device and organisation
                ' references are cleared so the next row starts without them.
                uow.CommitChanges()
                plynove = Nothing
                tlakove = Nothing
                zdvihacie = Nothing
                organizacia = Nothing
            Next riadok
            AplikaciaWin.SplashClose(False)
            ' The log of every processed row is written to "LogXlsNeimportovaneZariadenia.txt"
            ' after the splash closes, followed by CleanUp.
            Fw.Base.Subory.StrToFile(Fw.Base.Retazce.StringToByteArray(sbLog.ToString), "LogXlsNeimportovaneZariadenia.txt", False)
            CleanUp()
        End If
    End Sub
End Class
