' Lets the e-invoice dialog pick received e-invoices for import, run the chosen download, import
' or export operation, and bring Peppol XML files in by hand as received e-invoices.
' SpustiImportExport is the dispatcher: it builds the Peppol parameters once and routes them to
' the branch for Param_DruhOperacie. The manual XML path checks each file for structure, invoice
' number and type, then decides whether it is a duplicate. A file counts as a duplicate if the
' SHA-256-based DocumentId from VytvorDocumentIdManualnehoXml already exists, or if a stored XML
' attachment with the same invoice number hashes to that same ID in JeManualneXmlDuplicitne.
Option Compare Text

Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class eFakturaDialog
    Inherits bXtraForm

    ''' <summary> Zoznam dokladov na import, vraciam zoznam prijate efaktury.
    ''' </summary>
    Public Function DajDokladyNaImport() As List(Of tEfakturaPrijata)
        ' Only these two states can be imported; the same array filters both the in-memory grid
        ' rows and the XPQuery criteria below.
        Dim povoleneStavy = New eFakturaStavPrijatia() {eFakturaStavPrijatia.Importovane, eFakturaStavPrijatia.Stiahnuta}
        Dim efakturyNaImport As New List(Of tEfakturaPrijata)
        ' Any other operation gets an empty list, never Nothing.
        If Not {eEFakturaDruhOperacie.ImportovatStiahnute, eEFakturaDruhOperacie.StiahnutAImportovat}.Contains(Param_DruhOperacie) Then Return efakturyNaImport
        Select Case Param_Import_Filter_ImportVyber
            Case eTypVyberu.xZoznamObjektov
                ' Every open bXtraForm for which IsTreeView_Not is true adds the selected or
                ' focused rows of its grid panel; DirectCast throws if a row is not a
                ' tEfakturaPrijata.
                Dim vybraneDokladyNaImport = Application.OpenForms.OfType(Of bXtraForm)().Where(Function(f) f.IsTreeView_Not()).ToList()
                Dim aktualneGridy As List(Of uPanelGrid) = vybraneDokladyNaImport.Select(Function(i) i.GridPanel).ToList()
                For Each agi In aktualneGridy
                    Dim aktualneSelektovaneRiadky = agi.GetObjectsOfSelectedOrFocusedRows(Of XPObjectObneDor).ToList()
                    For Each akdo In aktualneSelektovaneRiadky
                        Dim aktualnyDoklad = DirectCast(akdo, tEfakturaPrijata)
                        If povoleneStavy.Contains(aktualnyDoklad.Stav) Then efakturyNaImport.Add(aktualnyDoklad)
                    Next
                Next
            Case eTypVyberu.xAktualnyVyber
                ' Current selection means records whose OznacX equals "X".
                Dim qDoklady = New XPQuery(Of tEfakturaPrijata)(Uow).Where(Function(d) povoleneStavy.Contains(d.Stav) AndAlso d.OznacX = "X")
                efakturyNaImport.AddRange(qDoklady)
            Case eTypVyberu.xMojeVybraneDoklady
                Dim meno = ADE.AktualnyUzivatel.Id
                ' Matches records whose OznacVx contains the current user's Id as a substring.
                Dim qDoklady = New XPQuery(Of tEfakturaPrijata)(Uow).Where(Function(d) povoleneStavy.Contains(d.Stav) AndAlso d.OznacVx.Contains(meno))
                efakturyNaImport.AddRange(qDoklady)
            Case eTypVyberu.xMnozinaDokladov
                ' The whole set: every record in an allowed state, whatever its marking.
                Dim qDoklady = New XPQuery(Of tEfakturaPrijata)(Uow).Where(Function(d) povoleneStavy.Contains(d.Stav))
                efakturyNaImport.AddRange(qDoklady)
        End Select
        Return efakturyNaImport
    End Function

