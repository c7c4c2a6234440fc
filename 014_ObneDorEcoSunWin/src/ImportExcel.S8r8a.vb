' Four importers read an Excel sheet row by row into organizations, operations of organizations,
' cases and monthly sales of organizations. Each one checks Otazocka, opens the sheet named by its
' definition node through SetSheet and prepares the log file. It then takes the first data row
' from PrvyRiadokDat, the last from SheetPocetRiadkov, and the column of each field from the
' Stlpce nodes. Rows are matched to existing records by criteria in one unit of work, and each
' accepted row is saved and committed on its own, so rows committed before an exception stay in
' the database. Operations, cases and sales only look organizations up and never create them, so
' organizations have to be imported first. Option Compare Text makes string comparisons written in
' Visual Basic in this file case-insensitive.
Option Compare Text

Imports System.Text
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

' Written in session 8 (group r8a): the importers that RozhodniImport (ImportExcel.2.vb) and
' ImportExcelFenrevel (002) call but no file holds. They follow the sibling importers: the
' sheet and its columns come from the import definition (ImportXLS/<agenda>/Stlpce/<pole>),
' one unit of work, a commit per row, a log of the run.
Partial Public Class ImportExcel

    ''' <summary>
    ''' Organizations (ImportXLS/Organizacie/). A row is found by ICO, else by IdOrganizacie, else
    ''' by name; sposobImportu decides whether existing rows are updated and new ones added (Pridaj,
    ''' the plain import's choice, only adds).
    ''' </summary>
    Private Sub ImportXlsOrganizacie(ByVal openFileDialog As OpenFileDialog, ByVal sposobImportu As eSposobImportu)
        ' When Otazocka returns False the import ends before any sheet is opened, any log file is
        ' prepared or anything is written.
        If Not Otazocka(openFileDialog, "Organizácie") Then Exit Sub

        Dim xPath As String = "ImportXLS/Organizacie/"
        Dim xPathCol As String = $"{xPath}Stlpce/"
        ' SetSheet selects the sheet from the definition at xPath. On False the import ends before
        ' PripravLogSubor, so no log is started or shown.
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub
        PripravLogSubor()

        ' CInt throws when the node's value is not numeric, and that happens before the unit of
        ' work or the splash exist.
        Dim prvyRiadok As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))
        ' Both bounds are inclusive sheet rows. If the first data row is past the last row, the
        ' loop never runs and the log reports 0.
        Dim poslednyRiadok As Integer = SheetPocetRiadkov()

        ' These are the column keys GetCellValue takes for every row. A field whose node gives no
        ' usable column yields empty cells, and the guarded assignments below then leave that
        ' field alone.
        Dim colId As String = GetNodeValue(xDoc, xPathCol, "IdOrganizacie")
        Dim colNazov As String = GetNodeValue(xDoc, xPathCol, "Nazov")
        Dim colIco As String = GetNodeValue(xDoc, xPathCol, "Ico")
        Dim colDic As String = GetNodeValue(xDoc, xPathCol, "Dic")
        Dim colIcDph As String = GetNodeValue(xDoc, xPathCol, "IcDph")
        Dim colUlica As String = GetNodeValue(xDoc, xPathCol, "Ulica")
        Dim colMesto As String = GetNodeValue(xDoc, xPathCol, "Mesto")
        Dim colPsc As String = GetNodeValue(xDoc, xPathCol, "Psc")

        Dim pocet As Integer = 0
        ' One unit of work serves the whole run, and WriteLog is off for it. It is disposed when
        ' the loop ends or an exception leaves the Using block.
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}
            ' The splash maximum is the last sheet row, and SplashUpdate is given the sheet row
            ' itself. With data from row 3 to row 50, progress starts at 3 of 50.
            AplikaciaWin.SplashInit(poslednyRiadok, MLString.ml_string(2308, "Import dát z Excelu"), "Organizácie", String.Empty, True, False)
            For riadok As Integer = prvyRiadok To poslednyRiadok
                Dim nazov As String = GetCellValue(sheet, riadok, colNazov)
                Dim ico As String = GetCellValue(sheet, riadok, colIco)
                Dim id As String = GetCellValue(sheet, riadok, colId)
                ' A row needs a name or an ICO, so a row that carries only an id is skipped
                ' without a log line.
                If String.IsNullOrEmpty(nazov) AndAlso String.IsNullOrEmpty(ico) Then Continue For
                AplikaciaWin.SplashUpdate($"Organizácia: {nazov}", String.Empty, riadok, False)

                ' Lookup order is ICO, then id, then name, and the first hit wins. Example: ICO
                ' empty, id "A1" not found, name matches organization X. X is updated, and because
                ' id is non-empty, X.IdOrganizacie becomes "A1".
                Dim org As tOrganizacia = Nothing
                If Not String.IsNullOrEmpty(ico) Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", ico))
                If org Is Nothing AndAlso Not String.IsNullOrEmpty(id) Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("IdOrganizacie = ?", id))
                If org Is Nothing AndAlso Not String.IsNullOrEmpty(nazov) Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", nazov))

                ' IbaAktualizovat skips rows with no match, while IbaPridavat and Pridaj skip
                ' matched rows. Any other mode both adds and updates. Skipped rows are logged but
                ' not counted in pocet.
                Dim nova As Boolean = org Is Nothing
                If nova AndAlso sposobImportu = eSposobImportu.IbaAktualizovat Then
                    zapisLogovyRiadok($"Riadok {riadok}: {nazov} - organizácia neexistuje, nepridaná")
                    Continue For
                End If
                If Not nova AndAlso (sposobImportu = eSposobImportu.IbaPridavat OrElse sposobImportu = eSposobImportu.Pridaj) Then
                    zapisLogovyRiadok($"Riadok {riadok}: {nazov} - organizácia existuje, neaktualizovaná")
                    Continue For
                End If
                ' The organization is created only after the mode checks, so a skipped row leaves
                ' no new object in the unit of work.
                If nova Then org = New tOrganizacia(uow)

                ' Left cuts each value to the column size given by GetMaxPropertySize. An empty
                ' cell leaves the stored value unchanged, so an update never clears a field.
                If Not String.IsNullOrEmpty(id) Then org.IdOrganizacie = Left(id, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "IdOrganizacie", False))
                If Not String.IsNullOrEmpty(nazov) Then org.Nazov = Left(nazov, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False))
                If Not String.IsNullOrEmpty(ico) Then org.ICO = Left(ico, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "ICO", False))
                Dim dic As String = GetCellValue(sheet, riadok, colDic)
                If Not String.IsNullOrEmpty(dic) Then org.DIC = Left(dic, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "DIC", False))
                Dim icdph As String = GetCellValue(sheet, riadok, colIcDph)
                If Not String.IsNullOrEmpty(icdph) Then org.ICDPH = Left(icdph, oAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "ICDPH", False))

                Dim ulica As String = GetCellValue(sheet, riadok, colUlica)
                Dim mesto As String = GetCellValue(sheet, riadok, colMesto)
                Dim psc As String = GetCellValue(sheet, riadok, colPsc)
                ' Concatenating the three parts lets one check cover them all, because & turns
                ' Nothing into an empty string. If there is no postal address yet, a new one is
                ' added to Adresy and also made the postal address. Otherwise the existing postal
                ' address is overwritten part by part.
                If Not String.IsNullOrEmpty(ulica & mesto & psc) Then
                    Dim adr As tAdresa = org.PostovaAdresa
                    If adr Is Nothing Then
                        adr = New tAdresa(uow)
                        org.Adresy.Add(adr)
                        org.PostovaAdresa = adr
                    End If
                    If Not String.IsNullOrEmpty(ulica) Then adr.Ulica = Left(ulica, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "Ulica", False))
                    If Not String.IsNullOrEmpty(mesto) Then adr.Mesto = Left(mesto, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "Mesto", False))
                    If Not String.IsNullOrEmpty(psc) Then adr.PSC = Left(psc, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "PSC", False))
                End If

                ' Committing per row keeps earlier rows if a later row throws. The exception still
                ' leaves the method, so KoniecLogSubor and the log display are not reached.
                org.Save()
                uow.CommitChanges()
                pocet += 1
                zapisLogovyRiadok($"Riadok {riadok}: {org.Nazov} - {If(nova, "pridaná", "aktualizovaná")}")
            Next
        End Using

        ' The second argument is True only in update-only mode.
        KoniecLogSubor(pocet, sposobImportu = eSposobImportu.IbaAktualizovat)
        ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' Operations of organizations (ImportXLS/Prevadzky/). The organization is found by ICO or by
    ''' name; an operation is found by its id or name within that organization.
    ''' </summary>
    Private Sub ImportXlsPrevadzky(ByVal openFileDialog As OpenFileDialog)
        If Not Otazocka(openFileDialog, "Prevádzky") Then Exit Sub

        Dim xPath As String = "ImportXLS/Prevadzky/"
        Dim xPathCol As String = $"{xPath}Stlpce/"
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub
        PripravLogSubor()

        Dim prvyRiadok As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))
        Dim poslednyRiadok As Integer = SheetPocetRiadkov()

        Dim colIco As String = GetNodeValue(xDoc, xPathCol, "IcoOrganizacie")
        Dim colNazovOrg As String = GetNodeValue(xDoc, xPathCol, "NazovOrganizacie")
        Dim colId As String = GetNodeValue(xDoc, xPathCol, "IdPrevadzky")
        Dim colNazov As String = GetNodeValue(xDoc, xPathCol, "Nazov")
        Dim colUlica As String = GetNodeValue(xDoc, xPathCol, "Ulica")
        Dim colMesto As String = GetNodeValue(xDoc, xPathCol, "Mesto")
        Dim colPsc As String = GetNodeValue(xDoc, xPathCol, "Psc")

        Dim pocet As Integer = 0
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}
            AplikaciaWin.SplashInit(poslednyRiadok, MLString.ml_string(2308, "Import dát z Excelu"), "Prevádzky", String.Empty, True, False)
            For riadok As Integer = prvyRiadok To poslednyRiadok
                Dim nazov As String = GetCellValue(sheet, riadok, colNazov)
                ' The operation's name is required, both to find an existing operation and to fill
                ' a new one.
                If String.IsNullOrEmpty(nazov) Then Continue For
                AplikaciaWin.SplashUpdate($"Prevádzka: {nazov}", String.Empty, riadok, False)

                Dim ico As String = GetCellValue(sheet, riadok, colIco)
                Dim nazovOrg As String = GetCellValue(sheet, riadok, colNazovOrg)
                Dim org As tOrganizacia = Nothing
                ' The organization is found by ICO, then by name, and it is never created. A row
                ' without a match is logged through the overload taking True and is skipped.
                If Not String.IsNullOrEmpty(ico) Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", ico))
                If org Is Nothing AndAlso Not String.IsNullOrEmpty(nazovOrg) Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", nazovOrg))
                If org Is Nothing Then
                    zapisLogovyRiadok(True, $"Riadok {riadok}: {nazov} - nenájdená organizácia {ico} {nazovOrg}")
                    Continue For
                End If

                Dim id As String = GetCellValue(sheet, riadok, colId)
                Dim prev As tPrevadzka = Nothing
                ' An operation is looked up only within its organization, so equal names under two
                ' organizations stay separate records. If the id is given but not found, a name
                ' match is still used and its IdPrevadzky is then overwritten with that id.
                If Not String.IsNullOrEmpty(id) Then prev = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Organizacia = ? AND IdPrevadzky = ?", org, id))
                If prev Is Nothing Then prev = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Organizacia = ? AND Nazov = ?", org, nazov))
                Dim nova As Boolean = prev Is Nothing
                ' Organizacia is set only on a new operation. A matched one already belongs to org
                ' through the criteria.
                If nova Then prev = New tPrevadzka(uow) With {.Organizacia = org}

                If Not String.IsNullOrEmpty(id) Then prev.IdPrevadzky = Left(id, oAplikaciaData.GetMaxPropertySize(GetType(tPrevadzka), "IdPrevadzky", False))
                ' The name is always written because it is known to be non-empty. It is still
                ' truncated, so a matched operation's name can change to the cut form.
                prev.Nazov = Left(nazov, oAplikaciaData.GetMaxPropertySize(GetType(tPrevadzka), "Nazov", False))

                Dim ulica As String = GetCellValue(sheet, riadok, colUlica)
                Dim mesto As String = GetCellValue(sheet, riadok, colMesto)
                Dim psc As String = GetCellValue(sheet, riadok, colPsc)
                If Not String.IsNullOrEmpty(ulica & mesto & psc) Then
                    Dim adr As tAdresa = prev.PostovaAdresa
                    If adr Is Nothing Then
                        adr = New tAdresa(uow)
                        prev.Adresy.Add(adr)
                        prev.PostovaAdresa = adr
                    End If
                    If Not String.IsNullOrEmpty(ulica) Then adr.Ulica = Left(ulica, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "Ulica", False))
                    If Not String.IsNullOrEmpty(mesto) Then adr.Mesto = Left(mesto, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "Mesto", False))
                    If Not String.IsNullOrEmpty(psc) Then adr.PSC = Left(psc, oAplikaciaData.GetMaxPropertySize(GetType(tAdresa), "PSC", False))
                End If

                prev.Save()
                uow.CommitChanges()
                pocet += 1
                zapisLogovyRiadok($"Riadok {riadok}: {org.Nazov} / {prev.Nazov} - {If(nova, "pridaná", "aktualizovaná")}")
            Next
        End Using

        KoniecLogSubor(pocet, False)
        ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' Cases (ImportXLS/Pripady/, the columns the client/counterparty import reads too). A case
    ''' is found by its number; the organization by name.
    ''' </summary>
    Private Sub ImportXlsPripady(ByVal openFileDialog As OpenFileDialog)
        ' Cases use the same flow as the other importers, but every matched or new case is
        ' written, whatever mode is chosen.
        If Not Otazocka(openFileDialog, "Prípady") Then Exit Sub

        Dim xPath As String = "ImportXLS/Pripady/"
        Dim xPathCol As String = $"{xPath}Stlpce/"
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub
        PripravLogSubor()

        Dim prvyRiadok As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))
        Dim poslednyRiadok As Integer = SheetPocetRiadkov()

        Dim colCislo As String = GetNodeValue(xDoc, xPathCol, "Cislo")
        Dim colPopis As String = GetNodeValue(xDoc, xPathCol, "Popis")
        Dim colNazovOrg As String = GetNodeValue(xDoc, xPathCol, "NazovOrganizacie")
        Dim colPrevadzka As String = GetNodeValue(xDoc, xPathCol, "Prevadzka")
        Dim colZodpovedny As String = GetNodeValue(xDoc, xPathCol, "Zodpovedny")
        Dim colDatum As String = GetNodeValue(xDoc, xPathCol, "Datum")
        Dim colDatumOtvorenia As String = GetNodeValue(xDoc, xPathCol, "DatumOtvorenia")
        Dim colDatumUzavretia As String = GetNodeValue(xDoc, xPathCol, "DatumUzavretia")
        Dim colTermin As String = GetNodeValue(xDoc, xPathCol, "Termin")
        Dim colMiesto As String = GetNodeValue(xDoc, xPathCol, "Miesto")

        Dim pocet As Integer = 0
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}
            AplikaciaWin.SplashInit(poslednyRiadok, MLString.ml_string(2308, "Import dát z Excelu"), "Prípady", String.Empty, True, False)
            For riadok As Integer = prvyRiadok To poslednyRiadok
                Dim cislo As String = GetCellValue(sheet, riadok, colCislo)
                If String.IsNullOrEmpty(cislo) Then Continue For
                AplikaciaWin.SplashUpdate($"Prípad: {cislo}", String.Empty, riadok, False)

                ' The case is matched on the full number from the cell, while a new case stores
                ' the number cut to the column size.
                Dim pripad As tPripad = uow.FindObject(Of tPripad)(CriteriaOperator.Parse("Cislo = ?", cislo))
                Dim novy As Boolean = pripad Is Nothing
                If novy Then pripad = New tPripad(uow) With {.Cislo = Left(cislo, oAplikaciaData.GetMaxPropertySize(GetType(tPripad), "Cislo", False))}

                Dim popis As String = GetCellValue(sheet, riadok, colPopis)
                If Not String.IsNullOrEmpty(popis) Then pripad.Popis = Left(popis, oAplikaciaData.GetMaxPropertySize(GetType(tPripad), "Popis", False))
                Dim miesto As String = GetCellValue(sheet, riadok, colMiesto)
                If Not String.IsNullOrEmpty(miesto) Then pripad.Miesto = Left(miesto, oAplikaciaData.GetMaxPropertySize(GetType(tPripad), "Miesto", False))

                Dim nazovOrg As String = GetCellValue(sheet, riadok, colNazovOrg)
                ' The organization is found by name only. If it is missing, the row is logged
                ' through the True overload but the case is still saved, without any change to its
                ' organization.
                If Not String.IsNullOrEmpty(nazovOrg) Then
                    Dim org As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", nazovOrg))
                    If org Is Nothing Then
                        zapisLogovyRiadok(True, $"Riadok {riadok}: {cislo} - nenájdená organizácia {nazovOrg}")
                    Else
                        pripad.Organizacia = org
                        Dim nazovPrev As String = GetCellValue(sheet, riadok, colPrevadzka)
                        ' The operation is looked up only under the organization just found, by
                        ' its name.
                        If Not String.IsNullOrEmpty(nazovPrev) Then pripad.Prevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Organizacia = ? AND Nazov = ?", org, nazovPrev))
                    End If
                End If

                Dim zodpovedny As String = GetCellValue(sheet, riadok, colZodpovedny)
                If Not String.IsNullOrEmpty(zodpovedny) Then
                    ' The responsible user is matched by LoginMeno. If no user matches, this is
                    ' logged, Zodpovedny is left as it was, and the row is still saved.
                    Dim uziv As tUzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", zodpovedny))
                    If uziv IsNot Nothing Then pripad.Zodpovedny = uziv Else zapisLogovyRiadok(True, $"Riadok {riadok}: {cislo} - nenájdený používateľ {zodpovedny}")
                End If

                Dim datum As String = GetCellValue(sheet, riadok, colDatum)
                ' Each date is converted by GetCDate only when its cell is non-empty, so a blank
                ' cell keeps the stored date.
                If Not String.IsNullOrEmpty(datum) Then pripad.Datum = GetCDate(datum)
                Dim datumOtvorenia As String = GetCellValue(sheet, riadok, colDatumOtvorenia)
                If Not String.IsNullOrEmpty(datumOtvorenia) Then pripad.DatumOtvorenia = GetCDate(datumOtvorenia)
                Dim datumUzavretia As String = GetCellValue(sheet, riadok, colDatumUzavretia)
                If Not String.IsNullOrEmpty(datumUzavretia) Then pripad.DatumUzavretia = GetCDate(datumUzavretia)
                Dim termin As String = GetCellValue(sheet, riadok, colTermin)
                If Not String.IsNullOrEmpty(termin) Then pripad.Termin = GetCDate(termin)

                pripad.Save()
                uow.CommitChanges()
                pocet += 1
                zapisLogovyRiadok($"Riadok {riadok}: {cislo} - {If(novy, "pridaný", "aktualizovaný")}")
            Next
        End Using

        KoniecLogSubor(pocet, False)
        ukazLogovySubor()
    End Sub

    ''' <summary>
    ''' Sales per month of organizations (ImportXLS/OdbytPoMesiacoch/): one row is organization
    ''' (ICO or name), year, month and sales without VAT. The imported row of that month is
    ''' replaced (Typ = Importovany); rows computed from documents stay as they are.
    ''' </summary>
    Protected Sub ImportXlsOdbytPoMesiacoch(ByVal openFileDialog As OpenFileDialog)
        If Not Otazocka(openFileDialog, "Odbyt po mesiacoch") Then Exit Sub

        Dim xPath As String = "ImportXLS/OdbytPoMesiacoch/"
        Dim xPathCol As String = $"{xPath}Stlpce/"
        If Not SetSheet(openFileDialog, xPath, False) Then Exit Sub
        PripravLogSubor()

        Dim prvyRiadok As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))
        Dim poslednyRiadok As Integer = SheetPocetRiadkov()

        Dim colIco As String = GetNodeValue(xDoc, xPathCol, "Ico")
        Dim colNazovOrg As String = GetNodeValue(xDoc, xPathCol, "NazovOrganizacie")
        Dim colRok As String = GetNodeValue(xDoc, xPathCol, "Rok")
        Dim colMesiac As String = GetNodeValue(xDoc, xPathCol, "Mesiac")
        Dim colTrzba As String = GetNodeValue(xDoc, xPathCol, "TrzbaBezDPH")

        Dim pocet As Integer = 0
        Using uow As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}
            AplikaciaWin.SplashInit(poslednyRiadok, MLString.ml_string(2308, "Import dát z Excelu"), "Odbyt po mesiacoch", String.Empty, True, False)
            For riadok As Integer = prvyRiadok To poslednyRiadok
                Dim ico As String = GetCellValue(sheet, riadok, colIco)
                Dim nazovOrg As String = GetCellValue(sheet, riadok, colNazovOrg)
                ' A row needs an ICO or an organization name to be considered at all.
                If String.IsNullOrEmpty(ico) AndAlso String.IsNullOrEmpty(nazovOrg) Then Continue For
                AplikaciaWin.SplashUpdate($"Organizácia: {ico} {nazovOrg}", String.Empty, riadok, False)

                Dim org As tOrganizacia = Nothing
                ' Like the operations import, this looks the organization up by ICO first and then
                ' by name. It never creates one.
                If Not String.IsNullOrEmpty(ico) Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("ICO = ?", ico))
                If org Is Nothing AndAlso Not String.IsNullOrEmpty(nazovOrg) Then org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Nazov = ?", nazovOrg))
                If org Is Nothing Then
                    zapisLogovyRiadok(True, $"Riadok {riadok}: nenájdená organizácia {ico} {nazovOrg}")
                    Continue For
                End If

                Dim rok As Integer = GetCInt(GetCellValue(sheet, riadok, colRok))
                Dim mesiac As Integer = GetCInt(GetCellValue(sheet, riadok, colMesiac))
                ' A year of 0 or less, or a month outside 1 to 12, is logged and skipped. Example:
                ' 2023/13 is rejected, and so is any value GetCInt turns into 0.
                If rok <= 0 OrElse mesiac < 1 OrElse mesiac > 12 Then
                    zapisLogovyRiadok(True, $"Riadok {riadok}: {org.Nazov} - nesprávny rok/mesiac {rok}/{mesiac}")
                    Continue For
                End If

                ' Only the Importovany row of that organization, year and month is matched. Rows
                ' of another Typ are never found or changed here, so an imported row can sit
                ' beside them.
                Dim odbyt As tOrganizaciaOdbytMesiac = uow.FindObject(Of tOrganizaciaOdbytMesiac)(CriteriaOperator.Parse("Organizacia = ? AND Rok = ? AND Mesiac = ? AND Typ = ?", org, rok, mesiac, tOrganizaciaOdbytMesiac.eOrgOdbytMesiacTyp.Importovany))
                If odbyt Is Nothing Then
                    ' A new row gets both the Organizacia reference and OrganizaciaOid set from
                    ' org.
                    odbyt = New tOrganizaciaOdbytMesiac(uow) With {.Organizacia = org, .OrganizaciaOid = org.Oid, .Rok = rok, .Mesiac = mesiac, .Typ = tOrganizaciaOdbytMesiac.eOrgOdbytMesiacTyp.Importovany}
                End If
                ' TrzbaBezDPH is always overwritten with GetCDec's result, even when the cell is
                ' empty.
                odbyt.TrzbaBezDPH = GetCDec(GetCellValue(sheet, riadok, colTrzba))
                odbyt.Save()
                uow.CommitChanges()
                ' Saved rows are counted but not logged one by one. Only skipped rows and the
                ' closing KoniecLogSubor summary reach the log.
                pocet += 1
            Next
        End Using

        KoniecLogSubor(pocet, False)
        ukazLogovySubor()
    End Sub

End Class
