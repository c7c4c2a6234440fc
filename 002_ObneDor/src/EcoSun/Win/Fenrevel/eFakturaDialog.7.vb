' Imports Peppol (UBL) e-invoices into documents and exports documents to Peppol XML, reporting
' progress through the form's progress bar and results list. Imports come either from XML files in
' ZoznamSuborovPreImport, which become issued documents, or from received eFaktura records in the
' approved or posted state. Each file or record gets its own UnitOfWorkEcoSun, so a failure only
' rolls back that item and is logged as "Chyba" while the loop goes on. Exports convert and
' validate each document, write only the valid ones to the export folder, and record each written
' file on the document's sent-eFaktura record; sending goes through EfakturyOdoslanieWin instead.
' Generated PDFs are attached to documents under one fixed file name, which is updated in place on
' repeat runs.
Option Compare Text

Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Peppol
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports System.Xml

Namespace EcoSun.Win.Fenrevel
Partial Public Class eFakturaDialog
    Inherits bXtraForm

#Region "RES Properties"
#End Region

    '------------------------------------------------------'
    '                     EFAKTURA                         '
    '------------------------------------------------------'

    ''' <summary>
    ''' Importovanie zadaných XML súborov do vystavených dokladov. Tu netreba Odosielik, ... Stačí len uložiť na disk.
    ''' </summary>
    ''' <param name="params"></param>
    Private Sub ImportujXmlDoVystavenych(ByVal params As PeppolParams)
        'Zapiač OK do ListOknaAkWin
        ZapisListInicializacia("Import eFaktúra XML do vystavených", "Priebeh spracovania:", True) 'Pozícia, šírka, .. TRUE: Zobrazí list hneď ako ho vytvorí

        ' The Peppol converter is built once and reused for every file; no optional export fields
        ' are needed for import.
        Dim lPeppol As New Peppol(params, Nothing)

        ' The progress maximum is the file count, and lPosun gives the 1-based position; for
        ' example, the third of five files shows 3 of 5.
        ZapisProgressInicializacia("Importovanie XML do vystavených faktúr", ZoznamSuborovPreImport.Count)

        Try
            Dim lPosun% = 0

            For Each lFileItem In ZoznamSuborovPreImport

                lPosun += 1

                'Do stavového riadku Progresu zapíšem, akú faktúru spracovávam
                ZapisProgress($"Importovanie {lFileItem.Item2}", lPosun)

                Try
                    Dim lCelyPathk As String = IO.Path.Combine(lFileItem.Item1, lFileItem.Item2)

                    ' The XML is loaded with no resolver and with DTD processing prohibited, so a
                    ' file that contains a DTD makes Load throw, and the per-file Catch logs it.
                    ' PreserveWhitespace keeps the text exactly as it is on disk, and OuterXml
                    ' later hands that text to the converter.
                    Dim lXmlDocument As New XmlDocument With
                    {
                        .PreserveWhitespace = True,
                        .XmlResolver = Nothing
                    }

                    Dim lXmlSettings As New XmlReaderSettings With
                    {
                        .DtdProcessing = DtdProcessing.Prohibit,
                        .XmlResolver = Nothing
                    }

                    Using lXmlReader = System.Xml.XmlReader.Create(lCelyPathk, lXmlSettings)
                        lXmlDocument.Load(lXmlReader)
                    End Using

                    ' Everything for one file is created in this unit of work, so if any step
                    ' before CommitChanges throws, the Using block disposes it uncommitted and
                    ' nothing from that file is saved.
                    Using lUow As New UnitOfWorkEcoSun(ADE)
                        Dim lNastavenia As New PeppolPrijatyDokladNastavenie

                        With lNastavenia
                            .Uow = lUow
                            ' Both the invoice type and the credit note type are read from the
                            ' same FA lookup; only the advance invoice type comes from the PDF
                            ' lookup.
                            .TypPrijatejFaktury = TryCast(BLookUpEditImportTypDokladuFA.EditValue, tDokladTyp)
                            .TypPrijatehoDobropisu = TryCast(BLookUpEditImportTypDokladuFA.EditValue, tDokladTyp)
                            .TypPrijatejPreddavkovejFaktury = TryCast(BLookUpEditImportTypDokladuPDF.EditValue, tDokladTyp)
                            .ZakladatKarty = BCheckEditImportZakladatKarty.Checked
                            .ZakladatOrganizacie = BCheckEditImportZakladatOrganizacie.Checked
                            .CielovySklad = TryCast(BLookUpEditImportovatDoSkladu.EditValue, tSklad)
                            .PredvolenyKatalog = TryCast(BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.EditValue, tKatalog)
                            .NazovPolozkyPodlaXml = BCheckEditImportPolNazovPodlaXml.Checked
                        End With

                        Dim lDoklad As tDoklad = lPeppol.KonvertujVystavenyDoklad(lXmlDocument.OuterXml, lNastavenia)

                        Dim lPriloha = New tPrilohaRocna(lUow)
                        Dim lFileInfo = New IO.FileInfo(lCelyPathk)
                        ' The source XML is attached to the new document, using the file's
                        ' creation time as the attachment date.
                        Call PridajPrilohu.NaplnPrilohuZoSuboru(lCelyPathk, "Peppol BIS 3 XML - import do vystavených", lFileInfo.CreationTime, False, lPriloha, lFileInfo, ADE, False, False)
                        ' DirectCast assumes the converter returns a tDokladFS. Any other type
                        ' throws here, and that is reported as a failed file.
                        DirectCast(lDoklad, tDokladFS).Prilohy.Add(lPriloha)

                        ' A single commit saves the document and its attachment together.
                        lUow.CommitChanges()

                        For Each lInfo In lNastavenia.InformacieImportu
                            ZapisListRiadok(ErrorType.Information, lFileItem.Item2, lInfo)
                        Next

                    End Using 'Uow 

                    ' An empty message line ends each file's block of entries in the results list.
                    ZapisListRiadok(ErrorType.Information, lFileItem.Item2, String.Empty)

                    Call ZapisListVysledok("OK")

                Catch ex As Exception
                    Call ZapisListRiadok(ErrorType.Critical, $"Import XML {lFileItem.Item2} zlyhal", ex.GetBaseException.Message)

                    Call ZapisListVysledok("Chyba")
                End Try 'Na konci faktúry

                ' DoEvents lets the progress bar and list repaint between files.
                Application.DoEvents()

            Next 'lFileName
        Finally
            ' This Finally runs even if the loop itself throws, so the progress bar is always
            ' closed, the grid reloaded and the file lists cleared before the results list is
            ' shown as a dialog.
            ZapisProgressKoniec()

            PanelGrid.RefreshGrid()

            VycistiZoznamSuborovNaExportAImport()

            Info.ListShowDialog(False)

        End Try 'Import hlavička

    End Sub

    ''' <summary>
    ''' Importovanie zadaných eFaktúr ako doklady (Vydané, Prijaté)
    ''' </summary>
    ''' <param name="params"></param>
    Private Sub ImportujEFakturyDoFaktur(ByVal params As PeppolParams)
        ' The method returns before the results list is opened if there is nothing to import or no
        ' document type is chosen.
        Dim lDoklady As List(Of tEfakturaPrijata) = DajDokladyNaImport()

        If lDoklady.Count = 0 Then
            Info.Zakaz("Žiadne prijaté eFaktúry nie sú pripravené na import")
            Return
        End If

        Dim lTypDokladPrijataEFA As tDokladTyp = TryCast(BLookUpEditImportTypDokladuFA.EditValue, tDokladTyp)
        Dim lTypDokladPrijataPDF As tDokladTyp = TryCast(BLookUpEditImportTypDokladuPDF.EditValue, tDokladTyp)
        ' Either type alone is enough; a missing type is passed on as Nothing in the settings.
        If lTypDokladPrijataEFA Is Nothing AndAlso lTypDokladPrijataPDF Is Nothing Then
            Info.Zakaz("Nie je zvolený typ dokladu pre prijatú eFaktúru ani prijatú preddavkovú eFaktúru")
            Return
        End If

        ' This option is read once before the loop, while the other options are read again for
        ' each document.
        Dim lZakaldatOrganziacie = BCheckEditImportZakladatOrganizacie.Checked

        'Zapiač OK do ListOknaAkWin
        ZapisListInicializacia("Import prijatých eFaktúr", "Priebeh spracovania:", True) 'Pozícia, šírka, .. TRUE: Zobrazí list hneď ako ho vytvorí
        Info.OknoList.StartPosition = FormStartPosition.CenterScreen
        Info.OknoList.ShowInTaskbar = True
        Info.ListShow(True)
        Application.DoEvents()

        Dim lPeppol As New Peppol(params, Nothing)

        Dim lPocitadlo As Integer = 0

        ZapisProgressInicializacia("Importovanie prijatých eFaktúr do faktúr", lDoklady.Count)
        Try
            For Each lEFakturaPrijata As tEfakturaPrijata In lDoklady
                lPocitadlo += 1

                ZapisProgress($"Importovanie dokladu {lEFakturaPrijata.CisloDokladu}", lPocitadlo)

                Try
                    Dim lData As New List(Of String)

                    Using lUow As New UnitOfWorkEcoSun(ADE)

                        ' The record is reloaded by Oid in a fresh unit of work, so its state is
                        ' checked as saved, not as held in the list. A record that was deleted or
                        ' has left the approved or posted state is rejected, and that one document
                        ' is reported as failed.
                        Dim lKontrolaEFaktura = lUow.GetObjectByKey(Of tEfakturaPrijata)(lEFakturaPrijata.Oid)
                        If lKontrolaEFaktura Is Nothing Then
                            Throw New InvalidOperationException("Prijatá eFaktúra už neexistuje.")
                        End If

                        If lKontrolaEFaktura.Stav <> eFakturaStavPrijatia.Schvalene AndAlso lKontrolaEFaktura.Stav <> eFakturaStavPrijatia.Zauctovane Then
                            Throw New InvalidOperationException("Prijatá eFaktúra už nie je pripravená na import.")
                        End If

                        lKontrolaEFaktura.OverSchvaleniePreImport()

                        Dim lNastavenia As New PeppolPrijatyDokladNastavenie With
                        {
                            .Uow = lUow,
                            .TypPrijatejFaktury = lTypDokladPrijataEFA,
                            .TypPrijatehoDobropisu = lTypDokladPrijataEFA,
                            .TypPrijatejPreddavkovejFaktury = lTypDokladPrijataPDF,
                            .EfakturaPrijata = lKontrolaEFaktura,
                            .DatumPrijatia = If(lKontrolaEFaktura.DatumPrijatia = Date.MinValue, Date.Now, lKontrolaEFaktura.DatumPrijatia),
                            .ZakladatKarty = BCheckEditImportZakladatKarty.Checked,
                            .ZakladatOrganizacie = lZakaldatOrganziacie,
                            .KartyHladatPodlaCislaKartyPartnera = BCheckEditImportKartyHladatPodlaCislaKartyPartnera.Checked,
                            .CielovySklad = TryCast(BLookUpEditImportovatDoSkladu.EditValue, tSklad),
                            .PredvolenyKatalog = TryCast(BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.EditValue, tKatalog),
                            .NazovPolozkyPodlaXml = BCheckEditImportPolNazovPodlaXml.Checked
                        }

                        lPeppol.KonvertujDoklad(Peppol.DajXmlObsahPrijatejEfaktury(lKontrolaEFaktura), lNastavenia)

                        lUow.CommitChanges()

                        ' Messages are copied out only after a successful commit and written after
                        ' the unit of work is disposed, so a failed commit logs just the error
                        ' line.
                        lData.AddRange(lNastavenia.InformacieImportu)
                    End Using

                    For Each lInfo In lData
                        ZapisListRiadok(ErrorType.Information, $"Doklad {lEFakturaPrijata.CisloDokladu}", lInfo)
                    Next

                    ZapisListRiadok(ErrorType.Information, $"Doklad {lEFakturaPrijata.CisloDokladu}", String.Empty)

                    Call ZapisListVysledok("OK")

                Catch ex As Exception
                    Call ZapisListRiadok(ErrorType.Critical, $"Import dokladu {lEFakturaPrijata.CisloDokladu} zlyhal", ex.GetBaseException.Message)

                    Call ZapisListVysledok("Chyba")
                End Try

                Application.DoEvents()
            Next 'Na konci faktúry

        Finally
            ZapisProgressKoniec()

            PanelGrid.RefreshGrid()

            Info.ListShowDialog(False)

        End Try 'Import hlavička

    End Sub

    ''' <summary>
    ''' Validation returns a pair: Item1 allows the file to be written, and Item2 holds a message.
    ''' The message is collected whether or not the file is written.
    ''' </summary>
    Private Sub ExportujXmlBezOdoslania(ByVal params As PeppolParams, ByVal pPeppolVolitelnePolia As PeppolParamsExportVolitelnePolia, ByVal doklady As List(Of tDokladFS))

        Dim lPeppol As New Peppol(params, pPeppolVolitelnePolia)

        Dim demoRezim As Boolean = ADE.Nastavenia.GlobalOasis.eFakturaDemo

        Dim lHlasky = New List(Of String)
        Dim lZoznamSuborov = New List(Of String)
        Dim lPocetDokladov As Integer = doklady.Count
        Dim lPosun As Integer = 0

        ZapisProgressInicializacia("Vytváranie XML formátom eFaktúry", lPocetDokladov)
        For Each lDoklad In doklady
            lPosun += 1
            ZapisProgress($"Vytváranie XML pre doklad {lDoklad.CisloFa} - {lDoklad.OrganizaciaNazov}", lPosun)

            Dim lXmlContent = lPeppol.KonvertujDoklad(lDoklad)

            Dim lValidacia = lPeppol.Validacia(lXmlContent, lDoklad)
            If lValidacia.Item1 Then
                ' The file name combines the invoice number with a timestamp to the second, so
                ' repeat exports of the same document do not overwrite earlier files.
                Dim lFileName As String = $"FA {lDoklad.CisloFa} {Now.ToString("yyyy-MM-dd_HH-mm-ss")}.xml"
                Dim lFullPath = IO.Path.Combine(Param_Export_PriecinokExport, lFileName)
                lPeppol.Serializuj(lXmlContent, lFullPath)
                ' The file is recorded right after it is written, and that commits the document's
                ' unit of work once per document.
                ZaevidujExportovaneXml(lDoklad, lFullPath, demoRezim)
                lZoznamSuborov.Add(lFullPath)
            End If
            If lValidacia.Item2.IsNotEmpty Then
                lHlasky.Add(lValidacia.Item2)
            End If
        Next

        ' The export list is emptied even when no file was written; in that case the label keeps
        ' its previous text.
        ZoznamSuborovPreExport.Clear()

        Dim lPocetSuboro As Integer = lZoznamSuborov.Count

        If lPocetSuboro > 0 Then

            If lPocetSuboro = 1 Then
                BLabelDragAndDropExport.Text = New IO.FileInfo(lZoznamSuborov.First()).Name
            Else
                ' With several files, the label shows the count with the noun form that
                ' Retazce.Sklonovanie picks for that number.
                BLabelDragAndDropExport.Text = $"[{lPocetSuboro} {Retazce.Sklonovanie(lPocetSuboro, "súborov", "súbor", "súbory")}]"
            End If

            ZoznamSuborovPreExport.AddRange(lZoznamSuborov)
        End If

        ZapisProgressKoniec()

        ' All validation messages are shown together in one text window after the progress bar
        ' closes.
        If lHlasky.Count > 0 Then
            ZapisText("Infomrácie o priebehu", String.Join(vbNewLine, lHlasky))
        End If

    End Sub

    Private Shared Sub ZaevidujExportovaneXml(ByVal doklad As tDokladFS, fullPath As String, demoRezim As Boolean)

        Dim lEFakturaOdoslana As tEfakturaOdoslana = doklad.eFakturaOdoslanie
        ' An existing record is updated only while it is still in the Exportovana state with no
        ' events. Any further progress, or any event, leaves it untouched and adds no attachment.
        If lEFakturaOdoslana IsNot Nothing AndAlso (lEFakturaOdoslana.Stav <> eFakturaStavDorucenia.Exportovana OrElse lEFakturaOdoslana.Udalosti.Count > 0) Then Return

        Dim lPriloha = New tPrilohaRocna(doklad.Uow)
        ' The attachment is created in the document's unit of work before the record is, so both
        ' are saved by the commit at the end.
        Call PridajPrilohu.NaplnPrilohuZoSuboru(fullPath, "Peppol BIS 3 XML - export", lPriloha, False)

        ' On the first export a record is created in the Exportovana state and linked to the
        ' document in both directions.
        If lEFakturaOdoslana Is Nothing Then
            lEFakturaOdoslana = New tEfakturaOdoslana(doklad.Uow)
            lEFakturaOdoslana.CisloDokladu = doklad.CisloFa.ToString
            lEFakturaOdoslana.Stav = eFakturaStavDorucenia.Exportovana
            lEFakturaOdoslana.Doklad = doklad
            doklad.eFakturaOdoslanie = lEFakturaOdoslana
        End If

        lEFakturaOdoslana.DemoRezim = demoRezim
        lEFakturaOdoslana.TypDokladu = tEfakturaOdoslana.DajTypDokladu(doklad)

        lEFakturaOdoslana.Prilohy.Add(lPriloha)

        ' The commit saves the whole unit of work shared by the document, not just the record and
        ' attachment.
        doklad.Uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' The results list is opened before sending and shown as a dialog in Finally. If sending
    ''' throws, the grid is not refreshed and the exception still propagates after the list is
    ''' shown.
    ''' </summary>
    Private Sub OdosliDokladyDoEfakturyRespDoSapi(params As PeppolParams, ByVal pPeppolVolitelnePolia As PeppolParamsExportVolitelnePolia, doklady As List(Of tDokladFS))

        ZapisListInicializacia("Odosielanie eFaktúr", "Priebeh spracovania:", True) 'Pozícia, šírka, .. TRUE: Zobrazí list hneď ako ho vytvorí
        Info.OknoList.StartPosition = FormStartPosition.CenterScreen
        Info.OknoList.ShowInTaskbar = True
        Info.ListShow(True)
        Application.DoEvents()
        Try
            Dim lForm = New EfakturyOdoslanieWin(ADE, doklady, params, pPeppolVolitelnePolia)
            lForm.Generovat(False)
            PanelGrid.RefreshGrid()
        Finally
            Info.ListShowDialog(False)
        End Try

    End Sub

    Private Sub VytvorDokladomPdfAkTrebaDoXml(pPeppolVolitelnePolia As PeppolParamsExportVolitelnePolia, doklady As List(Of tDokladFS))

        ' A Nothing options object makes the condition Nothing, which If treats as False.
        ' Likewise, in the next check a Nothing list yields Nothing from Count > 0, so no progress
        ' bar is opened.
        If pPeppolVolitelnePolia?.PdfDokladu Then
            Dim lPocetDokladov As Integer
            Dim lPosun As Integer
            If doklady?.Count > 0 Then
                lPocetDokladov = doklady.Count
                lPosun = 0
                ZapisProgressInicializacia("Tvorba PDF ku dokladom", lPocetDokladov)
                For Each lDoklad In doklady
                    lPosun += 1
                    ZapisProgress($"{lPosun}/{lPocetDokladov} Vytváranie PDF k dokladu {lDoklad.CisloFa} pre vloženie do XML eFaktúry", lPosun)

                    ' Any failure here propagates out of the loop and stops the remaining
                    ' documents; the progress bar is not closed in that case.
                    VytvorDokladuPdfAPridajMuHoDoPriloh_Core(lDoklad)
                Next
                ZapisProgressKoniec()
            End If
        Else
            'Nerob nič...'
        End If

    End Sub

    Private Sub VytvorDokladuPdfAPridajMuHoDoPriloh_Core(ByVal doklad As tDokladFS)
        Dim lPanelGrid As uPanelGrid
        Dim lGridTyp%
        ' The document class selects the grid, the report type and, further on, the report lookup.
        ' Only tDokladVE and tDokladPDFV are accepted; any other class throws
        ' NotSupportedException.
        If TypeOf doklad Is tDokladVE Then
            Dim lDokladVe = DirectCast(doklad, tDokladVE)
            lPanelGrid = New uPanelGridVe
            lGridTyp = FakturaTlacakFV.SK
        ElseIf TypeOf doklad Is tDokladPDFV Then
            lPanelGrid = New uPanelGridPDFV
            lGridTyp = 191
        Else
            Throw New NotSupportedException($"Vytvorenie PDF nie je podporované pre {doklad.GetType.Name}.")
        End If

        ' The temporary grid works in the document's own unit of work, so the PDF is built from
        ' the document's current in-memory state.
        With lPanelGrid
            .oAplikaciaWin = AplikaciaWin
            .oAplikaciaData = ADE
            .Uow = doklad.Uow
            .PomObjectType = doklad.GetType
        End With

        Dim lLookUp = If(lGridTyp = FakturaTlacakFV.SK, BLookUpEditPdfFA, BLookUpEditPdfPreddavok)
        Dim lMyReport = Me.DajPdfZostavu(lLookUp, lGridTyp)

        Dim lPDF = SpolFunES.AutomatGenerovaniePDF_v2(lPanelGrid, lGridTyp, doklad, lMyReport)
        ' A PDF is accepted only if the file exists and is not empty; otherwise the method throws
        ' before anything is attached.
        If lPDF IsNot Nothing AndAlso lPDF.Exists AndAlso lPDF.Length > 0 Then
            'Všetko v poriadku...'
        Else
            Throw New InvalidOperationException($"PDF dokladu {doklad.CisloFa} sa nepodarilo vytvoriť.")
        End If

        'NÁZOV súboru'
        Dim lPdfProhibit = "PDF dokladu.pdf"

        ' An earlier attachment with the same fixed name on the same document is reused and
        ' refilled, so repeated runs keep one PDF attachment per document.
        Dim lPrilohaKontrola = (From p In New XPQuery(Of tPrilohaRocna)(doklad.Uow) Where p.Doklad Is doklad AndAlso p.NazovSuboru = lPdfProhibit).FirstOrDefault()
        Dim lPriloha As tPrilohaRocna
        Dim lNovyZaznamNieJe As Boolean = (lPrilohaKontrola Is Nothing)
        If lNovyZaznamNieJe Then
            lPriloha = New tPrilohaRocna(doklad.Uow)
            lPriloha.Agenda = eAplikaciaTyp.DokladyEs
            lPriloha.Doklad = doklad
        Else
            lPriloha = lPrilohaKontrola
        End If

        PridajPrilohu.NaplnPrilohuZoSuboru(lPDF.FullName, lPdfProhibit, lPDF.CreationTime, False, lPriloha, lPDF, ADE, False, False)

        ' The name and description are set again after filling, so the fixed name is what later
        ' lookups find.
        lPriloha.NazovSuboru = lPdfProhibit
        lPriloha.Popis = lPdfProhibit

        If lNovyZaznamNieJe Then
            'Pridaj prílohu do XPCollection'
            doklad.Prilohy.Add(lPriloha)
        Else
            'Záznamy existoval, dá sa k nemu aktualizovať. Nič netreba.'
        End If

        ' The commit covers the whole unit of work shared by the document.
        doklad.Uow.CommitChanges()

    End Sub

    Private Function JeDruhOperacieImport() As Boolean

        ' Both checks use Enumerable.Contains on the arrays held by the properties below, which
        ' throws if the array was never assigned.
        Return DruhyOperacieImport.Contains(Param_DruhOperacie)

    End Function

    Private Function JeDruhOperacieExport() As Boolean

        Return DruhyOperacieExport.Contains(Param_DruhOperacie)

    End Function

    Private Property DruhyOperacieImport() As eEFakturaDruhOperacie()

    Private Property DruhyOperacieExport() As eEFakturaDruhOperacie()

End Class
End Namespace
