' Imports Excel data into the SelneRix catalogue tables, one kind of record per sheet: people,
' shifts, cost centres, work classes, production operations, articles and output norms. ImportXLS
' shows the file dialog, and RozhodniImport sends the chosen file to one of the ImportXls*
' routines. Each routine finds its sheet and row range through the loaded configuration (xDoc). It
' then reads mapped columns row by row, skips incomplete or duplicate rows, and commits each row
' on its own unit of work. Routines whose rows refer to other records run the import for those
' records first, so the later lookups can find them.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
    Public Class ImportExcelNortevik
        Inherits ImportXlsDX
        ''' <summary>
        ''' Set once the user has confirmed the combined import, so that Otazocka answers yes
        ''' without asking again for each sheet that follows.
        ''' </summary>
        Private uzsapital As Boolean = False

        ''' <summary>
        ''' Stores the configuration file name in ImportXlsXmlFile for the base importer. The sheet
        ''' paths (ImportXLS/...) and column mappings used below are read through xDoc.
        ''' </summary>
        Public Sub New(lAplikaciaData As AplikaciaDataSelnerix)
            MyBase.New(lAplikaciaData)
            ImportXlsXmlFile = "ImportXLS_NORTEVIK.cfg"
        End Sub


        ''' <summary>
        ''' Records the import type in AkyImport and returns without showing a dialog when LoadXls
        ''' fails. The dialog is cleared afterwards whatever the user chose.
        ''' </summary>
        Public Sub ImportXLS(lTypExcelImportu As TypExcelImportu)
            AkyImport = lTypExcelImportu
            If Not LoadXls() Then Return
            SetOpenFileDialog()
            If OpenFileDialog.ShowDialog() = DialogResult.OK Then
                RozhodniImport(lTypExcelImportu)
            End If
            OpenFileDialog = Nothing
        End Sub
        ''' <summary>
        ''' Any import type not listed here, whatever its value, runs the combined import of every
        ''' catalogue.
        ''' </summary>
        Private Sub RozhodniImport(lTypExcelImportu As TypExcelImportu)
            Select Case lTypExcelImportu
                Case TypExcelImportu.XlsImportOsoby
                    ImportXlsOsoby(OpenFileDialog)
                Case TypExcelImportu.XlsImportZmeny
                    ImportXlsZmeny(OpenFileDialog)
                Case TypExcelImportu.XlsImportVyrobOperacie
                    ImportXlsVyrobneOperacie(OpenFileDialog)
                Case TypExcelImportu.XlsImportArtikle
                    ImportXlsArtikle(OpenFileDialog)
                Case TypExcelImportu.XlsImportNormy
                    ImportXlsNormy(OpenFileDialog)
                Case Else
                    ImportXlsVsetkyCiselniky(OpenFileDialog)
            End Select
        End Sub
        ''' <summary>
        ''' Imports people from the Osoby sheet, first running the cost-centre import so that the
        ''' Stredisko column can be resolved to a tHS by its Cislo.
        ''' </summary>
        Private Sub ImportXlsOsoby(openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Osoby") Then Return
            Dim pathSheet As String = "ImportXLS/Osoby/"
            Dim pathXmlStlpce As String = $"{pathSheet}Stlpce/"
            Dim strediskoXr As String
            Dim priezviskoMenoXr As String
            Dim funkciaXr As String
            Dim maxPocetZaznamov, prvyRiadokData As Integer
            Dim i, ucetSpracovanychZaznamov As Integer

            ' Runs before SetSheet for Osoby, because ImportXlsStrediska selects its own sheet and
            ' calls CleanUp when it finishes.
            ImportXlsStrediska(openFileDialog)

            'ak som nenasiel sheet
            If Not SetSheet(openFileDialog, pathSheet, False) Then Return
            ' Values read from the configuration are converted implicitly to Integer.
            ' PrvyRiadokDat is the first data row, and MaxPocetZaznamov sizes both the loop and
            ' the splash progress bar.
            maxPocetZaznamov = GetNodeValue(xDoc, pathSheet, "MaxPocetZaznamov")
            prvyRiadokData = GetNodeValue(xDoc, pathSheet, "PrvyRiadokDat")
            ucetSpracovanychZaznamov = 0

            Dim uow As New UnitOfWorkSelneRix(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(maxPocetZaznamov, MLString.ml_string(2308, "Import dát z Excelu"), "Osoby", String.Empty, True, False)

            ' The bounds are inclusive. With PrvyRiadokDat 2 and MaxPocetZaznamov 100, rows 2
            ' through 102 are read, and empty rows inside that range are skipped.
            For i = prvyRiadokData To maxPocetZaznamov + prvyRiadokData
                priezviskoMenoXr = DajHodnotuStlpca(i, pathXmlStlpce, "PriezviskoMeno")
                funkciaXr = DajHodnotuStlpca(i, pathXmlStlpce, "Funkcia")
                strediskoXr = DajHodnotuStlpca(i, pathXmlStlpce, "Stredisko")

                ' A row without a name is skipped, so blank rows after the data cost nothing.
                If String.IsNullOrEmpty(priezviskoMenoXr) Then Continue For

                ' When no cost centre has this Cislo, strediskoXo is Nothing and the person's HS
                ' is set to Nothing.
                Dim strediskoXo As tHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", strediskoXr))

                Dim meno As String = String.Empty
                Dim priezvisko As String = String.Empty

                ' The cell is split on single spaces: surname first, then first name. "Novak Jan"
                ' gives Priezvisko "Novak" and Meno "Jan". "Novak" alone gives an empty Meno, and
                ' any third word is ignored.
                priezvisko = priezviskoMenoXr.Split(" "c)(0)
                If priezviskoMenoXr.Split(" "c).Length > 1 Then
                    meno = priezviskoMenoXr.Split(" "c)(1)
                End If

                ' A person is matched on first name plus surname. A match only has its function
                ' and cost centre updated; otherwise a new tOsoba is created.
                Dim osobaXp As tOsoba = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Meno=? And Priezvisko=?", meno, priezvisko))
                If osobaXp IsNot Nothing Then
                    'aktualizacia prac pozicie
                    osobaXp.Funkcia = funkciaXr
                    osobaXp.HS = strediskoXo
                Else
                    Dim osobaXo As New tOsoba(uow)
                    osobaXo.Priezvisko = priezvisko
                    osobaXo.Meno = meno
                    osobaXo.Funkcia = funkciaXr
                    osobaXo.HS = strediskoXo
                End If
                ucetSpracovanychZaznamov += 1
                AplikaciaWin.SplashUpdate($"Meno osoby: {priezviskoMenoXr}", String.Empty, ucetSpracovanychZaznamov, False)
                ' Each row is committed on its own, so the lookups for the next row find this row
                ' in the database, and rows already committed remain if a later row fails.
                uow.CommitChanges()
            Next

            CleanUp()
        End Sub
        ''' <summary>
        ''' Imports shifts from the Zmeny sheet after refreshing cost centres. A shift needs both a
        ''' code and a cost centre, which is resolved by Nazov here, not by Cislo.
        ''' </summary>
        Private Sub ImportXlsZmeny(openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Zmeny") Then Return
            Dim pathSheet As String = "ImportXLS/Zmeny/"
            Dim pathXmlStlpce As String = $"{pathSheet}Stlpce/"
            Dim maxPocetZaznamov, prvyRiadokData As Integer
            Dim i, ucetSpracovanychZaznamov As Integer
            Dim kodXr, strediskoXr As String

            ImportXlsStrediska(openFileDialog)

            'ak som nenasiel sheet
            If Not SetSheet(openFileDialog, pathSheet, False) Then Return
            maxPocetZaznamov = GetNodeValue(xDoc, pathSheet, "MaxPocetZaznamov")
            prvyRiadokData = GetNodeValue(xDoc, pathSheet, "PrvyRiadokDat")
            ucetSpracovanychZaznamov = 0

            Dim uow As New UnitOfWorkSelneRix(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(maxPocetZaznamov, MLString.ml_string(2308, "Import dát z Excelu"), "Strediska", String.Empty, True, False)

            For i = prvyRiadokData To maxPocetZaznamov + prvyRiadokData
                kodXr = DajHodnotuStlpca(i, pathXmlStlpce, "Kod")
                strediskoXr = DajHodnotuStlpca(i, pathXmlStlpce, "Stredisko")

                If String.IsNullOrEmpty(kodXr) Then Continue For

                If String.IsNullOrEmpty(strediskoXr) Then Continue For

                ' A shift code that already exists is never updated; the row is simply skipped.
                If JeDuplicita(uow, GetType(tZmena), CriteriaOperator.Parse("Kod=?", kodXr)) Then Continue For

                Dim strediskoXo As tHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Nazov=?", strediskoXr))
                ' A row whose cost-centre name matches no tHS is dropped without notice.
                If strediskoXo Is Nothing Then Continue For

                Dim zmenaXo As New tZmena(uow) With {
                    .Kod = kodXr,
                    .HS = strediskoXo}
                ucetSpracovanychZaznamov += 1
                AplikaciaWin.SplashUpdate($"Kód zmeny: {kodXr}", String.Empty, ucetSpracovanychZaznamov, False)
                uow.CommitChanges()
            Next

            CleanUp()
        End Sub
        ''' <summary>
        ''' Inserts or renames cost centres from the Strediska sheet. It is called as a prerequisite
        ''' and never asks the user for confirmation itself.
        ''' </summary>
        Private Sub ImportXlsStrediska(openFileDialog As OpenFileDialog)
            Dim pathSheet As String = "ImportXLS/Strediska/"
            Dim pathXmlStlpce As String = $"{pathSheet}Stlpce/"
            Dim maxPocetZaznamov, prvyRiadokData As Integer
            Dim i, ucetSpracovanychZaznamov As Integer
            Dim nazovXr, cisloXr As String

            'ak som nenasiel sheet
            If Not SetSheet(openFileDialog, pathSheet, False) Then Return
            maxPocetZaznamov = GetNodeValue(xDoc, pathSheet, "MaxPocetZaznamov")
            prvyRiadokData = GetNodeValue(xDoc, pathSheet, "PrvyRiadokDat")
            ucetSpracovanychZaznamov = 0

            Dim uow As New UnitOfWorkSelneRix(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(maxPocetZaznamov, MLString.ml_string(2308, "Import dát z Excelu"), "Strediska", String.Empty, True, False)

            For i = prvyRiadokData To maxPocetZaznamov + prvyRiadokData
                cisloXr = DajHodnotuStlpca(i, pathXmlStlpce, "Cislo")
                nazovXr = DajHodnotuStlpca(i, pathXmlStlpce, "Nazov")

                If String.IsNullOrEmpty(nazovXr) Then Continue For

                If String.IsNullOrEmpty(nazovXr) Then Continue For

                ' An exact Cislo plus Nazov match means nothing changes. With an existing
                ' "10"/"Lis", the row "10"/"Lis" is skipped, while "10"/"Lisovna" falls through
                ' and renames the existing record.
                If JeDuplicita(uow, GetType(tHS), CriteriaOperator.Parse("Cislo=? And Nazov=?", cisloXr, nazovXr)) Then Continue For

                Dim strediskoXo As tHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", cisloXr))
                ' An existing Cislo gets the new name; an unknown Cislo creates a new tHS.
                If strediskoXo IsNot Nothing Then
                    strediskoXo.Nazov = nazovXr
                Else
                    Dim zmenaXo As New tHS(uow) With {
                        .Cislo = cisloXr,
                        .Nazov = nazovXr}
                End If
                ucetSpracovanychZaznamov += 1
                AplikaciaWin.SplashUpdate($"Názov strediska: {nazovXr}", String.Empty, ucetSpracovanychZaznamov, False)
                uow.CommitChanges()
            Next

            CleanUp()
        End Sub
        ''' <summary>
        ''' Imports production operations after importing work classes. Each operation is linked to
        ''' a tPracaTrieda found by its IDTriedy.
        ''' </summary>
        Private Sub ImportXlsVyrobneOperacie(openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Vyrobné operácie") Then Return
            Dim pathSheet As String = "ImportXLS/VyrobneOperacie/"
            Dim pathXmlStlpce As String = $"{pathSheet}Stlpce/"
            Dim maxPocetZaznamov, prvyRiadokData As Integer
            Dim i, ucetSpracovanychZaznamov As Integer
            Dim kodXr, idTriedaXr, nazovXr As String

            ImportXlsPracaTrieda(openFileDialog)

            'ak som nenasiel sheet
            If Not SetSheet(openFileDialog, pathSheet, False) Then Return
            maxPocetZaznamov = GetNodeValue(xDoc, pathSheet, "MaxPocetZaznamov")
            prvyRiadokData = GetNodeValue(xDoc, pathSheet, "PrvyRiadokDat")
            ucetSpracovanychZaznamov = 0

            Dim uow As New UnitOfWorkSelneRix(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(maxPocetZaznamov, MLString.ml_string(2308, "Import dát z Excelu"), "Výrobné operácie", String.Empty, True, False)

            For i = prvyRiadokData To maxPocetZaznamov + prvyRiadokData
                idTriedaXr = DajHodnotuStlpca(i, pathXmlStlpce, "IdTrieda")
                kodXr = DajHodnotuStlpca(i, pathXmlStlpce, "Kod")
                nazovXr = DajHodnotuStlpca(i, pathXmlStlpce, "Nazov")

                If String.IsNullOrEmpty(idTriedaXr) Then Continue For

                If String.IsNullOrEmpty(kodXr) Then Continue For

                ' The operation code is the uniqueness key. Existing codes are left unchanged,
                ' even if the name or class in the sheet differs.
                If JeDuplicita(uow, GetType(tVyrobnaOperacia), CriteriaOperator.Parse("Kod=?", kodXr)) Then Continue For

                Dim kriterium = CriteriaOperator.Parse("IDTriedy=?", idTriedaXr)
                Dim trieda As tPracaTrieda = uow.FindObject(Of tPracaTrieda)(kriterium)
                ' A row whose class id matches no imported or existing work class is skipped. Its
                ' operation is therefore missing when norms refer to its code.
                If trieda Is Nothing Then Continue For

                ' Nazov may be empty here; only the class id and code are required.
                Dim zmenaXo As New tVyrobnaOperacia(uow) With {
                    .Kod = kodXr,
                    .Nazov = nazovXr,
                    .Trieda = trieda
                }
                ucetSpracovanychZaznamov += 1
                AplikaciaWin.SplashUpdate($"Kód operácie: {kodXr}", String.Empty, ucetSpracovanychZaznamov, False)
                uow.CommitChanges()
            Next

            CleanUp()
        End Sub
        ''' <summary>
        ''' Imports work classes (id, description, rate and date) from the TriedyPrace sheet. It is
        ''' called before production operations so that those can find their class.
        ''' </summary>
        Private Sub ImportXlsPracaTrieda(openFileDialog As OpenFileDialog)
            Dim pathSheet As String = "ImportXLS/TriedyPrace/"
            Dim pathXmlStlpce As String = $"{pathSheet}Stlpce/"
            Dim maxPocetZaznamov, prvyRiadokData As Integer
            Dim i, ucetSpracovanychZaznamov As Integer
            Dim idTriedyXr, popisXr As String
            Dim sadzbaXr As Double
            Dim datumXr As Date

            'ak som nenasiel sheet
            If Not SetSheet(openFileDialog, pathSheet, False) Then Return
            maxPocetZaznamov = GetNodeValue(xDoc, pathSheet, "MaxPocetZaznamov")
            prvyRiadokData = GetNodeValue(xDoc, pathSheet, "PrvyRiadokDat")
            ucetSpracovanychZaznamov = 0

            Dim uow As New UnitOfWorkSelneRix(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(maxPocetZaznamov, MLString.ml_string(2308, "Import dát z Excelu"), "Triedy práce", String.Empty, True, False)

            For i = prvyRiadokData To maxPocetZaznamov + prvyRiadokData
                idTriedyXr = DajHodnotuStlpca(i, pathXmlStlpce, "Id")
                popisXr = DajHodnotuStlpca(i, pathXmlStlpce, "Popis")
                ' The cell text is converted implicitly to Double. An empty or non-numeric cell
                ' throws, the rate becomes 0, and the check below then skips the row.
                Try
                    sadzbaXr = DajHodnotuStlpca(i, pathXmlStlpce, "Sadzba")
                Catch ex As Exception
                    sadzbaXr = 0
                End Try
                Try
                    ' A missing or unreadable date falls back to the current date and time rather
                    ' than skipping the row.
                    datumXr = DajHodnotuStlpca(i, pathXmlStlpce, "Datum")
                Catch ex As Exception
                    datumXr = Date.Now
                End Try

                If String.IsNullOrEmpty(idTriedyXr) OrElse String.IsNullOrEmpty(popisXr) Then Continue For
                ' A zero rate, whether typed in the sheet or produced by the failed conversion
                ' above, drops the row.
                If sadzbaXr = 0 Then Continue For

                ' The same IDTriedy may occur several times with different descriptions. Only the
                ' pair IDTriedy plus Popis counts as a duplicate.
                If JeDuplicita(uow, GetType(tPracaTrieda), CriteriaOperator.Parse("IDTriedy=? And Popis=?", idTriedyXr, popisXr)) Then Continue For

                Dim xo As New tPracaTrieda(uow) With {
                    .IDTriedy = idTriedyXr,
                    .Popis = popisXr,
                    .Sadzba = sadzbaXr,
                    .Datum = datumXr
                }
                ucetSpracovanychZaznamov += 1
                AplikaciaWin.SplashUpdate($"Popis triedy práce: {popisXr}", String.Empty, ucetSpracovanychZaznamov, False)
                uow.CommitChanges()
            Next

            CleanUp()
        End Sub
        ''' <summary>
        ''' Imports articles from the Artikle sheet as stock cards. Each card gets the VAT rate
        ''' whose Percento is 0.
        ''' </summary>
        Private Sub ImportXlsArtikle(openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Artikle") Then Return
            Dim pathSheet As String = "ImportXLS/Artikle/"
            Dim pathXmlStlpce As String = $"{pathSheet}Stlpce/"
            Dim maxPocetZaznamov, prvyRiadokData As Integer
            Dim i, ucetSpracovanychZaznamov As Integer
            Dim noveCisloXr, cisloXr, noveNazovXr, nazovXr, typXr As String

            ImportXlsTypyKariet(openFileDialog)

            'ak som nenasiel sheet
            If Not SetSheet(openFileDialog, pathSheet, False) Then Return
            maxPocetZaznamov = GetNodeValue(xDoc, pathSheet, "MaxPocetZaznamov")
            prvyRiadokData = GetNodeValue(xDoc, pathSheet, "PrvyRiadokDat")
            ucetSpracovanychZaznamov = 0

            Dim uow As New UnitOfWorkSelneRix(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(maxPocetZaznamov, MLString.ml_string(2308, "Import dát z Excelu"), "Artikle", String.Empty, True, False)

            ' Looked up once before the loop, so every article imported in this run gets the same
            ' VAT rate object, which is Nothing if no 0 % rate exists.
            Dim DPH As tDphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))

            For i = prvyRiadokData To maxPocetZaznamov + prvyRiadokData
                cisloXr = DajHodnotuStlpca(i, pathXmlStlpce, "Cislo")
                nazovXr = DajHodnotuStlpca(i, pathXmlStlpce, "Nazov")
                typXr = DajHodnotuStlpca(i, pathXmlStlpce, "Typ")

                If String.IsNullOrEmpty(cisloXr) OrElse String.IsNullOrEmpty(nazovXr) Then Continue For

                ' The Typ column must be filled for the row to be imported, but its value is not
                ' used; Charakter is always Skladová.
                If String.IsNullOrEmpty(typXr) Then Continue For

                ' Everything from the first hyphen on is cut off. "A100-02" becomes "A100" and the
                ' name "Panel-red" becomes "Panel". A hyphen at position 0 is not treated as a
                ' separator, and the name is trimmed only when the number contains a hyphen.
                If cisloXr.IndexOf("-") > 0 Then
                    noveCisloXr = cisloXr.Substring(0, cisloXr.IndexOf("-"))
                    If nazovXr.IndexOf("-") > 0 Then
                        noveNazovXr = nazovXr.Substring(0, nazovXr.IndexOf("-"))
                    Else
                        noveNazovXr = nazovXr
                    End If
                Else
                    noveCisloXr = cisloXr
                    noveNazovXr = nazovXr
                End If

                ' Duplicates are checked on the shortened number and name, so several variant rows
                ' such as A100-01 and A100-02 produce a single article.
                If JeDuplicita(uow, GetType(tKatalog), CriteriaOperator.Parse("Cislo=? And Nazov=?", noveCisloXr, noveNazovXr)) Then Continue For

                Dim typKarty = eCharakterKarty.Skladová
                Dim xo As New tKatalog(uow) With {
                    .Cislo = noveCisloXr,
                    .Nazov = noveNazovXr,
                    .Charakter = typKarty,
                    .DphSadzba = DPH
                }
                ucetSpracovanychZaznamov += 1
                AplikaciaWin.SplashUpdate($"Názov artikla: {noveNazovXr}", String.Empty, ucetSpracovanychZaznamov, False)
                uow.CommitChanges()
            Next

            CleanUp()
        End Sub
        Private Sub ImportXlsTypyKariet(openFileDialog As OpenFileDialog)

        End Sub

        ''' <summary>
        ''' Imports output norms (pieces per hour) that link an existing article to an existing
        ''' operation. It does not run any prerequisite import, so articles and operations must
        ''' already be in the database.
        ''' </summary>
        Private Sub ImportXlsNormy(openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "Normy") Then Return
            Dim pathSheet As String = "ImportXLS/Normy/"
            Dim pathXmlStlpce As String = $"{pathSheet}Stlpce/"
            Dim maxPocetZaznamov, prvyRiadokData As Integer
            Dim i, ucetSpracovanychZaznamov As Integer
            Dim cisloXr, kodOperacieXr, novaNazovXr, normaXr As String
            Dim kusyZaHodXr As Decimal

            'ak som nenasiel sheet
            If Not SetSheet(openFileDialog, pathSheet, False) Then Return
            maxPocetZaznamov = GetNodeValue(xDoc, pathSheet, "MaxPocetZaznamov")
            prvyRiadokData = GetNodeValue(xDoc, pathSheet, "PrvyRiadokDat")
            ucetSpracovanychZaznamov = 0

            Dim uow As New UnitOfWorkSelneRix(oAplikaciaData)
            uow.WriteLog = False

            AplikaciaWin.SplashInit(maxPocetZaznamov, MLString.ml_string(2308, "Import dát z Excelu"), "Normy", String.Empty, True, False)

            For i = prvyRiadokData To maxPocetZaznamov + prvyRiadokData
                cisloXr = DajHodnotuStlpca(i, pathXmlStlpce, "Artikel")
                kodOperacieXr = DajHodnotuStlpca(i, pathXmlStlpce, "KodOperacie")
                normaXr = DajHodnotuStlpca(i, pathXmlStlpce, "Norma")

                If String.IsNullOrEmpty(cisloXr) OrElse String.IsNullOrEmpty(kodOperacieXr) Then Continue For

                If String.IsNullOrEmpty(normaXr) Then Continue For

                ' The article number is cut at the first hyphen in the same way as in
                ' ImportXlsArtikle, so "A100-02" finds the article stored as "A100".
                If cisloXr.IndexOf("-") > 0 Then
                    novaNazovXr = cisloXr.Substring(0, cisloXr.IndexOf("-"))
                Else
                    novaNazovXr = cisloXr
                End If

                ' The norm is parsed with the current culture's number format. Text that does not
                ' parse skips the row.
                If Not Decimal.TryParse(normaXr, kusyZaHodXr) Then Continue For

                Dim artikel As tKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse("Cislo=?", novaNazovXr))
                Dim operacia As tVyrobnaOperacia = uow.FindObject(Of tVyrobnaOperacia)(CriteriaOperator.Parse("Kod=?", kodOperacieXr))
                If artikel Is Nothing OrElse operacia Is Nothing Then Continue For

                ' Only one norm may exist per article and operation pair, compared by Oid. An
                ' existing norm keeps its old value.
                If JeDuplicita(uow, GetType(tVykonovaNorma), CriteriaOperator.Parse("Vyrobok=? And Operacia=?", artikel.Oid, operacia.Oid)) Then
                    Continue For
                End If
                Dim xo As New tVykonovaNorma(uow) With {
                    .Vyrobok = artikel,
                    .Operacia = operacia,
                    .KusyZaHod = kusyZaHodXr}
                ucetSpracovanychZaznamov += 1
                AplikaciaWin.SplashUpdate($"Číslo normy: {cisloXr}", String.Empty, ucetSpracovanychZaznamov, False)
                uow.CommitChanges()
            Next

            CleanUp()
        End Sub
        ''' <summary>
        ''' Asks once, then sets uzsapital so that the sheet routines below skip their own prompts.
        ''' The order matters: cost centres come before people and shifts, work classes before
        ''' operations, and articles and operations before norms.
        ''' </summary>
        Private Sub ImportXlsVsetkyCiselniky(openFileDialog As OpenFileDialog)
            If Not Otazocka(openFileDialog, "všetky číselníky") Then Return
            uzsapital = True
            ImportXlsOsoby(openFileDialog)
            ImportXlsZmeny(openFileDialog)
            ImportXlsVyrobneOperacie(openFileDialog)
            ImportXlsArtikle(openFileDialog)
            ImportXlsNormy(openFileDialog)
        End Sub
        ''' <summary>
        ''' Returns True without prompting once uzsapital is set. Otherwise it shows a yes/no
        ''' question naming the data kind and the chosen file.
        ''' </summary>
        Private Function Otazocka(openFileDialog As OpenFileDialog, coImp As String) As Boolean
            Dim vysledok As Boolean = False
            If uzsapital Then
                vysledok = True
            Else
                If Info.Yn(New String() {$"Importovať {coImp} zo súboru:", openFileDialog.FileName}) Then
                    vysledok = True
                End If
            End If
            Return vysledok
        End Function

        ''' <summary>
        ''' The column letter or designation for a logical column name comes from the configuration
        ''' under the given Stlpce path. The cell is then read from the current sheet at the given
        ''' row, so a change in sheet layout needs only a configuration change.
        ''' </summary>
        Private Function DajHodnotuStlpca(index As Integer, xPathStlpce As String, lNazovStlpca As String) As String
            Return Me.GetCellValue(Me.sheet, index, DajOznacenieStlpca(xPathStlpce, lNazovStlpca))
        End Function
        Private Function DajOznacenieStlpca(xPathStlpce As String, lNazov As String) As String
            Return Me.GetNodeValue(Me.xDoc, xPathStlpce, lNazov)
        End Function

        ''' <summary>
        ''' True when at least one object of the given type matches the criteria. Callers use it to
        ''' skip rows whose key is already stored.
        ''' </summary>
        Private Function JeDuplicita(lUow As UnitOfWorkSelneRix, lType As Type, lCriteriaOperator As CriteriaOperator) As Boolean
            Dim objectPresneHladana As Object
            objectPresneHladana = lUow.FindObject(lType, lCriteriaOperator)
            If objectPresneHladana IsNot Nothing Then
                Return True
            End If
            Return False
        End Function

    End Class
End Namespace
