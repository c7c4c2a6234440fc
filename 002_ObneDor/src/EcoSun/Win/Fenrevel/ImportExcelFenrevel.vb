' Imports Excel worksheets into EcoSun records. RozhodniImport picks an import routine from the
' requested import type; the customs tariff and goods-customer discount routines below read their
' sheet into the database. Both routines follow the same sequence through ImportExcel helpers.
' They confirm with Otazocka, prepare the log, select the sheet, and read the first data row and
' column letters from configuration nodes under ImportXLS. They then walk the rows inside one
' UnitOfWorkEcoSun. Invalid rows go to the log and are skipped, and at the end the log is closed
' with the count of created records and shown.
Imports System.Linq
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Fenrevel

    Partial Class ImportExcelFenrevel
        Inherits ImportExcel

        ''' <summary>
        ''' Holds the same application data object that is passed to the base constructor, typed as
        ''' AplikaciaDataEcosun so EcoSun-specific members are reachable without casting.
        ''' </summary>
        Public ReadOnly ADE As AplikaciaDataEcosun

        ''' <summary>
        ''' Creates the importer bound to an existing object, storing the typed application data in
        ''' ADE as well as in the base class.
        ''' </summary>
        Sub New(lAplikaciaData As AplikaciaDataEcosun, lobjekt As XPObjectObneDor)
            MyBase.New(lAplikaciaData, lobjekt)
            ADE = lAplikaciaData
        End Sub

        ''' <summary>
        ''' Creates the importer without a bound object; ADE is filled the same way as in the other
        ''' constructor.
        ''' </summary>
        Sub New(lAplikaciaData As AplikaciaDataEcosun)
            MyBase.New(lAplikaciaData)
            ADE = lAplikaciaData
        End Sub


        ''' <summary>
        ''' Remembers the requested type in nTypExcelImportu before dispatching, so routines that
        ''' read that field see the current import. Each import gets the shared OpenFileDialog, and
        ''' CleanUp runs once after whichever branch returns.
        ''' </summary>
        Public Overrides Sub RozhodniImport(lTypExcelImportu As TypExcelImportu, sposobImportu As eSposobImportu)
            nTypExcelImportu = lTypExcelImportu
            ' Warehouse and catalogue cards share one routine, distinguished by the Boolean
            ' argument: True for warehouse cards and False for catalogue cards.
            Select Case lTypExcelImportu
                Case TypExcelImportu.XlsImportKartySkladove
                    ImportXlsKartaSkladova(OpenFileDialog, True, sposobImportu)

                Case TypExcelImportu.XlsImportKartyKatalogove
                    ImportXlsKartaSkladova(OpenFileDialog, False, sposobImportu)

                Case TypExcelImportu.XlsImportFenrevelColnySadzobnik
                    ImportXlsColnySadzobnik(OpenFileDialog)

                Case TypExcelImportu.XlsImportFenrevelTovarOdberatelZliav
                    ImportXlsTovarOdberatelZliav(OpenFileDialog)

                Case TypExcelImportu.XlsImportZmeny
                    ImportXlsZmeny(OpenFileDialog)

                Case TypExcelImportu.XlsImportVyrobOperacie
                    ImportXlsVyrobneOperacie(OpenFileDialog)

                Case TypExcelImportu.XlsImportArtikle
                    ImportXlsArtikle(OpenFileDialog)

                Case TypExcelImportu.XlsImportNormy
                    ImportXlsNormy(OpenFileDialog)

                Case TypExcelImportu.XlsImportSklady
                    XlsImportSklady(OpenFileDialog)

                Case TypExcelImportu.XlsImportTovaroveSkupiny
                    XlsImportTovaroveSkupiny(OpenFileDialog)

                ' These raw numeric values all go to the same document-line import, which receives
                ' the type itself and branches on it.
                Case 110, 120, 130, 140, 150, 160, 190
                    XlsImportPoloziekNaDokladMain(OpenFileDialog, lTypExcelImportu)

                Case 111
                    XlsImportPoloziekNaDokladMain(OpenFileDialog, lTypExcelImportu)

                Case 170, 180
                    XlsImportPoloziekNaDokladMain(OpenFileDialog, lTypExcelImportu)

                Case TypExcelImportu.XlsImportDokladSkladovePozicie
                    ImportXlsDokladSkladovePozicie(OpenFileDialog)

                Case TypExcelImportu.XlsImportIndividualnyCennik
                    ImportXlsIndividualnyCennik(OpenFileDialog)

                Case TypExcelImportu.XlsImportFenrevelSarze
                    XlsImportSarze(OpenFileDialog)

                Case TypExcelImportu.XlsImportFenrevelSkladovePozicie
                    XlsImportSkladovePozicie(OpenFileDialog)

                Case TypExcelImportu.XlsImportFenrevelSkladovePoziciePocStav
                    XlsImportSkladovePoziciePocStav(OpenFileDialog)

                Case TypExcelImportu.XlsImportFenrevelKomponenty
                    XlsImportKomponenty(OpenFileDialog)

                Case TypExcelImportu.XlsImportMultiKategorieKarty
                    ImportXlstMultiKategorieKarty(OpenFileDialog)

                Case TypExcelImportu.XlsImportHS
                    MyBase.ImportXlsHospodarskeStrediska(OpenFileDialog)

                Case TypExcelImportu.XlsImportVedlajsieMJ
                    ImportXlsVedlajsieMJ(OpenFileDialog)

                Case TypExcelImportu.XlsImportDefinicieParametrov
                    ImportXlsDefinicieParametrov(OpenFileDialog)

                Case TypExcelImportu.XlsImportParametrovKariet
                    ImportXlsParametreKariet(OpenFileDialog)

                Case TypExcelImportu.XlsImportParametrovKarietTormero
                    ImportXlsParametreKarietTormero(OpenFileDialog)

                Case 73
                    MyBase.ImportXlsOdbytPoMesiacoch(OpenFileDialog)

                ' Any type not listed here is handled by ImportExcel; CleanUp still runs
                ' afterwards.
                Case Else
                    MyBase.RozhodniImport(lTypExcelImportu, sposobImportu)
            End Select
            CleanUp()
        End Sub

#Region "tColnySadzobnik"

        ''' <summary>
        ''' Creates customs tariff entries from the configured Kod and Nazov columns. A row is
        ''' skipped when an entry with the same code and name already exists, either in the database
        ''' or earlier in the same file.
        ''' </summary>
        Private Sub ImportXlsColnySadzobnik(dialog As OpenFileDialog)
            If Not Otazocka(dialog, "Colný sadzobník") Then
                Exit Sub
            End If
            ' The log must be prepared before SetSheet, because a failed sheet selection below
            ' closes and shows it.
            PripravLogSubor()

            Const xNodePrefixColnySadzobnik As String = "ImportXLS/COLNYSADZOBNIK/"
            Dim xNodePrefix As String = CStr(String.Format("{0}Stlpce/", xNodePrefixColnySadzobnik))
            ' If no sheet can be selected, the log is closed with zero imported records so the
            ' user still sees why nothing happened.
            If Not SetSheet(dialog, xNodePrefixColnySadzobnik, False) Then
                KoniecLogSubor(0, False)
                ukazLogovySubor()
                Exit Sub
            End If
            Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xNodePrefixColnySadzobnik, "PrvyRiadokDat"))
            ' The last row comes from the sheet's own row count, not from a configured maximum, so
            ' the loop covers every row up to the sheet's reported count.
            Dim posledyRiadokDat As Integer = SheetPocetRiadkov()
            Dim stlpecKod As String = GetNodeValue(xDoc, xNodePrefix, "Kod")
            Dim stlpecNazov As String = GetNodeValue(xDoc, xNodePrefix, "Nazov")
            ' The maximum lengths of Kod and Nazov on tColnySadzobnik are used below to cut cell
            ' values so they fit the stored properties.
            Dim maxDlzkaKodu As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tColnySadzobnik), "Kod", False)
            Dim maxDlzkaNazvu As Integer = oAplikaciaData.GetMaxPropertySize(GetType(tColnySadzobnik), "Nazov", False)
            Dim pocetImportovanych As Integer = 0
            Dim pocetPreskocenychDuplicit As Integer = 0

            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                ' Record-level logging is turned off for this bulk insert.
                uow.WriteLog = False
                ' The case-insensitive set is seeded with every existing entry's key, so "AB" in
                ' the file matches "ab" in the database.
                Dim existujuceZaznamy As New HashSet(Of String)(System.StringComparer.OrdinalIgnoreCase)
                For Each colnySadzobnik As tColnySadzobnik In New XPCollection(Of tColnySadzobnik)(uow)
                    existujuceZaznamy.Add(DajKlucColnehoSadzobnika(colnySadzobnik.Kod, colnySadzobnik.Nazov))
                Next

                ' The splash range is the last row number, not the number of data rows, because
                ' SplashUpdate below is given the absolute row number.
                AplikaciaWin.SplashInit(posledyRiadokDat, "Import dát z Excelu", "Colný sadzobník", String.Empty, True, False)
                For riadok As Integer = prvyRiadokDat To posledyRiadokDat
                    Dim kod As String = GetCellValue(sheet, riadok, stlpecKod)
                    Dim nazov As String = GetCellValue(sheet, riadok, stlpecNazov)

                    ' Completely empty rows are skipped silently, without a log line.
                    If String.IsNullOrWhiteSpace(kod) AndAlso String.IsNullOrWhiteSpace(nazov) Then
                        Continue For
                    End If

                    ' A row with only one of the two values is logged as an error and skipped.
                    If String.IsNullOrWhiteSpace(kod) OrElse String.IsNullOrWhiteSpace(nazov) Then
                        zapisLogovyRiadok(True, String.Format("Na riadku {0} musí byť zadaný kód aj názov colného sadzobníka.", riadok))
                        Continue For
                    End If

                    ' Values are trimmed and cut before the key is built, so the key matches what
                    ' is actually stored and later compared against existing entries.
                    kod = Left(kod.Trim(), maxDlzkaKodu)
                    nazov = Left(nazov.Trim(), maxDlzkaNazvu)

                    Dim klucColnehoSadzobnika As String = DajKlucColnehoSadzobnika(kod, nazov)
                    ' Duplicates are only counted, not logged row by row; the total is written
                    ' once after the loop.
                    If existujuceZaznamy.Contains(klucColnehoSadzobnika) Then
                        pocetPreskocenychDuplicit += 1
                        Continue For
                    End If

                    Dim colnySadzobnik As New tColnySadzobnik(uow)
                    colnySadzobnik.Kod = kod
                    colnySadzobnik.Nazov = nazov
                    ' Every entry created by this import is marked as a commodity.
                    colnySadzobnik.Komodita = True
                    ' The key is added immediately, so a repeated row later in the same file is
                    ' counted as a duplicate instead of creating a second object.
                    existujuceZaznamy.Add(klucColnehoSadzobnika)
                    pocetImportovanych += 1
                    ' Progress is updated only for created rows, so skipped rows move the bar only
                    ' when the next created row reports its absolute number.
                    AplikaciaWin.SplashUpdate(String.Format("Riadok: {0}", riadok), String.Empty, riadok, False)
                Next

                ' All new entries are committed once after the loop, so if anything fails before
                ' this point none of the file's rows are saved.
                uow.CommitChanges()
            End Using

            ' The duplicate count is logged even when it is zero, before the log is closed with
            ' the number of created entries.
            zapisLogovyRiadok(CStr(String.Format("Počet preskočených duplicitných záznamov: {0}", pocetPreskocenychDuplicit)))
            KoniecLogSubor(pocetImportovanych, False)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Builds the duplicate-check key by joining code and name with a NUL character. The
        ''' separator keeps split points apart: ("ab","c") gives "ab"+NUL+"c" and ("a","bc") gives
        ''' "a"+NUL+"bc", so the two do not collide.
        ''' </summary>
        Private Function DajKlucColnehoSadzobnika(kod As String, nazov As String) As String
            Return kod & ChrW(0) & nazov
        End Function

#End Region

#Region "tPartner"

        ''' <summary>
        ''' Creates goods-customer discounts. Each row names one customer side (an organization by
        ''' ICO, organization ID or partner, or a partner group) and one goods side (a goods group
        ''' code or a card number), plus an optional discount percentage and price level.
        ''' </summary>
        Private Sub ImportXlsTovarOdberatelZliav(dialog As OpenFileDialog)
            If Not Otazocka(dialog, "TovarOdberatelZlavy") Then
                Exit Sub
            End If
            PripravLogSubor()
            Dim pocetImportovanychZaznamov As Int32 = 0
            Const xNodePrefix_TovarOdberatelZlavy As String = "ImportXLS/TovarOdberatelZlavy/"
            Dim xNodePrefix As String = CStr(String.Format("{0}Stlpce/", xNodePrefix_TovarOdberatelZlavy))

            ' On a failed sheet selection the routine returns before the loop; no records are
            ' created.
            If Not SetSheet(dialog, xNodePrefix_TovarOdberatelZlavy, False) Then
                Exit Sub
            End If
            Dim maxPocetZaznamov As Integer = CInt(GetNodeValue(xDoc, xNodePrefix_TovarOdberatelZlavy, "MaxPocetZaznamov"))
            Dim prvyRiadokDat As Integer = CInt(GetNodeValue(xDoc, xNodePrefix_TovarOdberatelZlavy, "PrvyRiadokDat"))
            Dim xNodeNamesICO As String = GetNodeValue(xDoc, xNodePrefix, "ICO")
            Dim xNodeNameKod As String = GetNodeValue(xDoc, xNodePrefix, "Kod")
            Dim xNodeNamePercentoZlavy As String = GetNodeValue(xDoc, xNodePrefix, "PercentoZlavy")
            Dim xNodeCenovaHladina As String = GetNodeValue(xDoc, xNodePrefix, "CenovaHladina")
            Dim xNodeNameSkupinaOP As String = GetNodeValue(xDoc, xNodePrefix, "SkupinaObchPartnerov")
            Dim xNodeNameKartaCislo As String = GetNodeValue(xDoc, xNodePrefix, "KartaCislo")
            Dim xNodeNameIdOrganizacie As String = GetNodeValue(xDoc, xNodePrefix, "IdOrganizacie")
            Dim xNodeNamePartner As String = GetNodeValue(xDoc, xNodePrefix, "Partner")


            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                uow.WriteLog = False
                AplikaciaWin.SplashInit(maxPocetZaznamov, "Import dát z Excelu", "tovarovo-odberateľská zľava", "", True, False)
                ' The upper bound is inclusive and offset by the first data row, so the loop
                ' visits MaxPocetZaznamov plus one rows. With a first row of 2 and a maximum of
                ' 100, rows 2 to 102 are read.
                For riadok As Integer = prvyRiadokDat To maxPocetZaznamov + prvyRiadokDat
                    Dim ico As String = GetCellValue(sheet, riadok, xNodeNamesICO)
                    Dim tovarovaSkupinaKod As String = GetCellValue(sheet, riadok, xNodeNameKod)
                    Dim zlava As String = GetCellValue(sheet, riadok, xNodeNamePercentoZlavy)
                    Dim cenovaHladinaNazov As String = GetCellValue(sheet, riadok, xNodeCenovaHladina)
                    Dim skupinaOpKod As String = GetCellValue(sheet, riadok, xNodeNameSkupinaOP)
                    Dim karta As String = GetCellValue(sheet, riadok, xNodeNameKartaCislo)
                    Dim idOrganizacie As String = GetCellValue(sheet, riadok, xNodeNameIdOrganizacie)
                    Dim stringPartner As String = GetCellValue(sheet, riadok, xNodeNamePartner)
                    Dim kartaSkupina As tKartaSkupina = Nothing
                    Dim organizacia As tOrganizacia = Nothing
                    Dim skupinaOp As tSkupinaPartnerov = Nothing
                    Dim katalog As tKatalog = Nothing
                    ' Default discount used when the cell is empty, unparsable or above 99.
                    Dim percentoZlavy As Decimal = 1
                    ' Assigning Nothing to an enum variable gives its default (zero) value. The
                    ' price level keeps that value unless a matching member is found below.
                    Dim cenovaHladina As eCenovaHladina = Nothing


                    ' A row is blank when all seven of these columns are empty; such rows are
                    ' skipped without a log line. The Partner column is not part of this test.
                    If ico.IsEmpty AndAlso skupinaOpKod.IsEmpty AndAlso tovarovaSkupinaKod.IsEmpty AndAlso karta.IsEmpty AndAlso zlava.IsEmpty AndAlso cenovaHladinaNazov.IsEmpty AndAlso idOrganizacie.IsEmpty Then
                        Continue For
                    End If

                    If ico.IsNotEmpty AndAlso idOrganizacie.IsNotEmpty Then
                        zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Nie je možné zadať súčasne IČO aj ID organizácie.", riadok)))
                        Continue For
                    End If

                    ' At least one customer identifier is required. A Partner value alone does not
                    ' satisfy this check, so Partner can only override an organization given by
                    ' ICO or ID.
                    If ico.IsEmpty AndAlso idOrganizacie.IsEmpty AndAlso skupinaOpKod.IsEmpty Then
                        zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}, Nie je zadané IČO, ID organizácie ani skupina obchodných partnerov.", riadok)))
                        Continue For
                    End If

                    ' A row may not target both an organization and a partner group, and the next
                    ' check likewise allows only one goods side.
                    If (ico.IsNotEmpty OrElse idOrganizacie.IsNotEmpty) AndAlso skupinaOpKod.IsNotEmpty Then
                        zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Bola nájdená organizácia aj skupina obchodných partnerov.", riadok)))
                        Continue For
                    End If

                    If tovarovaSkupinaKod.IsNotEmpty AndAlso karta.IsNotEmpty Then
                        zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Bol nájdený kód tovarovej skupiny aj číslo karty.", riadok)))
                        Continue For
                    End If

                    If ico.IsNotEmpty Then
                        ' Organization lookups run in the order ICO, ID, Partner, and each one
                        ' that finds a match overwrites organizacia. A Partner value therefore
                        ' replaces the organization found by ICO or ID, and any failed lookup
                        ' skips the row.
                        organizacia = DajOrganizaciu("ICO", ico, uow)
                        If organizacia Is Nothing Then
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Nepodarilo sa nájsť organizáciu s IČO: {1}.", riadok, ico)))
                            Continue For
                        End If
                    End If

                    If idOrganizacie.IsNotEmpty Then
                        organizacia = DajOrganizaciu("IdOrganizacie", idOrganizacie, uow)
                        If organizacia Is Nothing Then
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Nepodarilo sa nájsť organizáciu s ID: {1}.", riadok, idOrganizacie)))
                            Continue For
                        End If
                    End If

                    If stringPartner.IsNotEmpty Then
                        organizacia = DajOrganizaciu("Partner", stringPartner, uow)
                        If organizacia Is Nothing Then
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Nepodarilo sa nájsť organizáciu s ID: {1}.", riadok, stringPartner)))
                            Continue For
                        End If
                    End If

                    If skupinaOpKod.IsNotEmpty Then
                        skupinaOp = DajSkupinuOP(skupinaOpKod, uow)
                        If skupinaOp Is Nothing Then
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Nepodarilo sa nájsť skupinu obchodných partnerov s kódom: {1}.", riadok, skupinaOpKod)))
                            Continue For
                        End If
                    End If

                    If karta.IsNotEmpty Then

                        ' Cards are looked up directly by their Cislo, compared as text with the
                        ' cell value.
                        katalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo = ?", karta))
                        If katalog Is Nothing Then
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Nepodarilo sa nájsť kartu s číslom: {1}.", riadok, karta)))
                            Continue For
                        End If
                    End If

                    If tovarovaSkupinaKod.IsNotEmpty Then
                        kartaSkupina = DajTovarSkupinu(tovarovaSkupinaKod, uow)
                        If kartaSkupina Is Nothing Then
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Nepodarilo sa nájsť tovarovú skupinu s kódom: {1}.", riadok, tovarovaSkupinaKod)))
                            Continue For
                        End If
                    End If

                    ' This check comes after the lookups, so unresolved codes are reported before
                    ' a missing goods side.
                    If tovarovaSkupinaKod.IsEmpty AndAlso karta.IsEmpty Then
                        zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Nie je zadaný kód tovarovej skupiny ani číslo karty.", riadok)))
                        Continue For
                    End If

                    If zlava.IsNotEmpty Then
                        ' A parse failure is logged but does not skip the row; the discount then
                        ' stays at its default of 1. A comma is replaced by a dot before
                        ' conversion, so "12,5" and "12.5" are handled alike.
                        Try
                            percentoZlavy = Convert.ToDecimal(zlava.Trim().Replace(",", "."))
                        Catch ex As Exception
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Percento zľavy s hodnotou {1} nie je možné zapísať ako číslo.", riadok, zlava.Trim())))
                        End Try
                        ' Values above 99 are logged and reset to 1. For example, 150 produces a
                        ' log line and a stored discount of 1, and the row is still imported.
                        If percentoZlavy > 99 Then
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Výška zľavy nesmie presahovať 99%", riadok)))
                            percentoZlavy = 1
                        End If
                    End If

                    If cenovaHladinaNazov.IsNotEmpty Then
                        Dim cenovaHladinaCislo As Integer = 0
                        ' An unparsable or out-of-range level is only logged; parsing failure
                        ' leaves the number at 0, and the row continues.
                        Try
                            cenovaHladinaCislo = CInt(cenovaHladinaNazov.Trim())
                        Catch ex As Exception
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Cenovú hladinu {1} nie je možné zapísať ako číslo.", riadok, cenovaHladinaNazov.Trim())))
                        End Try
                        If cenovaHladinaCislo < 0 Or cenovaHladinaCislo > 8 Then
                            zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Cenová hladina musí byť číslo v rozmedzí 0 - 8.", riadok)))
                        End If
                        ' Picks the first enum member whose name ends with the level's digits. For
                        ' level 3, the first member whose name ends in "3" is used. If none
                        ' matches, the enum default set above remains.
                        For Each cenovaHladinaEnum As eCenovaHladina In [Enum].GetValues(GetType(eCenovaHladina))
                            If cenovaHladinaEnum.ToString().EndsWith(cenovaHladinaCislo.ToString()) Then
                                cenovaHladina = cenovaHladinaEnum
                                Exit For
                            End If
                        Next
                    End If

                    ' The duplicate filter mirrors the four customer/goods combinations and
                    ' includes the price level, so the same customer and goods may have one
                    ' discount per level. In the Else branches skupinaOp is never Nothing: without
                    ' any organization identifier the earlier checks require a group code that
                    ' resolved. The same holds for katalog whenever no goods group was resolved.
                    Dim filter As CriteriaOperator
                    If organizacia IsNot Nothing Then
                        If kartaSkupina IsNot Nothing Then
                            filter = (CriteriaOperator.Parse("TypOdberatela = ? AND Organizacia = ? AND TypZlavy = ? AND KartaSkupina = ? AND CenovaHladina = ?", eTypOdberatela.Organizacia, organizacia.Oid, eTypZlavy.TovarovaSkupina, kartaSkupina.Oid, cenovaHladina))
                        Else
                            filter = (CriteriaOperator.Parse("TypOdberatela = ? AND Organizacia = ? AND TypZlavy = ? AND Katalog = ? AND CenovaHladina = ?", eTypOdberatela.Organizacia, organizacia.Oid, eTypZlavy.Katalog, katalog.Oid, cenovaHladina))
                        End If
                    Else
                        If kartaSkupina IsNot Nothing Then
                            filter = (CriteriaOperator.Parse("TypOdberatela = ? AND Skupina = ? AND TypZlavy = ? AND KartaSkupina = ? AND CenovaHladina = ?", eTypOdberatela.SkupinaOdberatelov, skupinaOp.Oid, eTypZlavy.TovarovaSkupina, kartaSkupina.Oid, cenovaHladina))
                        Else
                            filter = (CriteriaOperator.Parse("TypOdberatela = ? AND Skupina = ? AND TypZlavy = ? AND Katalog = ? AND CenovaHladina = ?", eTypOdberatela.SkupinaOdberatelov, skupinaOp.Oid, eTypZlavy.Katalog, katalog.Oid, cenovaHladina))
                        End If
                    End If

                    ' Changes are committed after every row, so a discount created earlier in the
                    ' same file is already in the database when a later identical row runs this
                    ' lookup.
                    Dim existujucaZlava As tTovarOdberatelZlava = uow.FindObject(Of tTovarOdberatelZlava)(filter)
                    If existujucaZlava IsNot Nothing Then
                        zapisLogovyRiadok(CStr(String.Format("&CNa riadku {0}., Zľava s touto kombináciou už existuje.", riadok)))
                        Continue For
                    End If

                    Dim tovarOdberatelZlava As New tTovarOdberatelZlava(uow)
                    ' If a row has both a Partner value and a group code, the organization takes
                    ' precedence here, matching the filter above.
                    If organizacia IsNot Nothing Then
                        tovarOdberatelZlava.TypOdberatela = eTypOdberatela.Organizacia
                        tovarOdberatelZlava.Organizacia = organizacia
                    ElseIf skupinaOp IsNot Nothing Then
                        tovarOdberatelZlava.TypOdberatela = eTypOdberatela.SkupinaOdberatelov
                        tovarOdberatelZlava.Skupina = skupinaOp
                    End If

                    tovarOdberatelZlava.CenovaHladina = cenovaHladina
                    tovarOdberatelZlava.Zlava = percentoZlavy

                    If kartaSkupina IsNot Nothing Then
                        tovarOdberatelZlava.TypZlavy = eTypZlavy.TovarovaSkupina
                        tovarOdberatelZlava.KartaSkupina = kartaSkupina
                    ElseIf katalog IsNot Nothing Then
                        tovarOdberatelZlava.TypZlavy = eTypZlavy.Katalog
                        tovarOdberatelZlava.Katalog = katalog
                    End If
                    AplikaciaWin.SplashUpdate(CStr(String.Format("Riadok: {0}", riadok)), "", riadok, False)
                    pocetImportovanychZaznamov += 1
                    ' Committing per row means a failure partway through keeps the discounts
                    ' already created from earlier rows.
                    uow.CommitChanges()
                Next
            End Using

            ' The log is closed with the number of discounts actually created, then shown to the
            ' user.
            KoniecLogSubor(pocetImportovanychZaznamov, False)
            ukazLogovySubor()
        End Sub

#End Region


    End Class
End Namespace
