' Imports PHP devices from an Excel sheet into the EcoSun data model, one sheet row per device,
' inside a single unit of work that is committed after each row. The sheet layout comes from XML
' settings under "ImportXLS/ZariadeniaPHP/". For each row the import finds or creates the
' organization, vendor, extinguishing agent, device type and location, then creates the device. It
' builds inspection definitions for the device, marks the generated inspections as done on the
' sheet's last-inspection date, and regenerates the inspection list. The other subs build
' inspection definitions for an existing device, either from catalog entries per device kind or
' from the location's building and environment intervals for electrical wiring. Option Compare
' Text makes the Select Case and "=" string tests below case-insensitive.
Option Compare Text

Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Diagram.Core.Layout.Native
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

#Region "Subs"

    ''' <summary>
    ''' Does nothing unless the user confirms and SetSheet succeeds; everything else runs inside the
    ''' nested Ifs, so cancelling leaves no data and no log file.
    ''' </summary>
    Private Sub ImportXlsPHP(openFileDialog As OpenFileDialog)

        If ObneDor.Fw.Win.Info.Yn("Importovať PHP zariadenia zo súboru:", openFileDialog.FileName) = True Then

            Dim lKluc As String = "ImportXLS/ZariadeniaPHP/"

            Dim lKlucStlpce As String = lKluc & "Stlpce/"

            ' The third argument is passed as False here; a False return skips the whole import.
            If Me.SetSheet(openFileDialog, lKluc, False) Then

                Dim lRiadky = SheetPocetRiadkov()

                ' Sheets with more than 1000 rows are capped at the configured MaxPocetZaznamov
                ' value; smaller sheets keep their real row count.
                If lRiadky > 1000 Then lRiadky = CInt(Me.GetNodeValue(xDoc, lKluc, "MaxPocetZaznamov"))

                Dim lPrvyRiadokDat = CInt(Me.GetNodeValue(xDoc, lKluc, "PrvyRiadokDat"))

                ' Removes the header rows from the count, e.g. 250 sheet rows with PrvyRiadokDat =
                ' 3 gives 248 data rows.
                lRiadky = lRiadky - (lPrvyRiadokDat - 1)

                ' Each setting below holds the sheet column identifier for one field, so a changed
                ' sheet layout is handled in the XML settings and not in code.
                Dim lStlpecIdOrganizacie As String = Me.GetNodeValue(xDoc, lKlucStlpce, "IdOrganizacie")


                Dim lStlpecNazovOrganizacie As String = Me.GetNodeValue(xDoc, lKlucStlpce, "NazovOrganizacie")

                Dim lStlpecIco As String = Me.GetNodeValue(xDoc, lKlucStlpce, "Ico")

                Dim lStlpecTypoveOznacenie As String = Me.GetNodeValue(xDoc, lKlucStlpce, "TypoveOznacenie")

                Dim lStlpecVyrobca As String = Me.GetNodeValue(xDoc, lKlucStlpce, "Vyrobca")

                Dim lStlpecUmiestnenieObjekt As String = Me.GetNodeValue(xDoc, lKlucStlpce, "UmiestnenieObjekt")

                Dim lStlpecUmiestnenieText As String = Me.GetNodeValue(xDoc, lKlucStlpce, "UmiestnenieText")

                Dim lStlpecVyrobneCislo As String = Me.GetNodeValue(xDoc, lKlucStlpce, "VyrobneCislo")

                Dim lStlpecEvidencneCislo As String = Me.GetNodeValue(xDoc, lKlucStlpce, "EvidCislo")

                Dim lStlpecSkupinaVtz As String = Me.GetNodeValue(xDoc, lKlucStlpce, "SkupinaVtz")

                Dim lStlpecDatumZaradenia As String = Me.GetNodeValue(xDoc, lKlucStlpce, "DatumZaradenia")

                Dim lStlpecRokVyroby As String = Me.GetNodeValue(xDoc, lKlucStlpce, "RokVyroby")

                Dim lStlpecStavZariadenia As String = Me.GetNodeValue(xDoc, lKlucStlpce, "StavZariadenia")
                ' The setting key is spelled "PrevadzkovaShopnost" and must match the XML node
                ' name exactly.
                Dim lPrevadzkovaSposobilost As String = Me.GetNodeValue(xDoc, lKlucStlpce, "PrevadzkovaShopnost")

                ' This column holds the last-inspection date, which is later stored in
                ' lDatumTlakovejSkusky and drives the inspection rewrite.
                Dim lStlpecDpoPrvaPrehliadka As String = Me.GetNodeValue(xDoc, lKlucStlpce, "DatumPoslednejPrehliadky")

                Dim lStlpecRokTlakovejSkusky As String = Me.GetNodeValue(xDoc, lKlucStlpce, "RokTlakovejSkusky")

                Dim lStlpecPoradoveCislo As String = Me.GetNodeValue(xDoc, lKlucStlpce, "PoradoveCislo")

                ' This is declared outside the loop, but every row reassigns it because an empty
                ' status is replaced with a default before the lookup.
                Dim lStavZariadenia As tStavZariadenia = Nothing

                ' Never filled with text, so every device gets the RTF markup of an empty
                ' RichTextBox as its Poznamka.
                Dim lRtb As New System.Windows.Forms.RichTextBox()

                Dim lOrganizacia As tOrganizacia = Nothing

                ' One unit of work is shared by all rows, and each row is committed at its end, so
                ' rows committed before a failure stay in the database.
                Dim lUowImport As New UnitOfWorkEcoSun(oAplikaciaData)

                lUowImport.WriteLog = False

                Dim log As New StringBuilder

                ' The splash range is the data row count, while SplashUpdate later reports the
                ' absolute sheet row number.
                ObneDor.Fw.Win.AplikaciaWin.SplashInit(lRiadky, ml_string(2308, "Import dát z Excelu"), ml_string(2309, "PHP Zariadenia"), String.Empty, True, False)

                For lRiadok As Integer = lPrvyRiadokDat To lPrvyRiadokDat + lRiadky

                    Dim lSheetNazovOrganizacie = GetCellValue(sheet, lRiadok, lStlpecNazovOrganizacie)

                    lSheetNazovOrganizacie = lSheetNazovOrganizacie.Trim

                    ' Organizations are matched by their trimmed name only; the IdOrganizacie and
                    ' Ico columns are read above but do not take part in matching.
                    lOrganizacia = lUowImport.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", lSheetNazovOrganizacie))

                    If lOrganizacia Is Nothing Then

                        lOrganizacia = New tOrganizacia(lUowImport)

                        ' Derives a six-digit id from the sheet row number, e.g. row 12 gives
                        ' "0000012", and Right(…, 6) keeps "000012".
                        lOrganizacia.IdOrganizacie = Microsoft.VisualBasic.Right("00000" & lRiadok.ToString, 6)

                        lOrganizacia.Nazov = lSheetNazovOrganizacie

                    End If

                    Dim lSheetTypoveOznacenie = GetCellValue(sheet, lRiadok, lStlpecTypoveOznacenie)

                    ' Each row processed is logged, including rows later skipped as duplicates,
                    ' because the line is appended before that check.
                    log.AppendLine($"{lSheetNazovOrganizacie}, {lSheetTypoveOznacenie}")

                    Dim lSheetVyrobca = GetCellValue(sheet, lRiadok, lStlpecVyrobca)

                    ' The vendor is found or created by exact name, with one vendor per distinct
                    ' text, including an empty one.
                    Dim lCislVyrobca = lUowImport.FindObject(Of tCisVyrobca)(CriteriaOperator.Parse("Nazov=?", lSheetVyrobca))

                    If lCislVyrobca Is Nothing Then

                        lCislVyrobca = New tCisVyrobca(lUowImport)

                        lCislVyrobca.Nazov = lSheetVyrobca

                    End If

                    ' Takes the first two characters of the type designation in upper case and
                    ' drops a trailing digit, e.g. "P6 ABC" gives "P6" and then "P", and "PG6"
                    ' gives "PG".
                    Dim lDruhHasiva As String = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.UCase(lSheetTypoveOznacenie), 2)

                    lDruhHasiva = Microsoft.VisualBasic.Trim(lDruhHasiva)

                    If IsNumeric(Microsoft.VisualBasic.Right(lDruhHasiva, 1)) Then

                        lDruhHasiva = Microsoft.VisualBasic.Left(lDruhHasiva, 1)

                    End If

                    Dim lNazovDruhuVtz As String = lDruhHasiva

                    ' Maps the prefix to an agent name; any unlisted or empty prefix falls to the
                    ' powder extinguisher.
                    Select Case lNazovDruhuVtz

                        Case "V", "W"

                            lDruhHasiva = "Vodný hasiaci prístroj"

                        Case "K", "KS"

                            lDruhHasiva = "Oxid uhličitý"

                        Case "P", "T"

                            lDruhHasiva = "Práškový hasiaci prístroj"

                        Case "PE"

                            lDruhHasiva = "Penový hasiaci prístroj"

                        Case "PG"

                            lDruhHasiva = "Neutrex"

                        Case "PH"

                            lDruhHasiva = "Neutrex"

                        Case "PM"

                            lDruhHasiva = "Totalit"

                        Case "S"

                            lDruhHasiva = "Snehový hasiaci prístroj"

                        Case Else

                            lDruhHasiva = "Práškový hasiaci prístroj"

                    End Select

                    Dim lDruhHasivaObj = lUowImport.FindObject(Of tDruhHasiva)(CriteriaOperator.Parse("PopisDruhHasiva=?", lDruhHasiva))

                    If lDruhHasivaObj Is Nothing Then

                        lDruhHasivaObj = New tDruhHasiva(lUowImport)

                        lDruhHasivaObj.PopisDruhHasiva = lDruhHasiva

                    End If

                    ' Device types are keyed by the full designation text. An existing type keeps
                    ' its agent, but its vendor is overwritten by the current row's vendor.
                    Dim lDruhZariadeniaPHP As tDruhZariadeniaPHP = lUowImport.FindObject(Of tDruhZariadeniaPHP)(CriteriaOperator.Parse("Popis=?", lSheetTypoveOznacenie))

                    If lDruhZariadeniaPHP Is Nothing Then

                        lDruhZariadeniaPHP = New tDruhZariadeniaPHP(lUowImport)

                        lDruhZariadeniaPHP.Popis = lSheetTypoveOznacenie

                        lDruhZariadeniaPHP.VyrobcaPhp = lCislVyrobca

                        lDruhZariadeniaPHP.DruhHasiva = lDruhHasivaObj

                    Else

                        lDruhZariadeniaPHP.VyrobcaPhp = lCislVyrobca

                    End If

                    Dim lUmiestnenieText = GetCellValue(sheet, lRiadok, lStlpecUmiestnenieObjekt)

                    ' Locations are scoped to the organization, so the same description under two
                    ' organizations gives two locations.
                    Dim lUmiestnenieObjekt As tUmiestnenie = lUowImport.FindObject(Of tUmiestnenie)(CriteriaOperator.Parse("Organizacia=? AND Popis=?", lOrganizacia, lUmiestnenieText))

                    If lUmiestnenieObjekt Is Nothing Then

                        lUmiestnenieObjekt = New tUmiestnenie(lUowImport)

                        lUmiestnenieObjekt.Popis = lUmiestnenieText

                        lUmiestnenieObjekt.DruhVtz = EnumDruhVTZ.PHP

                        lUmiestnenieObjekt.Organizacia = lOrganizacia

                        ' A new location copies the organization's postal address when one exists;
                        ' otherwise the address fields stay unset.
                        If lOrganizacia.PostovaAdresa IsNot Nothing Then

                            lUmiestnenieObjekt.Ulica = lOrganizacia.PostovaAdresa.Ulica
                            lUmiestnenieObjekt.Mesto = lOrganizacia.PostovaAdresa.Mesto
                            lUmiestnenieObjekt.PSC = lOrganizacia.PostovaAdresa.PSC
                            lUmiestnenieObjekt.Stat = lOrganizacia.PostovaAdresa.Stat

                        End If

                        ' A new location gets object kind "A" and environment "AB4". Each of these
                        ' is created with interval 60 on first use and committed immediately.
                        Dim lDruhObjektu As tDruhObjektu = lUowImport.FindObject(Of tDruhObjektu)(CriteriaOperator.Parse("KodObjektu = ?", "A"))

                        If lDruhObjektu Is Nothing Then

                            lDruhObjektu = New tDruhObjektu(lUowImport)

                            lDruhObjektu.KodObjektu = "A"

                            lDruhObjektu.Nazov = "Murovaná obytná a kancelárska budova"

                            lDruhObjektu.Interval = 60

                            lDruhObjektu.SaveAndCommit()

                        End If

                        lUmiestnenieObjekt.DruhObjektu = lDruhObjektu

                        Dim lVplyvProstredia As tVplyvProstredia = lUowImport.FindObject(Of tVplyvProstredia)(CriteriaOperator.Parse("Kod = ?", "AB4"))

                        If lVplyvProstredia Is Nothing Then

                            lVplyvProstredia = New tVplyvProstredia(lUowImport)

                            lVplyvProstredia.Kod = "AB4"

                            lVplyvProstredia.Nazov = "Teplota a vlhkosť"

                            lVplyvProstredia.Interval = 60

                            lVplyvProstredia.SaveAndCommit()

                        End If

                        lUmiestnenieObjekt.VplyvProstredia = lVplyvProstredia

                        lUmiestnenieObjekt.ZdravotnickeZariadenie = False

                        lUmiestnenieObjekt.SaveAndCommit()

                    End If

                    ' The free-text placement comes from a different column than the location
                    ' object above and is stored on the device as written.
                    Dim lUmiestnenieText1 As String = GetCellValue(sheet, lRiadok, lStlpecUmiestnenieText)

                    Dim lVyrobneCislo As String

                    ' Reads the cell twice, once for the Nothing test and once to trim it; an
                    ' absent cell gives an empty serial number.
                    If GetCellValue(sheet, lRiadok, lStlpecVyrobneCislo) IsNot Nothing Then

                        lVyrobneCislo = GetCellValue(sheet, lRiadok, lStlpecVyrobneCislo).Trim

                    Else

                        lVyrobneCislo = String.Empty

                    End If

                    ObneDor.Fw.Win.AplikaciaWin.SplashUpdate($"PHP : {lSheetTypoveOznacenie}, Výrobné číslo: {lVyrobneCislo}", String.Empty, lRiadok, False)

                    Dim lEvidencneCislo As String = GetCellValue(sheet, lRiadok, lStlpecEvidencneCislo)

                    ' A missing registration number is generated by DoplnEanOver with prefix "30",
                    ' checked against tZariadenie.EvidencneCislo.
                    If String.IsNullOrEmpty(lEvidencneCislo) Then

                        lEvidencneCislo = ObneDor.Fw.Data.DataSpolFun.DoplnEanOver(lUowImport, "30", Nothing, New Tuple(Of Type, String)(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo)))

                    End If

                    ' An empty group cell falls back to group code "A".
                    Dim hlavnaSkupina As String = GetCellValue(sheet, lRiadok, lStlpecSkupinaVtz)

                    If String.IsNullOrEmpty(hlavnaSkupina) Then

                        hlavnaSkupina = "A"

                    End If

                    ' The lookup may return Nothing; in that case the device's Skupina is left
                    ' unset further down.
                    Dim lSkupinaVtz As tSkupinaVtz = lUowImport.FindObject(Of tSkupinaVtz)(CriteriaOperator.Parse("DruhVtz=30 AND SkupinaKod=?", hlavnaSkupina))

                    Dim lTextDatumPoslednejPrehliadky = GetCellValue(sheet, lRiadok, lStlpecDpoPrvaPrehliadka)

                    Dim lDatumTlakovejSkusky As DateTime
                    ' An empty last-inspection cell leaves this date at the DateTime default
                    ' value.
                    If Not String.IsNullOrEmpty(lTextDatumPoslednejPrehliadky) Then

                        lDatumTlakovejSkusky = DajDatumZTextovejBunky(lRiadok, lStlpecDpoPrvaPrehliadka)

                    End If


                    Dim lOd = GetCellValue(sheet, lRiadok, lStlpecDatumZaradenia)

                    Dim lDatumZaradenia As DateTime
                    If String.IsNullOrEmpty(lOd) Then

                        ' Without a commissioning date, the date is taken as five years before the
                        ' last inspection, e.g. 15.03.2022 gives 15.03.2017.
                        lDatumZaradenia = lDatumTlakovejSkusky.AddYears(-5)

                    Else

                        lDatumZaradenia = DajDatumZTextovejBunky(lRiadok, lStlpecDatumZaradenia)

                    End If


                    Dim lDo = GetCellValue(sheet, lRiadok, lStlpecRokVyroby)

                    Dim lStavZar = GetCellValue(sheet, lRiadok, lStlpecStavZariadenia)

                    ' ak nie je definovany stav zariadenia, doplni sa Schopné bezpečnej prevádzky
                    If String.IsNullOrEmpty(lStavZar) Then

                        lStavZar = "Schopné bezpečnej prevádzky"

                    End If

                    If Not String.IsNullOrEmpty(lStavZar) Then

                        ' The status text is cut to the Nazov column length before the lookup, so
                        ' long sheet texts still match the stored, truncated name.
                        lStavZar = Microsoft.VisualBasic.Left(lStavZar, oAplikaciaData.GetMaxPropertySize(GetType(tStavZariadenia), NameOf(tStavZariadenia.Nazov), False))

                        lStavZariadenia = DatoveFunkcieEcosun.GetStavZariadeniaByNazov(lStavZar, lUowImport, True)

                    End If


                    Dim lPrevadzkovaSposobilostSheet = GetCellValue(sheet, lRiadok, lPrevadzkovaSposobilost)



                    Dim lDatumPoslednejPrehliadkyPHP = GetCellValue(sheet, lRiadok, lStlpecRokTlakovejSkusky)

                    Dim lPoradoveCislo = GetCellValue(sheet, lRiadok, lStlpecPoradoveCislo)

                    Dim lDatumPTP As DateTime

                    If Not String.IsNullOrEmpty(lDatumPoslednejPrehliadkyPHP) Then

                        ' Parsed with Slovak culture, so a value such as "15.03.2020" reads as
                        ' day.month.year.
                        lDatumPTP = Date.Parse(lDatumPoslednejPrehliadkyPHP, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))

                    End If

                    ' Truncation happens before the duplicate lookup so that the lookup compares
                    ' against the value as it would be stored.
                    lEvidencneCislo = Microsoft.VisualBasic.Left(lEvidencneCislo, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.EvidencneCislo), False))


                    ' A device with the same registration number skips the row. This happens after
                    ' the organization, vendor, type and location were found or created, so those
                    ' objects stay in the unit of work.
                    Dim lZariadeniePHP As tVtzZariadeniePHP = lUowImport.FindObject(Of tVtzZariadeniePHP)(CriteriaOperator.Parse("EvidencneCislo=?", lEvidencneCislo))

                    If lZariadeniePHP Is Nothing Then

                        lZariadeniePHP = New tVtzZariadeniePHP(lUowImport)

                        lZariadeniePHP.DruhVtz = EnumDruhVTZ.PHP

                    Else

                        Continue For

                    End If

                    lZariadeniePHP.Organizacia = lOrganizacia

                    lZariadeniePHP.DruhZariadeniaPhp = lDruhZariadeniaPHP

                    lZariadeniePHP.UmiestnenieObjekt = lUmiestnenieObjekt

                    lZariadeniePHP.UmiestnenieText = lUmiestnenieText1

                    ' Removes a three-character suffix that starts with a dash, e.g. "AB12345-07"
                    ' becomes "AB12345"; values of three characters or fewer are kept.
                    If Not String.IsNullOrEmpty(lVyrobneCislo) AndAlso Len(lVyrobneCislo) > 3 Then

                        If Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(lVyrobneCislo, 3), 1) = "-" Then

                            lVyrobneCislo = lVyrobneCislo.Substring(0, Len(lVyrobneCislo) - 3)

                        End If

                    End If

                    lZariadeniePHP.SerioveCislo = Microsoft.VisualBasic.Left(lVyrobneCislo, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.SerioveCislo), False))

                    lZariadeniePHP.EvidencneCislo = lEvidencneCislo

                    If lSkupinaVtz IsNot Nothing Then

                        lZariadeniePHP.Skupina = lSkupinaVtz

                    End If

                    lZariadeniePHP.DatumZaradenia = lDatumZaradenia

                    ' Only the last four characters are used as the year, e.g. "03/2015" gives
                    ' RokVyroby 2015 and DatumVyroby 1.1.2015.
                    If Not String.IsNullOrEmpty(lDo) Then

                        lZariadeniePHP.DatumVyroby = New DateTime(CInt(Microsoft.VisualBasic.Right(lDo, 4)), 1, 1)

                        lZariadeniePHP.RokVyroby = CInt(Microsoft.VisualBasic.Right(lDo, 4))

                    End If

                    ' The vendor is also stored as plain text, truncated to the column size,
                    ' alongside the catalog vendor linked through the device type.
                    lZariadeniePHP.Vyrobca = Microsoft.VisualBasic.Left(lSheetVyrobca, oAplikaciaData.GetMaxPropertySize(GetType(tZariadenie), NameOf(tZariadenie.Vyrobca), False))

                    ' The current user is recorded as the technician for every imported device.
                    lZariadeniePHP.Technik = oAplikaciaData.AktualnyUzivatelFromUnit(lUowImport)

                    lZariadeniePHP.Stav = lStavZariadenia

                    ' Any non-empty text in the operability column marks the device as not fit for
                    ' operation; only an empty cell means fit.
                    If String.IsNullOrEmpty(lPrevadzkovaSposobilostSheet) Then

                        lZariadeniePHP.VyhovujePrevadzke = True

                    Else

                        lZariadeniePHP.VyhovujePrevadzke = False

                    End If

                    lZariadeniePHP.Poznamka = lRtb.Rtf

                    lZariadeniePHP.PoradoveCislo = lPoradoveCislo

                    lOrganizacia.Zariadenia.Add(lZariadeniePHP)

                    ' ****** definície prehliadok PHP
                    Dim lCollDefinicieVTZ As New XPCollectionSun(Of tCisDefiniciePrehliadky)(lUowImport, CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.PHP))
                    ' Each catalog definition for PHP gets its own per-device definition with the
                    ' catalog interval copied over.
                    For Each lDefinicia In lCollDefinicieVTZ

                        Dim lDefinPrehliadkyVTZ As New tDefiniciaPrehliadky(lUowImport)

                        lDefinPrehliadkyVTZ.Definicia = lDefinicia

                        lDefinPrehliadkyVTZ.Interval = lDefinicia.Interval

                        lDefinPrehliadkyVTZ.ZariadeniePHP = lZariadeniePHP

                        lZariadeniePHP.DefiniciePrehliadok.Add(lDefinPrehliadkyVTZ)

                    Next

                    ' ****** generovanie rozpracovaných prehliadok PHP
                    DatoveFunkcieVtz.PrehliadkaJedna(lZariadeniePHP, Nothing)

                    ' The order matters. The first PrehliadkaJedna call runs with the definitions
                    ' attached, then whatever inspections it left in Prehliadky are marked done on
                    ' the last-inspection date, and then the generator runs again with those
                    ' records in place.
                    PrepisVytvorenePrehliadkyPodlaDatumuPoslednejPrehliadky(lZariadeniePHP.Prehliadky, lDatumTlakovejSkusky, oAplikaciaData.AktualnyUzivatelFromUnit(lUowImport))

                    ' ****** defnitívne generovanie zoznamu prehliadok (tUloha)
                    DatoveFunkcieVtz.PrehliadkaJedna(lZariadeniePHP, Nothing)

                    lOrganizacia.Save()

                    ' Sets the status read from the sheet again right before the commit, so the
                    ' committed value is the sheet's one whatever the inspection calls did to it.
                    lZariadeniePHP.Stav = lStavZariadenia

                    ' Commits per row, so a row that fails later does not roll back rows already
                    ' committed.
                    lUowImport.CommitChanges()

                    'ociscujeme premenne

                    lZariadeniePHP = Nothing

                    ' Cleared so the next row cannot reuse this row's objects.
                    lOrganizacia = Nothing

                    lDruhZariadeniaPHP = Nothing

                Next

                ' The log holds "organization, type" for each row processed and is written as a
                ' byte array to LogXlsNeimportovaneZariadenia.txt.
                ObneDor.Fw.Win.AplikaciaWin.SplashClose(False)

                ObneDor.Fw.Base.Subory.StrToFile(ObneDor.Fw.Base.Retazce.StringToByteArray(log.ToString), "LogXlsNeimportovaneZariadenia.txt", False)

                Call CleanUp()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Marks every inspection in the collection as done and passed, with both the due date and the
    ''' performed date set to the given date and the given user as performer. It only saves each
    ''' one; the caller's CommitChanges persists them.
    ''' </summary>
    Private Sub PrepisVytvorenePrehliadkyPodlaDatumuPoslednejPrehliadky(collPrehliadky As XPCollectionSun, lDatumPoslednejPrehliadky As Date, lVykonalUzivatel As tUzivatel)

        For Each lPrehliadka As tPrehliadka In collPrehliadky

            lPrehliadka.Termin = lDatumPoslednejPrehliadky

            lPrehliadka.Datum = lDatumPoslednejPrehliadky

            lPrehliadka.Vykonal = lVykonalUzivatel

            lPrehliadka.VyhovujePrevadzke = True

            lPrehliadka.Dokoncene = True

            lPrehliadka.Save()

        Next

    End Sub


    ''' <summary>
    ''' Creates one per-device definition for each catalog entry not flagged VynechatNoveZariadenie.
    ''' A missing scale defaults to year. The back-reference property is chosen by the device's
    ''' DruhVtz, and generation runs only when generovatPrehliadky is set.
    ''' </summary>
    Private Sub VypocetDefiniciiPrehliadokVTZ(uowVypocet As UnitOfWorkEcoSun, collDP As XPCollectionSun, zariadenieVTZ As tZariadenie, generovatPrehliadky As Boolean)

        Dim lVypocetDefinPrehliadok As tDefiniciaPrehliadky = Nothing

        For Each lCisDefiniciePrehliadky As tCisDefiniciePrehliadky In collDP

            'ak je parameter VynechatNoveZariadenie True tak preskoc
            If lCisDefiniciePrehliadky.VynechatNoveZariadenie Then Continue For

            lVypocetDefinPrehliadok = New tDefiniciaPrehliadky(uowVypocet)

            lVypocetDefinPrehliadok.Definicia = lCisDefiniciePrehliadky

            lVypocetDefinPrehliadok.Interval = lCisDefiniciePrehliadky.Interval

            If DataSpolFun.MaHodnotu(lCisDefiniciePrehliadky.Mierka) Then

                lVypocetDefinPrehliadok.Mierka = lCisDefiniciePrehliadky.Mierka

            Else

                lVypocetDefinPrehliadok.Mierka = eMierka.Rok

            End If

            ' DirectCast requires the runtime type to match DruhVtz, e.g. a device with DruhVtz
            ' PHP must be a tVtzZariadeniePHP, or an InvalidCastException is thrown. A DruhVtz
            ' value not listed here saves the definition with no device reference.
            Select Case zariadenieVTZ.DruhVtz

                Case EnumDruhVTZ.Dráha

                    lVypocetDefinPrehliadok.ZariadenieDraha = DirectCast(zariadenieVTZ, tVtzZariadenieDraha)

                    DirectCast(zariadenieVTZ, tVtzZariadenieDraha).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

                Case EnumDruhVTZ.Elektrické

                    lVypocetDefinPrehliadok.ZariadenieElektricke = DirectCast(zariadenieVTZ, tVtzZariadenieElektricke)

                    DirectCast(zariadenieVTZ, tVtzZariadenieElektricke).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

                Case EnumDruhVTZ.Hydrant

                    lVypocetDefinPrehliadok.ZariadenieHydrant = DirectCast(zariadenieVTZ, tVtzZariadenieHydrant)

                    DirectCast(zariadenieVTZ, tVtzZariadenieHydrant).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

                Case EnumDruhVTZ.Nezaradené

                    lVypocetDefinPrehliadok.ZariadenieNezaradene = DirectCast(zariadenieVTZ, tVtzZariadenieNezaradene)

                    DirectCast(zariadenieVTZ, tVtzZariadenieNezaradene).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

                Case EnumDruhVTZ.PHP

                    lVypocetDefinPrehliadok.ZariadeniePHP = DirectCast(zariadenieVTZ, tVtzZariadeniePHP)

                    DirectCast(zariadenieVTZ, tVtzZariadeniePHP).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

                Case EnumDruhVTZ.Plynové

                    lVypocetDefinPrehliadok.ZariadeniePlynove = DirectCast(zariadenieVTZ, tVtzZariadeniePlynove)

                    DirectCast(zariadenieVTZ, tVtzZariadeniePlynove).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

                Case EnumDruhVTZ.Tlakové

                    lVypocetDefinPrehliadok.ZariadenieTlakove = DirectCast(zariadenieVTZ, tVtzZariadenieTlakove)

                    DirectCast(zariadenieVTZ, tVtzZariadenieTlakove).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

                Case EnumDruhVTZ.Uzavery

                    lVypocetDefinPrehliadok.PoziarnyUzaver = DirectCast(zariadenieVTZ, tVtzPoziarnyUzaver)

                    DirectCast(zariadenieVTZ, tVtzPoziarnyUzaver).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

                Case EnumDruhVTZ.Zdvíhacie

                    lVypocetDefinPrehliadok.ZariadenieZdvihacie = DirectCast(zariadenieVTZ, tVtzZariadenieZdvihacie)

                    DirectCast(zariadenieVTZ, tVtzZariadenieZdvihacie).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

                Case EnumDruhVTZ.Kalibrácia

                    lVypocetDefinPrehliadok.ZariadenieKalibracia = DirectCast(zariadenieVTZ, tVtzZariadenieKalibracia)

                    DirectCast(zariadenieVTZ, tVtzZariadenieKalibracia).DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)


            End Select

            lVypocetDefinPrehliadok.Save()

        Next

        If generovatPrehliadky Then

            ' ****** generovanie zoznamu revízií (uloh)
            DatoveFunkcieVtz.PrehliadkaJedna(zariadenieVTZ, Nothing)

        End If

    End Sub


    ''' <summary>
    ''' Builds a single definition for an electrical device from its location. The first catalog
    ''' entry in collDP becomes the template, and the interval is the smaller of the building-type
    ''' and environment intervals.
    ''' </summary>
    Private Sub VypocetDefiniciiPrehliadokElektrickyRozvod(uowVypocet As UnitOfWorkEcoSun, collDP As XPCollectionSun, zariadenieElektricke As tVtzZariadenieElektricke, generovatPrehliadky As Boolean)

        Dim lVypocetDefinPrehliadok As tDefiniciaPrehliadky = Nothing

        Dim lUmiestnenieObjekt = zariadenieElektricke.UmiestnenieObjekt

        Dim lDruhObjektu As tDruhObjektu
        Dim lVplyvProstredia As tVplyvProstredia
        Dim lPriestor As String

        ' Reload refreshes the location from storage before its object kind, environment and
        ' description are read. Without a location, only a warning is shown and nothing is
        ' created.
        If lUmiestnenieObjekt IsNot Nothing Then

            lUmiestnenieObjekt.Reload()

            lDruhObjektu = lUmiestnenieObjekt.DruhObjektu

            lVplyvProstredia = lUmiestnenieObjekt.VplyvProstredia

            lPriestor = lUmiestnenieObjekt.Popis

        Else

            ObneDor.Fw.Win.Info.Vystraha("Nie je definované umiestnenie (objekt) !")

            Exit Sub

        End If

        lVypocetDefinPrehliadok = New tDefiniciaPrehliadky(uowVypocet)

        ' Only the first entry is used; an empty collection leaves Definicia unset.
        For Each lCisDefiniciePrehliadky As tCisDefiniciePrehliadky In collDP

            lVypocetDefinPrehliadok.Definicia = lCisDefiniciePrehliadky
            Exit For

        Next

        ' The definition is filled, linked and saved only when both the object kind and the
        ' environment are present.
        If lDruhObjektu IsNot Nothing And lVplyvProstredia IsNot Nothing Then

            Dim interval1 As Integer = lDruhObjektu.Interval

            Dim interval2 As Integer = lVplyvProstredia.Interval

            ' Takes the shorter interval, e.g. object kind 60 and environment 24 gives 24, with
            ' the scale fixed to year.
            If interval1 <= interval2 Then

                lVypocetDefinPrehliadok.Interval = interval1

            Else

                lVypocetDefinPrehliadok.Interval = interval2

            End If

            lVypocetDefinPrehliadok.Mierka = eMierka.Rok

            If zariadenieElektricke.UmiestnenieObjekt IsNot Nothing Then

                lVypocetDefinPrehliadok.Priestor = lPriestor

                lVypocetDefinPrehliadok.VplyvProstredia = lVplyvProstredia

            End If

            lVypocetDefinPrehliadok.ZariadenieElektricke = zariadenieElektricke

            zariadenieElektricke.DefiniciePrehliadok.Add(lVypocetDefinPrehliadok)

            lVypocetDefinPrehliadok.Save()

            If generovatPrehliadky Then

                ' ****** generovanie zoznamu revízií (uloh)
                DatoveFunkcieVtz.PrehliadkaJedna(zariadenieElektricke, Nothing)

            End If


        End If

    End Sub


#End Region
End Class
