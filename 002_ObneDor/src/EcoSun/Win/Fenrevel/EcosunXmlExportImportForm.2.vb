' Runs XML export and import of records from this form. Import files arrive by drag-and-drop or
' through the folder and file fields, and are kept as (folder, name) pairs in
' ZoznamSuborovPreImport. Exported file paths are kept in ZoznamSuborovPreExport so they can be
' dragged out of the form. The run button calls Validator first, which may also add the typed
' folder and file to the import list, and then SpustiImportExport. SpustiImportExport builds the
' parameters in DajParametre, runs EcoSunXmlExportImport and reports the outcome. Both lists are
' emptied after an import and when the form closes.
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.EcoSunXmlExportImport
Imports ObneDor.EcoSun.Data.EcosunXmlStruktury
Imports ObneDor.EcoSun.Win.Fenrevel.EcosunXmlExportImportForm
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EcosunXmlExportImportForm
    Inherits bXtraForm

    ''' <summary>
    ''' Adds each dropped path that is an existing file to ZoznamSuborovPreImport, then shows the
    ''' list in the folder and file edit boxes.
    ''' </summary>
    Private Sub BLabelDragAndDropImport_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles BLabelDragAndDropImport.DragDrop

        ' Splits a path into (exists, directory, name). Paths that are not existing files, such as
        ' dropped folders, return (False, "", "") and are silently skipped in the loop below.
        Dim DajPriecinokSubor = Function(pathPlusName As String) As (Boolean, String, String)
                                    If IO.File.Exists(pathPlusName) Then
                                        Dim fi As New IO.FileInfo(pathPlusName)
                                        Return (True, fi.DirectoryName, fi.Name)
                                    End If
                                    Return (False, String.Empty, String.Empty)
                                End Function


        Dim zoznamSuborov() As String = e.Data.GetData(DataFormats.FileDrop)
        ' A drop with no file list yields Nothing here, so the list and both fields stay
        ' unchanged.
        If zoznamSuborov Is Nothing OrElse zoznamSuborov.Count = 0 Then Exit Sub

        For Each fajl As String In zoznamSuborov
            Dim priecinokSubor = DajPriecinokSubor(fajl)
            If priecinokSubor.Item1 Then
                ' A file is a duplicate when both its folder and its name equal those of an entry
                ' already in the list. The warning is shown and only that file is skipped; the
                ' rest of the drop continues.
                If ZoznamSuborovPreImport.Any(Function(f) f.Priecinok = priecinokSubor.Item2 AndAlso f.Subor = priecinokSubor.Item3) Then
                    Info.Zakaz("Tento súbor už bol pridaný")
                    Continue For
                End If

                ZoznamSuborovPreImport.Add((priecinokSubor.Item2, priecinokSubor.Item3))
            End If
        Next

        ' With exactly one entry, its folder and name go into their own fields. Otherwise both
        ' fields show a bracketed summary: the count plus the word form Sklonovanie picks from the
        ' three given. This includes "[0 …]" when the list is still empty after the drop. The "["
        ' is what NastavDoImportPriecinokTextuPrvuZoZoznamu checks for.
        If ZoznamSuborovPreImport.Count = 1 Then
            BButtonEditImportPriecinok.EditValue = ZoznamSuborovPreImport.First.Item1
            BButtonEditImportSubor.EditValue = ZoznamSuborovPreImport.First.Item2
        Else
            BButtonEditImportPriecinok.EditValue = $"[{ZoznamSuborovPreImport.Count} {ZoznamSuborovPreImport.Count.Sklonovanie("súborov", "súbor", "súbory")}]"
            BButtonEditImportSubor.EditValue = BButtonEditImportPriecinok.EditValue
        End If

    End Sub

    ''' <summary>
    ''' Order matters here. The folder field is reset from the list before the list is cleared, so
    ''' it still keeps the first entry's folder rather than the bracketed summary.
    ''' </summary>
    Private Sub BLabelClearFilesForImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLabelClearFilesForImport.Click
        NastavDoImportPriecinokTextuPrvuZoZoznamu()
        BButtonEditImportSubor.Text = String.Empty
        ZoznamSuborovPreImport.Clear()

    End Sub

    ''' <summary>
    ''' Forgets the exported paths, so a later drag from the export label reports that there is
    ''' nothing to export.
    ''' </summary>
    Private Sub BLabelClearFilesForExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLabelClearFilesForExport.Click

        BLabelDragAndDropExport.Text = $"(Žiadny súbor)"

        ZoznamSuborovPreExport.Clear()

    End Sub

    Private Sub BButtonEditExportPriecinok_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditExportPriecinok.ButtonClick

        ' The dialog opens in the folder already typed, or on the desktop when the field is empty.
        ' Cancelling leaves the field as it was.
        Dim browser As New DevExpress.XtraEditors.XtraFolderBrowserDialog
        With browser
            .AllowDragDrop = False
            .Title = "Priečinok kam exportovať"
            .SelectedPath = If(BButtonEditExportPriecinok.Text.IsNotEmpty(), BButtonEditExportPriecinok.Text, My.Computer.FileSystem.SpecialDirectories.Desktop)
        End With

        If browser.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub

        BButtonEditExportPriecinok.Text = browser.SelectedPath

    End Sub

    ''' <summary>
    ''' A left-button press starts a copy drag carrying every exported path in the FileDrop format,
    ''' so any drop target that accepts files can receive them. With no exported files, a message is
    ''' shown instead.
    ''' </summary>
    Private Sub BLabelDragAndDropExport_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If ZoznamSuborovPreExport.Count = 0 Then
                Info.Zakaz("Žiadny súbor na export")
                Exit Sub
            End If

            Dim dobject As New DataObject(DataFormats.FileDrop, ZoznamSuborovPreExport.ToArray)
            Me.DoDragDrop(dobject, DragDropEffects.Copy)
        End If

    End Sub

    ''' <summary>
    ''' Calls the two click handlers directly with Nothing arguments; neither handler reads sender
    ''' or e. The import part runs first.
    ''' </summary>
    Private Sub VycistiZoznamSuborovNaExportAImport()
        BLabelClearFilesForImport_Click(Nothing, Nothing)
        BLabelClearFilesForExport_Click(Nothing, Nothing)
    End Sub

    Private Sub EcosunXmlExportImportForm_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        VycistiZoznamSuborovNaExportAImport()
    End Sub

    ''' <summary>
    ''' Acts only when Param_PriecinokImport contains "[", meaning the multi-file summary is shown.
    ''' It then restores the first entry's folder, or blank for an empty list, and clears the file
    ''' name.
    ''' </summary>
    Private Sub NastavDoImportPriecinokTextuPrvuZoZoznamu()
        If Param_PriecinokImport.Contains("[") Then
            BButtonEditImportPriecinok.Text = If(ZoznamSuborovPreImport.Count > 0, ZoznamSuborovPreImport.First.Item1, String.Empty)
            BButtonEditImportSubor.Text = String.Empty
        End If
    End Sub

    Private Sub BSimpleButtonImportExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonImportExport.Click

        ' Nothing runs unless every check in Validator passes.
        If Validator() = False Then Exit Sub

        SpustiImportExport()

    End Sub

    ''' <summary>
    ''' Returns False at the first failed check, after showing its message. Export checks the target
    ''' folder and the bounds required by operations 12 and 13. Import checks the file entries.
    ''' Checks on the record types, document types and receipt date then apply to every operation.
    ''' </summary>
    Private Function Validator() As Boolean

        If EcoSunXmlBase.JeDruhOperacieExport(Param_DruhOperacie) Then
            If Param_PriecinokExport.IsEmpty Then
                Info.Zakaz("Nie je zvolený priečinok pre exportovaný súbor")
                Return False
            ElseIf Not IO.Directory.Exists(Param_PriecinokExport) Then
                Info.Zakaz("Zvolený priečinok pre exportovaný súbor neexistuje")
                Return False
            End If

            If Param_DruhOperacie = 12 AndAlso (Param_DatumOd = Nothing OrElse Param_DatumDo = Nothing) Then
                Info.Zakaz("Pri exporte podľa dátumov musia byť dátumy od-do vyplnené")
                Return False
            End If

            ' A document number of zero counts as not filled, so 0 cannot be used as a bound.
            If Param_DruhOperacie = 13 AndAlso (BCalcEditExportCisloDokladuOd.Value.ToLong() = 0L OrElse BCalcEditExportCisloDokladuDo.Value.ToLong() = 0L) Then
                Info.Zakaz("Pri exporte podľa čísiel dokladov musia byť ich čísla od-do vyplnené")
                Return False
            End If

        ElseIf EcoSunXmlBase.JeDruhOperacieImport(Param_DruhOperacie) Then
            ' This seeds the list when nothing was dropped but both fields are typed in. The entry
            ' is added before it is checked, so it stays in the list even if a later check fails.
            If ZoznamSuborovPreImport.Count = 0 AndAlso Param_PriecinokImport.IsNotEmpty AndAlso Param_SuborImport.IsNotEmpty Then
                ZoznamSuborovPreImport.Add((Param_PriecinokImport, Param_SuborImport))
            End If

            If ZoznamSuborovPreImport.Count = 0 Then
                Info.Zakaz("Nie je žiadny súbor na import")
                Return False

            ElseIf ZoznamSuborovPreImport.Count = 1 Then
                If Param_PriecinokImport.IsEmpty Then
                    Info.Zakaz("Nie je zvolený priečinok pre importovaný súbor")
                    Return False
                ElseIf Not IO.Directory.Exists(Param_PriecinokImport) Then
                    Info.Zakaz("Zvolený priečinok pre importovaný súbor neexistuje")
                    Return False
                End If

                If Param_SuborImport.IsEmpty Then
                    Info.Zakaz("Nie je zvolený súbor na import")
                    Return False
                ElseIf Not IO.File.Exists(IO.Path.Combine(Param_PriecinokImport, Param_SuborImport)) Then
                    Info.Zakaz("Zvolený súbor na import neexistuje")
                    Return False
                End If

            Else
                ' With several entries, each one's own folder and name are checked, and the first
                ' bad entry stops validation.
                For Each item In ZoznamSuborovPreImport
                    If item.Item1.IsEmpty Then
                        Info.Zakaz("Nie je zvolený priečinok pre importovaný súbor.")
                        Return False
                    ElseIf Not IO.Directory.Exists(item.Item1) Then
                        Info.Zakaz("Zvolený priečinok pre importovaný súbor neexistuje.")
                        Return False
                    End If

                    If item.Item2.IsEmpty Then
                        Info.Zakaz("Nie je zvolený súbor na import.")
                        Return False
                    ElseIf Not IO.File.Exists(IO.Path.Combine(item.Item1, item.Item2)) Then
                        Info.Zakaz("Zvolený súbor na import neexistuje.")
                        Return False
                    End If
                Next

            End If

        Else
            Info.Zakaz("Nie je zvolený druh operácie")
            Return False
        End If

        ' Applies to export only: an empty or missing record type list blocks the run.
        If (Param_TypyZaznamov?.Count = 0 OrElse Param_TypyZaznamov?.Count = Nothing) AndAlso EcoSunXmlBase.JeDruhOperacieExport(Param_DruhOperacie) Then
            Info.Zakaz("Nie je zvolený typ záznamu")
            Return False
        End If

        ' Setting any of the four document type lookups requires exactly one record type.
        If BLookUpEditImportTypDokladuTuzemsko.EditValue IsNot Nothing OrElse
           BLookUpEditImportTypDokladuNoVatEU.EditValue IsNot Nothing OrElse
           BLookUpEditImportTypDokladuEuOSS.EditValue IsNot Nothing OrElse
           BLookUpEditImportTypDokladuMimoEU.EditValue IsNot Nothing Then

            ' If Param_TypyZaznamov is Nothing, the comparison gives Nothing, which If treats as
            ' False, so this check lets it through.
            If Param_TypyZaznamov?.Count <> 1 Then
                Info.Zakaz("Pri nastavení typov dokladu musí byť zvolený presne 1 typ záznamu")
                Return False
            End If
        End If

        ' A receipt-date choice is required for every operation, export included.
        If BImageComboBoxEditImportDokladDatumPrijatia.EditValue Is Nothing Then
            Info.Zakaz("Nie je určené ako nastaviť dátum prijatia")
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Copies form values into EcosunXmlParametre. An empty lookup becomes Guid.Empty or an empty
    ''' code instead of Nothing.
    ''' </summary>
    Public Function DajParametre() As EcosunXmlParametre

        Dim DajGuidLookupIdEditValue = Function(lookup As bLookUpEdit) CType(If(lookup.EditValue, Guid.Empty), Guid)

        ' The lookup holds an entity object, and only its Oid is passed on.
        Dim DajGuidLookupBaseXpEditValue = Function(lookup As bLookUpEdit) As Guid
                                               If lookup.EditValue Is Nothing Then Return Guid.Empty
                                               Return CType(lookup.EditValue, XPObjectObneDor).Oid
                                           End Function

        ' Document types are passed on by their Kod, not as objects.
        Dim DajKodTypDokladByLookupEditValue = Function(lookup As bLookUpEdit) As String
                                                   If lookup.EditValue Is Nothing Then Return String.Empty
                                                   Return CType(lookup.EditValue, tDokladTyp).Kod
                                               End Function

        Dim parametre As New EcosunXmlParametre() With {
            .Export_Cesta = Param_PriecinokExport,
            .Export_NeexportovatUzVyexportovane = BCheckEditNeexportovatUzVyexportovane.Checked,
            .Export_Doklad_DatumOd = Param_DatumOd,
            .Export_Doklad_DatumDo = Param_DatumDo,
            .Export_Doklad_CisloOd = BCalcEditExportCisloDokladuOd.Value.ToLong(),
            .Export_Doklad_CisloDo = BCalcEditExportCisloDokladuDo.Value.ToLong(),
            .Import_ZoznamSuborovImport = ZoznamSuborovPreImport,
            .Import_Doklad_ZalozitKarty = BCheckEditImportZakladatKarty.Checked,
            .Import_Doklad_ZalozitSklady = BCheckEditImportZakladatSklady.Checked,
            .Import_Doklad_PolNazovPodlaXml = BCheckEditImportPolNazovPodlaXml.Checked,
            .Import_Doklad_AkSaImportovanaKartaNenajdePouztTuto = DajGuidLookupBaseXpEditValue(BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde),
            .Import_Doklad_ImportDoSkladu = DajGuidLookupBaseXpEditValue(BLookUpEditImportovatDoSkladu),
            .Import_Doklad_TypDokladuTuzemsko = DajKodTypDokladByLookupEditValue(BLookUpEditImportTypDokladuTuzemsko),
            .Import_Doklad_TypDokladuNoVatEU = DajKodTypDokladByLookupEditValue(BLookUpEditImportTypDokladuNoVatEU),
            .Import_Doklad_TypDokladuOneStopShopEU = DajKodTypDokladByLookupEditValue(BLookUpEditImportTypDokladuEuOSS),
            .Import_Doklad_TypDokladuMimoEU = DajKodTypDokladByLookupEditValue(BLookUpEditImportTypDokladuMimoEU),
            .Import_Doklad_CoVlozitDoDatumuPrijatia = CType(BImageComboBoxEditImportDokladDatumPrijatia.EditValue, eEcosunXmlImportDokladovDatumPrijmu)
        }

        ' For this operation, gathers the selected or focused rows from every open form whose grid
        ' panel's object type is among Param_TypyZaznamov.
        If Param_DruhOperacie = EcosunXmlBase.eEcosunXmlDruhOperacie.PreImportDokladovZaplnajDoStructurZOpenFormu Then
            Dim ListOtvorenychFormularov = System.Windows.Forms.Application.OpenForms.OfType(Of bXtraForm).
                                              Where(Function(form) form.GridPanel Is Nothing = False).ToList
            Dim listPouzitelnychGridPanelov = ListOtvorenychFormularov.
                                                Where(Function(f) Param_TypyZaznamov.Any(Function(ff) ff = f.GridPanel.ObjectType)).
                                                Select(Function(f) f.GridPanel).ToList

            For Each gridPanel In listPouzitelnychGridPanelov
                Dim vybratePolozkyVGridPanele = gridPanel.GetObjectsOfSelectedOrFocusedRows(Of XPObjectObneDor)

                Dim vybrateOidVGridPanele = vybratePolozkyVGridPanele.Select(Function(x) x.Oid).ToList

                ' Grids of the same object type merge into one entry, and Oids already present are
                ' skipped. For example, one grid selecting {1,2} and another of the same type
                ' selecting {2,3} give a single entry holding {1,2,3}.
                Dim i = parametre.Import_Doklad_AktualneRespOznacene.FindIndex(Function(f) f.Item1 = gridPanel.ObjectType)
                If i >= 0 Then
                    Dim zoznamVObjekte = parametre.Import_Doklad_AktualneRespOznacene(i).Item2

                    For Each oid In vybrateOidVGridPanele
                        If Not zoznamVObjekte.Contains(oid) Then zoznamVObjekte.Add(oid)
                    Next
                Else
                    parametre.Import_Doklad_AktualneRespOznacene.Add((gridPanel.ObjectType, vybrateOidVGridPanele))

                End If

            Next

        End If

        Return parametre
    End Function

    ''' <summary>
    ''' Runs the converter with the application's progress bar callbacks, then refreshes the export
    ''' list and tells the user how it went.
    ''' </summary>
    Public Sub SpustiImportExport()

        Dim parametre As EcosunXmlParametre = DajParametre()

        Dim aXmlConvertor = New EcoSunXmlExportImport(ADE, Param_DruhOperacie, Param_TypyZaznamov, parametre,
                                                        True, AddressOf AplikaciaWin.ProgressBarInit, AddressOf AplikaciaWin.ProgressBarUpdate, AddressOf AplikaciaWin.ProgressBarClose)
        Dim response As EcosunXmlResult = aXmlConvertor.Spusti()


        Dim vyexportovaneSubory = response.Export_ZoznamSuborovExport
        ' The export list is replaced only for an export that produced files. The label shows the
        ' single file name, or a bracketed count when there are several.
        If vyexportovaneSubory.Count > 0 AndAlso EcoSunXmlBase.JeDruhOperacieExport(Param_DruhOperacie) Then
            If vyexportovaneSubory.Count = 1 Then
                BLabelDragAndDropExport.Text = New IO.FileInfo(vyexportovaneSubory.First).Name
            Else
                BLabelDragAndDropExport.Text = $"[{vyexportovaneSubory.Count} {vyexportovaneSubory.Count.Sklonovanie("súborov", "súbor", "súbory")}]"
            End If

            ZoznamSuborovPreExport.Clear()
            ZoznamSuborovPreExport.AddRange(vyexportovaneSubory)

        End If

        Dim boloChybu = False

        ' Reports whenever there are messages or not every record succeeded. For example, 10 total
        ' with 8 ok shows the messages followed by "Počet celkom: 10, z toho ok: 8".
        If response.Sprava.Count > 0 OrElse response.PocetCelkom <> response.PocetOk Then
            Dim textChybov = $"{String.Join(vbCrLf, response.Sprava)}{vbCrLf}{vbCrLf}"

            Dim textInfo = $"Počet celkom: {response.PocetCelkom}, z toho ok: {response.PocetOk}"

            ' Removes every occurrence of each text in GlobalDataError.VlastneErrory.Zoznam from
            ' the message block before it is shown.
            For Each terazGlobal In GlobalDataError.VlastneErrory.Zoznam
                textChybov = textChybov.Replace(terazGlobal, String.Empty)
            Next

            Info.ZobrazitText("Info o priebehu", $"{textChybov}{textInfo}", True, True)
            boloChybu = True
        End If

        ' An export that wrote no documents counts as a problem, even when no messages came back.
        If EcoSunXmlBase.JeDruhOperacieExport(Param_DruhOperacie) Then
            If response.PocetVyexportovanychDokladov = 0 Then
                Info.Vystraha("0 vyexportovaných dokladov")
                boloChybu = True
            End If
        End If

        ' The completion notice appears only if neither report above was shown. Imports show the
        ' record counts; exports show the document count.
        If boloChybu = False Then
            If EcoSunXmlBase.JeDruhOperacieImport(Param_DruhOperacie) Then
                Info.Oznam($"Operácia dokončená.{vbCrLf}Celkom: {response.PocetCelkom}, z toho ok: {response.PocetOk}")
            Else
                Info.Oznam($"Operácia dokončená.{vbCrLf}Vyexportovaných dokladov: {response.PocetVyexportovanychDokladov}")
            End If
        End If

        ' After every import, whatever the result, both lists are cleared, so files must be added
        ' again for another run. After an export, the exported files stay available for dragging.
        If EcoSunXmlBase.JeDruhOperacieImport(Param_DruhOperacie) Then VycistiZoznamSuborovNaExportAImport()

    End Sub

End Class
End Namespace
