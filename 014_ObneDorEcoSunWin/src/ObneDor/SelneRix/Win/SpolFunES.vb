' Shared UI helpers for bank and cash-journal payment pairing, follow-up tasks from a task
' template, alert settings, file export and import of grid records, PDF printing of documents, and
' filtering the job lookup by organization. Long operations report through the static
' AplikaciaWin.AktualizujProgress, both directly and as the handler of the ExportImportXpo Priebeh
' event. The PDF helpers never print from the caller's objects directly: they build a uPanelGrid
' bound to a unit of work of their own, reload the document there by Oid, drive the print engine,
' and judge success by whether the target file appears on disk. NastavKolekciuNaZakazke relies on
' NekontrolujOrganizaciu to decide whether the job list is narrowed to the document's
' organization.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Spreadsheet
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering


Namespace Global.ObneDor.EcoSun.Win
Partial Public Module SpolFunES

    ''' <summary>
    ''' Pairs each still-unpaired bank statement item against open balances, one item at a time,
    ''' through one ZapisSaldoHelper instance that is reused for every item.
    ''' </summary>
    Public Sub AutomatickeParovaniePlatieb(oAplikaciaWin As AplikaciaWin, doklad As tBankovyDoklad, ParovatAkZhodaVsCiastka As Boolean, Optional ParovatAkZhodaIdOrgCiastka As Boolean = False)
        Fw.Win.AplikaciaWin.AktualizujProgress("Hromadné párovanie platieb", String.Empty, doklad.Polozky.Count.ToString, -1, False, False)
        Dim pomSaldoHelper As ZapisSaldoHelper = New ZapisSaldoHelper(oAplikaciaWin)
        Dim i As Integer = 0
        ' VS+amount takes priority over organization id+amount, so passing True for both flags
        ' still gives VsCiastka. Example: (False, True) gives IdOrgCiastka, and (False, False)
        ' gives Žiadna.
        Dim eCoParovat As eSaldoParovanieZhoda = If(ParovatAkZhodaVsCiastka, eSaldoParovanieZhoda.VsCiastka, If(ParovatAkZhodaIdOrgCiastka, eSaldoParovanieZhoda.IdOrgCiastka, eSaldoParovanieZhoda.Žiadna))

        For Each polozka As tBankovyDokladPol In doklad.Polozky
            ' The counter grows before the skip checks, so the reported position stays the item's
            ' index in Polozky even when earlier items were skipped.
            i += 1
            ' Items that already carry a payment are left untouched, which makes a second run over
            ' the same statement add nothing for them.
            If polozka.Uhrada IsNot Nothing Then
                Continue For

            End If

            ' prekoci zaznamy bez VS
            If polozka.VS.IsEmpty Then
                Continue For

            End If

            ' pre ParovatAkZhodaIdOrgCiastka se prekoci zaznamy bez vyplnenej Organizacie
            If eCoParovat = eSaldoParovanieZhoda.IdOrgCiastka AndAlso polozka.Organizacia IsNot Nothing AndAlso polozka.Organizacia.IdOrganizacie.IsEmpty Then
                Continue For

            End If

            AplikaciaWin.AktualizujProgress($"Položka výpisu {doklad.CisloDokladu} {i}/{doklad.Polozky.Count}", String.Empty, String.Empty, i, False, False)
            ' NastavDokladPol must come before UrobSaldoAutomaticky, because the helper pairs
            ' whatever item was set last.
            pomSaldoHelper.NastavDokladPol(polozka)
            pomSaldoHelper.UrobSaldoAutomaticky(eCoParovat)

        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    End Sub

    ''' <summary>
    ''' The cash-journal variant hands the whole item list to ZapisSaldoHelper.ParujPolozkyJU. That
    ''' call reports progress through the callback and returns descriptions of the items it could
    ''' not pair.
    ''' </summary>
    Public Sub AutomatickeParovaniePlatiebJU(oAplikaciaWin As AplikaciaWin, doklad As tPenaznyDennikDoklad, ParovatAkZhodaVsCiastka As Boolean, Optional ParovatAkZhodaIdOrgCiastka As Boolean = False)
        Fw.Win.AplikaciaWin.AktualizujProgress("Hromadné párovanie platieb", String.Empty, doklad.Polozky.Count.ToString, -1, False, False)
        Dim eCoParovat As eSaldoParovanieZhoda = If(ParovatAkZhodaVsCiastka, eSaldoParovanieZhoda.VsCiastka, If(ParovatAkZhodaIdOrgCiastka, eSaldoParovanieZhoda.IdOrgCiastka, eSaldoParovanieZhoda.Žiadna))
        Dim NespParovane As List(Of String)

        Try
            ' The lambda receives the item and its position, and only the position is shown. The
            ' Finally block runs the closing progress call even when pairing throws, and the
            ' exception then propagates before the warning below.
            NespParovane = ZapisSaldoHelper.ParujPolozkyJU(doklad.Polozky.Cast(Of tPenaznyDennik), oAplikaciaWin, eCoParovat, Sub(polozka, pozicia) Fw.Win.AplikaciaWin.AktualizujProgress($"Položka výpisu {doklad.CisloDokladu} {pozicia}/{doklad.Polozky.Count}", String.Empty, String.Empty, pozicia, False, False))

        Finally
            Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        End Try

        ' A single warning lists every unpaired item, one per line, instead of one message per
        ' item.
        If NespParovane.Count > 0 Then
            Fw.Win.Info.Vystraha({"Niektoré položky zostali nespárované:" & Environment.NewLine & String.Join(Environment.NewLine, NespParovane)})

        End If

    End Sub

    ''' <summary>
    ''' After a task is finished, decides which of up to four follow-up tasks its template should
    ''' create, lets the task create them, and optionally commits the task's unit of work. With no
    ''' template helper, nothing happens.
    ''' </summary>
    Public Sub VytvorPodlaSablonyPoDokonceni(EditUloha As tUloha, commit As Boolean)
        Dim lHelper As UlohaSablonaHelper

        lHelper = EditUloha.DajSablonaHelper
        If lHelper Is Nothing Then
            Exit Sub

        End If

        ' A non-empty either/or question splits the choices: Yes decides only follow-ups 1 and 2,
        ' and No decides only 3 and 4. The other pair's RobitDalsiuUlohu flags are not assigned
        ' here.
        If lHelper.AleboOtazka.IsNotEmpty Then
            If Fw.Win.Info.Yn(lHelper.AleboOtazka) Then
                lHelper.RobitDalsiuUlohu1 = RozhodniUlohu(lHelper.MozeRobitDalsiuUlohu1, lHelper.Otazka1)
                lHelper.RobitDalsiuUlohu2 = RozhodniUlohu(lHelper.MozeRobitDalsiuUlohu2, lHelper.Otazka2)

            Else
                lHelper.RobitDalsiuUlohu3 = RozhodniUlohu(lHelper.MozeRobitDalsiuUlohu3, lHelper.Otazka3)
                lHelper.RobitDalsiuUlohu4 = RozhodniUlohu(lHelper.MozeRobitDalsiuUlohu4, lHelper.Otazka4)

            End If

        Else
            lHelper.RobitDalsiuUlohu1 = RozhodniUlohu(lHelper.MozeRobitDalsiuUlohu1, lHelper.Otazka1)
            lHelper.RobitDalsiuUlohu2 = RozhodniUlohu(lHelper.MozeRobitDalsiuUlohu2, lHelper.Otazka2)
            lHelper.RobitDalsiuUlohu3 = RozhodniUlohu(lHelper.MozeRobitDalsiuUlohu3, lHelper.Otazka3)
            lHelper.RobitDalsiuUlohu4 = RozhodniUlohu(lHelper.MozeRobitDalsiuUlohu4, lHelper.Otazka4)

        End If

        ' Creation needs the RobitDalsiuUlohu flags set above. Committing afterwards makes the new
        ' tasks part of the same save when commit is True.
        EditUloha.VytvorUlohyPoDokonceni(lHelper)

        If commit Then
            EditUloha.uow.CommitChanges()

        End If


        lHelper.Dispose()

    End Sub

    ''' <summary>
    ''' Turns a template setting into a yes/no answer. Otázka asks the user, Áno is always yes, and
    ''' every other value means no without asking.
    ''' </summary>
    Public Function RozhodniUlohu(MozeRobitDalsiuUlohu As eRobitDalsiuUlohu, otazka As String) As Boolean
        Dim lRobitDalsiuUlohu = False

        If MozeRobitDalsiuUlohu = eRobitDalsiuUlohu.Otázka Then
            lRobitDalsiuUlohu = Fw.Win.Info.Yn(otazka)
        ElseIf MozeRobitDalsiuUlohu = eRobitDalsiuUlohu.Áno Then
            lRobitDalsiuUlohu = True

        Else
            lRobitDalsiuUlohu = False

        End If

        Return lRobitDalsiuUlohu

    End Function

    ''' <summary>
    ''' Applies the hot-track and HTML-text flags and returns the previous pair. Passing that
    ''' returned tuple back in restores the alert's earlier state.
    ''' </summary>
    Public Function ZmenNastavenieAlert(alert As DevExpress.XtraBars.Alerter.AlertControl, hodnoty As Tuple(Of Boolean, Boolean)) As Tuple(Of Boolean, Boolean)
        Dim lPredchadzajuceHodnoty = New Tuple(Of Boolean, Boolean)(alert.AllowHotTrack, alert.AllowHtmlText)

        alert.AllowHotTrack = hodnoty.Item1
        alert.AllowHtmlText = hodnoty.Item2

        Return lPredchadzajuceHodnoty

    End Function

    ''' <summary>
    ''' Exports the records the user picks from the panel to a file through ExportImportXpo. Every
    ''' check that fails shows a message and stops before anything is written.
    ''' </summary>
    Public Sub ExportDoSuboru(typ As Type, panel As uPanelGrid)

        Dim lData = CType(panel.oAplikaciaData, AplikaciaDataSelnerix)
        Dim lNazovTabulky = panel.oAplikaciaData.NazovTabulky(panel.Uow, typ, eTypSlova.Nominativ)
        ' The default file name is the entity type's name plus .db, e.g. a type named tTovar
        ' suggests tTovar.db.
        Dim lPredvolenyNazov As String = $"{typ.Name}.db"
        Dim formVyberSuboru As FormVyberSuborExport = New FormVyberSuborExport(panel.oAplikaciaWin, panel.FindForm, CType(panel.Uow, UnitOfWorkSelneRix), panel, $"Export údajov tabuľky {lNazovTabulky} do súboru", "Exportovať", lPredvolenyNazov)

        If formVyberSuboru.ShowDialogSun(panel) = DialogResult.Cancel Then
            Exit Sub

        End If

        ' The dialog's choice decides which grid records are taken. A Nothing result is treated as
        ' having no data.
        Dim oznaceneZaznamy = panel.DajOznacene(formVyberSuboru.Vyber, Nothing)

        If oznaceneZaznamy Is Nothing Then
            Fw.Win.Info.Zakaz({"Žiadne dáta pre export"})
            Exit Sub

        End If

        Dim lVybranySubor As String = formVyberSuboru.Subor
        Dim lFiInfoSubor As IO.FileInfo

        ' The FileInfo constructor throws on malformed paths. Catching that here turns a bad path
        ' into a message instead of an unhandled exception.
        Try
            lFiInfoSubor = New IO.FileInfo(lVybranySubor)
        Catch ex As Exception
            Fw.Win.Info.Zakaz({$"Neplatná cesta alebo názov súboru pre export: {lVybranySubor}"})
            Exit Sub

        End Try

        If Not My.Computer.FileSystem.DirectoryExists(lFiInfoSubor.DirectoryName) Then
            Fw.Win.Info.Zakaz({$"Cieľový priečinok {lFiInfoSubor.DirectoryName} neexistuje"})
            Exit Sub

        End If

        If Not Subory.JeKorektnaCestaNazovSuboru(lVybranySubor) Then
            Fw.Win.Info.Zakaz({$"Neplatný názov súboru pre export: {lVybranySubor}"})
            Exit Sub

        End If

        ' An existing target file needs an explicit confirmation that mentions it, while a new
        ' file only needs a confirmation of the record count.
        If lFiInfoSubor.Exists Then
            If Not Fw.Win.Info.Yn($"Súbor pre export: {lVybranySubor} už existuje.",
                               $"Pokračovať a exportovať {oznaceneZaznamy.Count} záznamov?") Then
                Exit Sub

            End If

        Else
            If Not Fw.Win.Info.Yn($"Exportovať {oznaceneZaznamy.Count} záznamov") Then
                Exit Sub

            End If

        End If

        Dim lExportImport = New ExportImportXpo(lData)
        ' The handler is attached only for the duration of the export, so progress events reach
        ' the shared progress display.
        AddHandler lExportImport.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        ' The export result is a tuple, and only its first item, the success flag, is used here.
        Dim lExportOK = lExportImport.ExportDoSuboru(typ, oznaceneZaznamy.Cast(Of XPObjectObneDor).ToList, lVybranySubor).Item1
        RemoveHandler lExportImport.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        If lExportOK Then
            If Fw.Win.Info.Yn("Export bol dokončený", "Otvoriť cieľový priečinok?") Then
                Systemove.OtvorPriecinok(New IO.FileInfo(lVybranySubor).DirectoryName, ProcessWindowStyle.Normal)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Imports records of the given type from a chosen file and refreshes the grid. The
    ''' confirmation comes only after the file is known to exist.
    ''' </summary>
    Public Sub ImportZoSuboru(typ As Type, panel As uPanelGrid)
        Dim lData = CType(panel.oAplikaciaData, AplikaciaDataSelnerix)
        Dim lNazovTabulky = panel.oAplikaciaData.NazovTabulky(panel.Uow, typ, eTypSlova.Nominativ)
        Dim formVyberSuboru As FormVyberSuborImport = New FormVyberSuborImport(panel.oAplikaciaWin, panel.FindForm, CType(panel.Uow, UnitOfWorkSelneRix), panel, $"Import údajov tabuľky {lNazovTabulky} zo súboru", "Import")

        If formVyberSuboru.ShowDialogSun(panel) = DialogResult.Cancel Then
            Exit Sub

        End If

        Dim lVybranyImportovanySubor As String = formVyberSuboru.Subor

        If Not IO.File.Exists(lVybranyImportovanySubor) Then
            Fw.Win.Info.Zakaz({$"Súbor {lVybranyImportovanySubor} neexistuje"})
            Exit Sub

        End If

        Dim lExportImport = New ExportImportXpo(lData)

        If Not Fw.Win.Info.Yn($"Importovať dáta zo súboru {lVybranyImportovanySubor}?") Then
            Exit Sub

        End If

        AddHandler lExportImport.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim lImportovaneZaznamy = lExportImport.ImportZoSuboru(typ, lVybranyImportovanySubor)
        RemoveHandler lExportImport.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        ' Item1 is the success flag and Item2 the imported count. The grid is refreshed whether or
        ' not the import succeeded.
        If lImportovaneZaznamy.Item1 Then
            Fw.Win.Info.Oznam($"Bolo importovaných {lImportovaneZaznamy.Item2} záznamov")

        End If
        panel.RefreshGrid()

    End Sub

    ''' <summary>
    ''' Collects plain values from the panel and document on the calling thread, namely types,
    ''' services and the document's Oid, and passes only those into the background task, so no live
    ''' persistent object is used off its thread.
    ''' </summary>
    Public Function AutomatGenerovaniePDF_v2_Async(panel As uPanelGrid, idTlacovky As Integer, doklad As tDoklad) As Threading.Tasks.Task(Of IO.FileInfo)

        Dim appWin = panel.oAplikaciaWin
        Dim appData = panel.oAplikaciaData
        Dim objType = panel.PomObjectType
        Dim lDokType = doklad.GetType
        Dim lDokOID = CType(doklad, XPObjectBase).Oid
        Dim lGridType As Type = panel.GetType
        Return Threading.Tasks.Task.Run(Function()
                                            Return CestaPDF_Zmen(lGridType, appWin, idTlacovky, appData, objType, lDokType, lDokOID)
                                        End Function)

    End Function

    ' AutomatGenerovaniePDF_v2_Async's worker: only plain values cross the thread, so the panel (of the caller's type)
    ' and the document are made again here on a unit of work of their own, then printed to PDF as on the calling thread.
    Private Function CestaPDF_Zmen(lGridType As Type, appWin As AplikaciaWin, idTlacovky As Integer, appData As ObneDor.Fw.Data.AplikaciaData, objType As Type, lDokType As Type, lDokOID As Object) As IO.FileInfo
        ' The unit of work is disposed when the worker returns, so the FileInfo is the only result
        ' that outlives it.
        Using uow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(CType(appData, ObneDor.EcoSun.Data.AplikaciaDataEcosun))
            ' Activator.CreateInstance needs a public parameterless constructor on the caller's
            ' panel type.
            Dim panel = CType(Activator.CreateInstance(lGridType), uPanelGrid)
            panel.oAplikaciaWin = appWin
            panel.oAplikaciaData = appData
            panel.Uow = uow
            panel.PomObjectType = objType
            ' If the Oid no longer resolves in this unit of work, GetObjectByKey yields Nothing
            ' and AutomatGenerovaniePDF_v2 returns Nothing.
            Return AutomatGenerovaniePDF_v2(panel, idTlacovky, CType(uow.GetObjectByKey(lDokType, lDokOID), ObneDor.EcoSun.Data.tDoklad))
        End Using
    End Function

    ''' <summary>
    ''' Prints one document to a PDF in the temp folder by giving the print engine a one-item
    ''' collection, then waits for the file to appear. The returned FileInfo may point to a file
    ''' that does not exist, so callers should check Exists.
    ''' </summary>
    Function AutomatGenerovaniePDF_v2(panel As uPanelGrid, idTlacovky As Integer, doklad As tDoklad, Optional rozlozenieReportu As String = Nothing) As IO.FileInfo

        If doklad Is Nothing Then
            Return Nothing
        End If

        ' The panel is re-initialized over a collection holding only this document, and the print
        ' parameters below select every grid record (Vsek), so exactly this document is printed.
        Dim lDokladColl As XPCollectionSun = New XPCollectionSun(doklad.uow, doklad.GetType, False)
        lDokladColl.Add(doklad)
        panel.InitAsParent(lDokladColl, Nothing, panel.oAplikaciaWin, False, False, Nothing)
        Dim lCestaZakladna = panel.oAplikaciaData.Cesty.Temp
        Dim lNazovSuboruZaklad As String = "Doklad"

        ' The type test is exact, so subclasses of these types keep the name "Doklad". Example: a
        ' tDokladVE with FA set and CisloFa 2024015 gives "FA 2024015.pdf", and without FA its
        ' Cislo is used after "DL ".
        If GetType(tDokladVE) = doklad.GetType OrElse GetType(tDokladPE) = doklad.GetType Then
            Dim ddoklad = CType(doklad, tDokladFS)

            If ddoklad.FA Then
                lNazovSuboruZaklad = $"FA {ddoklad.CisloFa}"

            Else
                lNazovSuboruZaklad = $"DL {ddoklad.Cislo}"

            End If

        ElseIf GetType(tDokladOPF) = doklad.GetType Then
            Dim ddoklad = CType(doklad, tDokladOPF)

            If ddoklad.OBJ Then
                lNazovSuboruZaklad = $"OBJ {ddoklad.CisloOBJ}"

            Else
                lNazovSuboruZaklad = $"PF {ddoklad.CisloPF}"

            End If
        End If

        Dim lCestaSuboru = IO.Path.Combine(lCestaZakladna, $"{lNazovSuboruZaklad}.pdf")

        Dim param = New paramPreTlacak With {.CoeAkeZaznamyGridu = eAkeZaznamyGridu.Vsek, .coRobit = eTypCoTlacak.PDF, .CestaPreGenerovaniePDF = lCestaZakladna, .NazovSuboru = lNazovSuboruZaklad, .AkuVlastnuZostavu = rozlozenieReportu}

        ' A stale file from an earlier run is removed only when a custom report layout is given.
        ' Otherwise an existing file with the same name ends the wait below at once.
        If rozlozenieReportu IsNot Nothing AndAlso IO.File.Exists(lCestaSuboru) Then
            IO.File.Delete(lCestaSuboru)
        End If

        MostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(panel.oAplikaciaWin, idTlacovky, panel, param, eAplikaciaTyp.Oasis)

        ' Polls every 100 ms and gives up after one minute. Now is wall-clock time, so a clock
        ' change during the wait changes how long it actually waits.
        Dim ZaciatokCakania = Now
        Dim CakajMin As TimeSpan = TimeSpan.FromMinutes(1)

        While True
            Dim FI = New IO.FileInfo(lCestaSuboru)

            If FI.Exists Then
                Exit While
            End If

            If ((Now - ZaciatokCakania) > CakajMin) Then
                Exit While
            End If

            Threading.Thread.Sleep(100)
        End While

        Return New IO.FileInfo(lCestaSuboru)

    End Function

    ''' <summary>
    ''' Prints a delivery note (tDokladVE) to PDF and reports through pCestaPDF where the file was
    ''' meant to go. The path is filled in before the DL check, so it is set even when False is
    ''' returned later.
    ''' </summary>
    Public Function AutomatGenerovaniePDF_DL(pDoklad As tDokladVE, pPanel As uPanelGrid, pReportIndex As Integer, ByRef pCestaPDF As String) As Boolean

        pCestaPDF = String.Empty

        If pDoklad Is Nothing OrElse pPanel Is Nothing Then
            Return False
        End If

        ' An empty configured PDF folder falls back to the application's temp folder.
        Dim lCestaZakladna = CType(pPanel.oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.CestaPreGenerovaniePDF

        If lCestaZakladna.IsEmpty Then
            lCestaZakladna = CType(pPanel.oAplikaciaData, AplikaciaDataSelnerix).Cesty.TempAplikacia
        End If

        pCestaPDF = IO.Path.Combine(lCestaZakladna, $"Výdajka {CType(pDoklad, tDokladFS).Cislo}.pdf")

        ' Printing runs on a fresh unit of work, with a temporary grid that presents itself to the
        ' print engine as "uPanelGridVe" and preselects the requested report.
        Using uow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(CType(pDoklad.uow, UnitOfWorkSun).AplikaciaData)
            Dim lUPGridTemp = New uPanelGrid()
            lUPGridTemp.oAplikaciaWin = pPanel.oAplikaciaWin
            lUPGridTemp.Uow = uow
            lUPGridTemp.NahradnyTypPreTlacak = "uPanelGridVe"
            lUPGridTemp.defVolbaTlacak = pReportIndex
            lUPGridTemp.PomObjectType = GetType(tDokladVE)

            Dim neuplnyDoklad = CType(uow.GetObjectByKey(Of tDokladVE)(CType(pDoklad, XPObjectBase).Oid), tDokladVE)

            ' The document is reloaded in the new unit of work. A document that is missing there
            ' or not flagged as a delivery note (DL) is not printed.
            If neuplnyDoklad Is Nothing OrElse Not CType(neuplnyDoklad, tDokladFS).DL Then
                Return False
            End If

            VytlacDokladAkoPDF(pReportIndex, lUPGridTemp, pCestaPDF, neuplnyDoklad)
        End Using

        ' Success means only that a file exists at the expected path after printing.
        Return My.Computer.FileSystem.FileExists(pCestaPDF)

    End Function

    ''' <summary>
    ''' Prints an order (tDokladOVPFD) to PDF in the same way as AutomatGenerovaniePDF_DL, using
    ''' "uPanelGridOVPFD" as the printing grid type and naming the file after CisloOBJ. There is no
    ''' DL-style check here.
    ''' </summary>
    Public Function AutomatGenerovaniePDF_OBJV(pDoklad As tDokladOVPFD, appWin As AplikaciaWin, pReportIndex As Integer, ByRef pCestaPDF As String) As Boolean

        pCestaPDF = String.Empty

        If pDoklad Is Nothing Then
            Return False
        End If

        Dim lCestaZakladna = CType(appWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.CestaPreGenerovaniePDF

        If lCestaZakladna.IsEmpty Then
            lCestaZakladna = CType(appWin.AplikaciaData, AplikaciaDataSelnerix).Cesty.TempAplikacia
        End If

        pCestaPDF = IO.Path.Combine(lCestaZakladna, $"OV {CType(pDoklad, tDokladOPF).CisloOBJ}.pdf")

        Using uow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(CType(pDoklad.uow, UnitOfWorkSun).AplikaciaData)
            Dim lUPGridTemp = New uPanelGrid()
            lUPGridTemp.oAplikaciaWin = appWin
            lUPGridTemp.Uow = uow
            lUPGridTemp.NahradnyTypPreTlacak = "uPanelGridOVPFD"
            lUPGridTemp.defVolbaTlacak = pReportIndex
            lUPGridTemp.PomObjectType = GetType(tDokladOVPFD)

            Dim neuplnyDoklad = CType(uow.GetObjectByKey(Of tDokladOVPFD)(CType(pDoklad, XPObjectBase).Oid), tDokladOVPFD)

            VytlacDokladAkoPDF(pReportIndex, lUPGridTemp, pCestaPDF, neuplnyDoklad)

            ' The print event is raised on the caller's document, not on the copy reloaded into
            ' the local unit of work.
            CType(pDoklad, tDokladOPF).VyrobUdalost(eUdalostZaznamu.Tlac, eUdalostZaznamuTyp.Vytvorenie, String.Empty)
        End Using

        Return My.Computer.FileSystem.FileExists(pCestaPDF)

    End Function

    ''' <summary>
    ''' Sets the job lookup's filter for the current organization and document. The job already
    ''' chosen, taken first from the parent item and then from the document, is always OR-ed in so
    ''' it stays selectable even if it would be filtered out.
    ''' </summary>
    Public Sub NastavKolekciuNaZakazke(lOrganizacia As tOrganizacia, pBSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad, EditDoklad As tDoklad)
        If pBSearchLookUpEditZakazka IsNot Nothing Then
            Dim ks As tPripad = TryCast(pBSearchLookUpEditZakazka.ParentObject, tPol)?.Zakazka

            If ks Is Nothing Then
                ks = EditDoklad?.Zakazka

            End If

            Dim op As tPripad = ks

            If lOrganizacia IsNot Nothing Then
                ' With ObneDorDat, completed jobs are listed too.
                If lOrganizacia.AplikaciaDataSelneRix.SpolocneAppData.ObneDorDat Then
                    pBSearchLookUpEditZakazka.UpdateWhere(CriteriaOperator.Parse("(SledovatAkoZakazku = True) Or Oid=?", op?.Oid))

                ElseIf NekontrolujOrganizaciu(EditDoklad) Then
                    pBSearchLookUpEditZakazka.UpdateWhere(CriteriaOperator.Parse("(Dokoncene != True And SledovatAkoZakazku = True) Or Oid=?", op?.Oid))

                Else
                    pBSearchLookUpEditZakazka.UpdateWhere(CriteriaOperator.Parse(Nothing))
                    pBSearchLookUpEditZakazka.UpdateWhere(CriteriaOperator.Parse("((Organizacia.Oid = ? Or isnull(Organizacia)) And Dokoncene != True And SledovatAkoZakazku = True) Or Oid=?", lOrganizacia.Oid, op?.Oid))

                End If

            Else
                ' With no document, the null-propagated condition is Nothing, which VB treats as
                ' False, so the open-jobs filter below is used.
                If EditDoklad?.AplikaciaDataSelneRix.SpolocneAppData.ObneDorDat Then
                    pBSearchLookUpEditZakazka.UpdateWhere(CriteriaOperator.Parse("(SledovatAkoZakazku = True) Or Oid=?", op?.Oid))

                Else
                    pBSearchLookUpEditZakazka.UpdateWhere(CriteriaOperator.Parse(Nothing))
                    pBSearchLookUpEditZakazka.UpdateWhere(CriteriaOperator.Parse("(Dokoncene != True And SledovatAkoZakazku = True) Or Oid=?", op?.Oid))

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns True when the organization should not limit the job list: for any movement type
    ''' other than PE or VE, and for PE or VE whose type is set and does not ask for an
    ''' organization.
    ''' </summary>
    Public Function NekontrolujOrganizaciu(EditDoklad As tDoklad) As Boolean

        ' A PE or VE document with no Typ falls through both checks and returns False, so the
        ' organization filter applies.
        If (EditDoklad.Tpoh = eTpoh.PE Or EditDoklad.Tpoh = eTpoh.VE) Then
            Dim typ = EditDoklad.Typ

            If typ IsNot Nothing AndAlso Not typ.ZadavatOrganizaciu Then
                Return True

            End If

        End If

        If EditDoklad.Tpoh <> eTpoh.PE And EditDoklad.Tpoh <> eTpoh.VE Then
            Return True

        End If

        Return False

    End Function

End Module
End Namespace