#Region "Cinnost"
    Private Sub BSimpleButtonImportExport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportExport.Click
        ' Nothing runs unless Validator returns True.
        If Validator() Then SpustiImportExport()
    End Sub
    Public Sub SpustiImportExport()
        Dim uspech As Boolean = False
        ' The parameters are built even for download-only, which does not use them.
        Dim params As Peppol.PeppolParams = DajPeppolParametre()
        Select Case Param_DruhOperacie
            Case eEFakturaDruhOperacie.StiahnutZoSapi : PrijmiEFakturyZoSapi()
            Case eEFakturaDruhOperacie.ImportovatStiahnute : ImportujEFakturyDoFaktur(params)
            ' Download runs first, so newly received records in the Stiahnuta state can be picked
            ' up by the import that follows.
            Case eEFakturaDruhOperacie.StiahnutAImportovat : PrijmiEFakturyZoSapi() : ImportujEFakturyDoFaktur(params)
            Case eEFakturaDruhOperacie.ImportovatXmlDoPrijatych : ImportujeRespPrijmeEFakturaXmlMimoSapi(params)
            Case eEFakturaDruhOperacie.ImportovatXmlDoVystavenych : ImportujXmlDoVystavenych(params)
            Case eEFakturaDruhOperacie.OdoslatDoSapi, eEFakturaDruhOperacie.ExportovatDoXml
                Dim volitelnePolia = DajPeppolExportVolitelnePolia()
                Dim ZoznamDokladovNaExport = DajDokladyNaExport()
                ' If the list is Nothing, the lifted comparison yields Nothing and If treats it as
                ' false, so only an empty list shows this message.
                If ZoznamDokladovNaExport?.Count = 0 Then
                    Info.Zakaz("Žiadne doklady na export")
                Else
                    ' PDFs are prepared before the branch, so both XML export and sending work
                    ' from the same prepared documents.
                    VytvorDokladomPdfAkTrebaDoXml(volitelnePolia, ZoznamDokladovNaExport)
                    If Param_DruhOperacie = eEFakturaDruhOperacie.ExportovatDoXml Then
                        ExportujXmlBezOdoslania(params, volitelnePolia, ZoznamDokladovNaExport)
                    ElseIf Param_DruhOperacie = eEFakturaDruhOperacie.OdoslatDoSapi Then
                        OdosliDokladyDoEfakturyRespDoSapi(params, volitelnePolia, ZoznamDokladovNaExport)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>PrijmutEFakturyZoSapi</summary>
    Private Sub PrijmiEFakturyZoSapi()
        ' Lets pending UI messages be processed before the blocking receive starts.
        System.Windows.Forms.Application.DoEvents()
        Dim vykonavatel = New EfakturyPrijatieWin(ADE)
        ' Creates a reception and then loads it; the grid and the log dialog are refreshed only
        ' afterwards.
        Dim intPrijate = vykonavatel.VytvorPrijatie()
        vykonavatel.Nacitaj(intPrijate, False)
        PanelGrid.RefreshGrid()
        Info.ListShowDialog(False)
    End Sub

    ''' <summary>
    ''' Builds the ID as the prefix plus 64 uppercase hex characters of the SHA-256 of the raw
    ''' bytes, with BitConverter's dashes removed. Identical bytes always give the same ID, but a
    ''' single changed whitespace byte gives a different one.
    ''' </summary>
    Private Shared Function VytvorDocumentIdManualnehoXml(xmlData() As Byte) As String
        Using sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
            Dim hash = sha.ComputeHash(xmlData)
            Return ManualXmlDocumentIdPrefix & BitConverter.ToString(hash).Replace("-", String.Empty)
        End Using
    End Function

    Private Shared Function JeManualneXmlDuplicitne(importUow As UnitOfWorkEcoSun, documentId As String, cisloDokladu As String) As Boolean
        ' First check: an exact DocumentId match.
        Dim existingById = importUow.FindObject(Of tEfakturaPrijata)(CriteriaOperator.Parse(String.Format("{0} = ?", "DocumentId"), documentId))
        If existingById IsNot Nothing Then Return True

        ' Second check: only records whose DocumentId starts with the manual prefix ("%" is the
        ' Like wildcard) and that have the same invoice number.
        Dim criteria = CriteriaOperator.Parse(
            String.Format("({0} Like ?) And ({1} = ?)", "DocumentId", "CisloDokladu"),
            ManualXmlDocumentIdPrefix & "%",
            cisloDokladu)
        Using xpCol As New XPCollection(Of tEfakturaPrijata)(importUow, criteria)
            For Each existingEFaktura In xpCol
                For Each existingPriloha As tPrilohaRocna In existingEFaktura.Prilohy.Cast(Of tPrilohaRocna)()
                    ' An attachment counts as XML if its Pripona, trimmed and without leading
                    ' dots, is "xml", or if its file name ends in ".xml", in either case; for
                    ' example, ".XML" matches.
                    If (Not String.Equals((If(existingPriloha.Pripona, String.Empty)).Trim().TrimStart("."c), "xml", StringComparison.OrdinalIgnoreCase)) AndAlso (Not String.Equals(IO.Path.GetExtension(If(existingPriloha.NazovSuboru, String.Empty)), ".xml", StringComparison.OrdinalIgnoreCase)) Then Continue For

                    Dim xmlData As Byte() = existingPriloha.Data
                    ' Empty attachments cannot be rehashed, so they are skipped.
                    If xmlData Is Nothing OrElse xmlData.Length = 0 Then Continue For
                    If String.Equals(VytvorDocumentIdManualnehoXml(xmlData), documentId, StringComparison.Ordinal) Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    ''' <summary>PrijmutEFakturyRespCiselnikXmlMimoSapi</summary>
    Private Sub ImportujeRespPrijmeEFakturaXmlMimoSapi(params As Peppol.PeppolParams)
        ' Opens the result list as a centred window with a taskbar entry, so the user can follow a
        ' long batch.
        ZapisListInicializacia("Import XML eFaktúr", "Priebeh spracovania:", True)
        Info.OknoList.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Info.OknoList.ShowInTaskbar = True
        Info.ListShow(True)
        System.Windows.Forms.Application.DoEvents()
        Dim pe = New Peppol(params, Nothing)
        Dim agd = ADE.Nastavenia.GlobalOasis
        ' The demo flag is read once and stamped on every record created in this run.
        Dim demo As Boolean = agd.eFakturaDemo
        Dim processedCount As Integer = 0

        ' The progress total is the number of files; processedCount is 1-based, so the last file
        ' reports the total.
        ZapisProgressInicializacia("Načítavanie XML do prijatých eFaktúr", ZoznamSuborovPreImport.Count)
        Try
            For Each subor In ZoznamSuborovPreImport
                processedCount += 1
                Dim sourcePath As String = IO.Path.Combine(subor.Item1, subor.Item2)
                ZapisProgress($"Načítavanie {subor.Item2}", processedCount)
                Try
                    Dim xmlData As Byte() = File.ReadAllBytes(sourcePath)
                    ' Whitespace is preserved, DTDs are prohibited and no resolver is set; a file
                    ' with a DOCTYPE throws during Load and is logged as a failure by the per-file
                    ' Catch.
                    Dim xmlDoc = New Xml.XmlDocument() With {
                        .PreserveWhitespace = True,
                        .XmlResolver = Nothing
                    }
                    Dim xmlReaderSettings = New Xml.XmlReaderSettings() With {
                        .DtdProcessing = Xml.DtdProcessing.Prohibit,
                        .XmlResolver = Nothing
                    }
                    Using ms = New IO.MemoryStream(xmlData, False)
                        Using xmlReader = Xml.XmlReader.Create(ms, xmlReaderSettings)
                            xmlDoc.Load(xmlReader)
                        End Using
                    End Using
                    ' The reserialized string drives validation and deserialization, but the
                    ' DocumentId is hashed from the original file bytes.
                    Dim xmlString = xmlDoc.OuterXml
                    Dim validaciaStruktury As (Boolean, String) = Peppol.ValidaciaPeppolStruktura(xmlString)

                    ' Failures are thrown as exceptions so the per-file Catch logs them and the
                    ' loop moves on to the next file.
                    If Not validaciaStruktury.Item1 Then Throw New IO.InvalidDataException($"XML neprešlo UBL/EN16931/BIS validáciou:{vbCrLf}{validaciaStruktury.Item2}")
                    Dim dxDoklad = pe.Deserializuj(xmlString)
                    Dim cisloEFaktury As String = dxDoklad?.P001_BT1_ID?.Trim()
                    If String.IsNullOrWhiteSpace(cisloEFaktury) Then Throw New IO.InvalidDataException("V XML chýba číslo eFaktúry (BT-1).")
                    ' BT-1 may have at most 40 characters after trimming.
                    If cisloEFaktury.Length > 40 Then Throw New IO.InvalidDataException($"Číslo eFaktúry (BT-1) má {cisloEFaktury.Length} znakov, povolených je najviac 40.")

                    Dim typDokladu As String = dxDoklad.P003_BT3_InvoiceTypeCode?.Trim()
                    ' Credit notes must have type code 381, and invoices 380 or 388; for example,
                    ' an invoice marked 381 is rejected.
                    If dxDoklad.JeCreditNote Then
                        If typDokladu <> "381" Then Throw New IO.InvalidDataException($"Nepodporovaný typ dobropisu '{typDokladu}'. Očakáva sa 381.")
                    Else
                        If Not (typDokladu = "380" OrElse typDokladu = "388") Then Throw New IO.InvalidDataException($"Nepodporovaný typ eFaktúry '{typDokladu}'. Podporované sú 380 a 388.")
                    End If

                    Dim documentId As String = VytvorDocumentIdManualnehoXml(xmlData)
                    ' Each file gets its own unit of work, so one failed or duplicate file commits
                    ' nothing and leaves the others unaffected.
                    Using importUow = New UnitOfWorkEcoSun(ADE)
                        If JeManualneXmlDuplicitne(importUow, documentId, cisloEFaktury) Then
                            ZapisListRiadok(ErrorType.Warning, $"{subor.Item2} - doklad {cisloEFaktury}", "Rovnaké XML už je evidované v prijatých eFaktúrach.")
                            ZapisListVysledok("Duplicitná")
                            ' Leaving here disposes the unit of work without a commit, and also
                            ' skips the DoEvents call at the end of the loop body.
                            Continue For
                        End If

                        ' Created in the Importovane state, so DajDokladyNaImport can later select
                        ' it for import.
                        Dim eFaktura = New tEfakturaPrijata(importUow) With {.DatumPrijatia = Date.Now, .Stav = eFakturaStavPrijatia.Importovane, .CisloDokladu = cisloEFaktury, .DocumentId = documentId, .DemoRezim = demo}
                        Dim priloha = New tPrilohaRocna(importUow)
                        Dim sourceFileInfo As New FileInfo(sourcePath)
                        ' Fills the attachment from the source file and passes the file's creation
                        ' time.
                        PridajPrilohu.NaplnPrilohuZoSuboru(sourceFileInfo.FullName, "Peppol BIS 3 XML - manuálny import", sourceFileInfo.CreationTime, False, priloha, sourceFileInfo, ADE, False, False)
                        eFaktura.Prilohy.Add(priloha)
                        ' The record and its attachment are committed together.
                        importUow.CommitChanges()
                    End Using

                    ZapisListRiadok(ErrorType.Information, $"{subor.Item2} - doklad {cisloEFaktury}", String.Empty)
                    ZapisListVysledok("OK")
                Catch ex As Exception
                    ' GetBaseException reports the innermost cause instead of a wrapper message.
                    ZapisListRiadok(ErrorType.Critical, $"Import XML {subor.Item2} zlyhal", ex.GetBaseException().Message)
                    ZapisListVysledok("Chyba")
                End Try
                System.Windows.Forms.Application.DoEvents()
            Next
        Finally
            ' These cleanup steps run even if the loop itself throws: progress is closed, the grid
            ' is refreshed, the file list is cleared and the log is shown as a dialog.
            ZapisProgressKoniec()
            PanelGrid.RefreshGrid()
            VycistiZoznamSuborovNaExportAImport()
            Info.ListShowDialog(False)
        End Try
    End Sub

#End Region

End Class
End Namespace
