' Sets up the eFaktura dialog and switches it between download, import, send and XML export
' operations. The constructor prepares the data context and unit of work, then Inicializacia binds
' the combos, lookups and default values. Changing the operation hides every operation-specific
' layout group, shows the ones that operation needs, sets the action button caption and refills
' the import document-type lookups. The Shown handler closes the form when the settings disable
' the chosen operation. The PDF report lookups use in-memory tables that DajPdfZostavu resolves to
' a report layout name, and import file picking fills ZoznamSuborovPreImport.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Peppol
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class eFakturaDialog
    Inherits bXtraForm

#Region "Noveho vytvorenia dokladov"
    Sub New(pAppWin As AplikaciaWin, pPanel As uPanelGrid, pDruhOperacie As eEFakturaDruhOperacie)
        MyBase.New(pAppWin)

        ' The application data must be the EcoSun variant; any other type makes DirectCast throw
        ' an InvalidCastException here.
        ADE = DirectCast(AplikaciaData, Data.AplikaciaDataEcosun)
        ' The unit of work is created before Inicializacia because every lookup collection loaded
        ' there reads through Uow.
        Uow = New Data.UnitOfWorkEcoSun(CType(ADE, AplikaciaData))

        PanelGrid = pPanel
        ' StartDruhOperacie must be set before Inicializacia, which uses it to trim the operation
        ' combo and to select its starting value.
        StartDruhOperacie = pDruhOperacie
        InitializeComponent()

        ' Runs after InitializeComponent so that all designer controls and layout items exist when
        ' they are bound and preset.
        Inicializacia()
    End Sub

    Private Sub Inicializacia()
        AplikaciaWin.WaitCursorStart()
        InicializujPdfZostavy()

        BindImageComboBoxEditEnum(BImageComboBoxEditDruhOperacie, GetType(eEFakturaDruhOperacie), String.Empty, Nothing, False)
        ' When opened for importing XML into issued invoices, the combo keeps only that operation
        ' so the user cannot switch away. In every other case that operation is removed, so it can
        ' only be reached by opening the dialog with it.
        If StartDruhOperacie = eEFakturaDruhOperacie.ImportovatXmlDoVystavenych Then
            'ponechaj 1 druh operacie, ostatne odstran
            For Each d As eEFakturaDruhOperacie In [Enum].GetValues(GetType(eEFakturaDruhOperacie))
                If d <> StartDruhOperacie Then BImageComboBoxEditDruhOperacie.OdstranItem(d)
            Next
        Else
            BImageComboBoxEditDruhOperacie.OdstranItem(eEFakturaDruhOperacie.ImportovatXmlDoVystavenych)
        End If
        BImageComboBoxEditDruhOperacie.EditValue = StartDruhOperacie

        ' The import document types depend on the selected operation, so they are filled only
        ' after EditValue has been set.
        NaplnTypyDokladovImportu()

        ' The catalog lookup offers only cards whose Charakter equals 30.
        Dim xpCollectionKatalog = New XPCollectionSun(Uow, GetType(tKatalog), New BinaryOperator(NameOf(tKatalog.Charakter), 30))
        xpCollectionKatalog.Load()
        Dim xpCollectionSklad = New XPCollectionSun(Uow, GetType(tSklad))
        xpCollectionSklad.Load()
        ' The fallback card for unmatched import lines defaults to the card numbered "."; when no
        ' such card exists, the value stays Nothing.
        BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.EditValue = xpCollectionKatalog.Cast(Of tKatalog).Where(Function(x) x.Cislo = ".").FirstOrDefault
        ' The target warehouse defaults to the one with the lowest Cislo, or Nothing when there
        ' are no warehouses.
        BLookUpEditImportovatDoSkladu.EditValue = xpCollectionSklad.Cast(Of tSklad).OrderBy(Function(x) x.Cislo).FirstOrDefault
        BindXpoLookup(BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde, "CisloNazov", xpCollectionKatalog, tKatalog.Fields.Oid.PropertyName, New String() {NameOf(tKatalog.Cislo), NameOf(tKatalog.Nazov)}, Nothing, 0)
        BindXpoLookup(BLookUpEditImportovatDoSkladu, "CisloNazov", xpCollectionSklad, tSklad.Fields.Oid.PropertyName, New String() {tSklad.Fields.Cislo.PropertyName, tSklad.Fields.Nazov.PropertyName}, Nothing, 0)


        ' Import selection offers every eTypVyberu value except Zvolene; the export marking combo
        ' below is trimmed the same way.
        BindImageComboBoxEditEnum(BImageComboBoxEditImportVyber, GetType(eTypVyberu), String.Empty, Nothing, False)
        BImageComboBoxEditImportVyber.OdstranItem(eTypVyberu.Zvolene)
        ' The import label accepts dropped files. The export label instead acts as a drag source
        ' through its MouseDown handler, so drops onto it are disabled.
        BLabelDragAndDropImport.AllowDrop = True

        BCheckEditNeexportovatUzVyexportovane.Checked = True
        BCheckEditExportTypDoklFA.Checked = True
        BCheckEditExportTypDoklPDF.Checked = True

        BCheckEditExportovatPodlaOznaceniaVyber.Checked = True

        BRadioGroupInformacnePolozky.EditValue = ePeppolExportInformacnychPoloziek.PoznamkaHlavicky

        BindImageComboBoxEditEnum(BImageComboBoxEditExportOznacenie, GetType(eTypVyberu), String.Empty, Nothing, False)
        BImageComboBoxEditExportOznacenie.OdstranItem(eTypVyberu.Zvolene)

        ' Both document-number bounds use the n0 mask, so they take whole numbers and show them
        ' with group separators, e.g. 12345 displays as 12,345 in an English culture.
        For Each txt In {BCalcEditExportCisloDokladuOd, BCalcEditExportCisloDokladuDo}
            txt.Properties.Mask.EditMask = "n0"
            txt.Properties.Mask.UseMaskAsDisplayFormat = True
        Next


        BLabelDragAndDropExport.AllowDrop = False
        AddHandler BLabelDragAndDropExport.MouseDown, AddressOf BLabelDragAndDropExport_MouseDown
        AplikaciaWin.WaitCursorEnd()
    End Sub

    Private Sub NaplnTypyDokladovImportu()
        ' Example: for ImportovatXmlDoVystavenych the move codes are {200, 350}; for any other
        ' operation they are {100, 300}. Index 0 goes to the FA lookup and index 1 to the PDF
        ' lookup.
        Dim maSprava As Boolean = Param_DruhOperacie = eEFakturaDruhOperacie.ImportovatXmlDoVystavenych
        Dim kodyPohybu As Integer() = {If(maSprava, 200, 100), If(maSprava, 350, 300)}
        Dim cboTypyDokladov As bLookUpEdit() = {BLookUpEditImportTypDokladuFA, BLookUpEditImportTypDokladuPDF}
        For i As Integer = 0 To cboTypyDokladov.Length - 1
            Dim kodPohybu As Integer = kodyPohybu(i)
            Dim typDokladuEdit As tDokladTyp = TryCast(cboTypyDokladov(i).EditValue, tDokladTyp)
            ' Skips rebinding when the current selection already has the wanted move code, which
            ' keeps the user's choice across the repeated calls from Shown and from operation
            ' changes. With no selection the null-conditional yields Nothing, the If treats it as
            ' False, and the lookup is rebound.
            If typDokladuEdit?.TypPohybu?.Kod = kodPohybu Then Continue For
            Dim xpCollectionDoklTyp = New XPCollectionSun(Uow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = ?", kodPohybu), Nothing)
            BindXpoLookup(cboTypyDokladov(i), "Kod", xpCollectionDoklTyp, tDokladTyp.Fields.Kod.PropertyName, New String() {tDokladTyp.Fields.Kod.PropertyName, tDokladTyp.Fields.Nazov.PropertyName}, Nothing, 0)
            ' The lookup defaults to the type with the lowest Kod, or Nothing when no document
            ' type has that move code.
            cboTypyDokladov(i).EditValue = xpCollectionDoklTyp.Cast(Of tDokladTyp).OrderBy(Function(x) x.Kod).FirstOrDefault
        Next
    End Sub

#End Region

#Region "PDF zostavy"

    Private Sub InicializujPdfZostavy()
        ' The invoice lookup is filled for report index 132 and the advance-invoice lookup for
        ' index 191.
        NaplnPdfZostavy(BLookUpEditPdfFA, 132)
        NaplnPdfZostavy(BLookUpEditPdfPreddavok, 191)
    End Sub

    Private Sub NaplnPdfZostavy(lookup As bLookUpEdit, indexReportu As Integer)
        Dim dt As New DataTable
        dt.Columns.Add("Id", GetType(String))
        dt.Columns.Add("Nazov", GetType(String))
        dt.Columns.Add("RozlozenieReportu", GetType(String))
        ' The primary key on Id lets DajPdfZostavu locate a row with Rows.Find.
        dt.PrimaryKey = {dt.Columns("Id")}

        ' The first row's Id is the report index itself and its layout is empty, standing for "use
        ' the preview setting". Saved reports use Oid strings as Id, so they cannot collide with
        ' this row.
        dt.Rows.Add(indexReportu.ToString, "Podľa nastavenia náhľadu", String.Empty)

        ' Selects saved reports for this index and this fixed printer object that are either
        ' shared (owner Guid.Empty) or owned by the current user.
        Dim filter As CriteriaOperator = CriteriaOperator.Parse("Index = ? And TlacakObjekt = ? And (UizvatelOid = ? Or UizvatelOid = ?)", indexReportu, "TLACAKOBJEKTOAS", Guid.Empty, ADE.AktualnyUzivatel.Oid)
        For Each zostava As tZoznamRepX In New XPCollectionSun(Uow, GetType(tZoznamRepX), filter)
            dt.Rows.Add(zostava.Oid.ToString, zostava.Nazov, zostava.Nazov)
        Next

        lookup.Properties.DataSource = dt
        lookup.Properties.ValueMember = "Id"
        lookup.Properties.DisplayMember = "Nazov"
        lookup.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Nazov", "Zostava"))
        lookup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        ' Each lookup starts on the "preview setting" row.
        lookup.EditValue = indexReportu.ToString
    End Sub

    Private Function DajPdfZostavu(lookup As bLookUpEdit, indexReportu As Integer) As String
        ' An empty selection falls back to the default row's Id.
        Dim zostavaId As String = If(lookup.EditValue Is Nothing, indexReportu.ToString, CType(lookup.EditValue, String))
        Dim dt As DataTable = CType(lookup.Properties.DataSource, DataTable)

        ' If the selected Id is no longer in the table, the lookup is reset to the default row.
        ' Example: an unknown Oid sets EditValue to "132", Find returns the default row, and the
        ' function returns an empty string.
        Dim row As DataRow = dt.Rows.Find(zostavaId)
        If row Is Nothing Then
            lookup.EditValue = indexReportu.ToString
            row = dt.Rows.Find(lookup.EditValue)
        End If

        If row Is Nothing Then
            ' Reached only when even the default row cannot be found.
            Throw New InvalidOperationException("Vybraná PDF zostava už nie je dostupná. Zvoľte ju znova.")
        End If

        ' Returns an empty string for the default row and the report name for a saved report.
        Return CStr(row("RozlozenieReportu"))
    End Function

    Private Sub AktualizujViditelnostPdfZostav()
        ' Guards against calls made before the layout items exist.
        If layPdfFA Is Nothing Then Return
        ' The PDF report lookups show only for export operations where attaching the document PDF
        ' is checked.
        Call (New BaseLayoutItem() {layPdfFA, layPdfPreddavok}).SetVisibility(JeDruhOperacieExport() AndAlso BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.Checked, True)
    End Sub

    Private Sub BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditExportDoXmlVkladatPdfDokladuAkoPrilohu.CheckedChanged
        AktualizujViditelnostPdfZostav()
    End Sub

#End Region



    Private Sub BImageComboBoxEditDruhOperacie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditDruhOperacie.SelectedIndexChanged
        Dim operaciaNaskartovaneItems As BaseLayoutItem() = {layDruhOperacie}
        ' Downloading has no extra options, so this group is empty and showing it changes nothing.
        Dim operaciaImportXmlDoSystemuItems As BaseLayoutItem() = {}
        Dim operaciaImportNaskartovaneItems As BaseLayoutItem() = {layImportVyber, BEmptySpaceItemImportText, layImportTypDokladuFA, layImportTypDokladuPDF,
            layImportZakladatKarty, layImportPolNazovPodlaXml,
            layKartyHladatPodlaCislaKartyPartnera, layImportZakladatOrganizacie, layImportDefaultKartaPreNenajdeneKarty,
            layImportovatDoSkladu}
        Dim operaciaPriecinokSuboriItems As BaseLayoutItem() = {layPriecinokImport, layImportSubor, layDragAndDropImport, layClearImportFiles}

        Dim operaciaExportNaskartovaneItems As BaseLayoutItem() = {BEmptySpaceItemExportText, BEmptySpaceItemExportSposobVyberuText,
            layExportNeexportovatUzExportovane,
            layExportPrepisatDatumVysteveniaNaDnesny, layExportUpravitSplatnost,
            BEmptySpaceItemExportVolitelnePoliaText,
            BEmptySpaceItemVedlaVolitenychPoli,
            layExportDoXmlVkladatPdfDokladuAkoPrilohu, layExportovatDoXmlAjPrilohyDokladu,
            layExportovatCislaKariet,
            layInformacnePolozky,
            layExportTypDoklFA, layExportTypDoklPDF,
            layExportovatDnesneDokl, layExportovatVcerajsieDokl,
            layExportovatPodlaOznaceniaVyber, layExportPodlaOznacenia,
            layExportovatPodlaDatumu, layExportDatumOd, layExportDatumDo,
            layExportovatPodlaDatumuVystavenia, layExportDatumVystaveniaOd, layExportDatumVystaveniaDo,
            layExportovatPodlaCisla, layExportCisloDokladuOd, layExportCisloDokladuDo}
        Dim operaciaSubor As BaseLayoutItem() = {layPriecinokExport, BEmptySpaceItemExportVyplnovacMiesta,
            layDragAndDropExport, layClearExportFile}
        Dim operaciaEmptyBottom As BaseLayoutItem() = {BEmptySpaceItemOddelovacImportuExportu}

        ' Every operation-specific group is hidden first and the Select Case reveals only what the
        ' chosen operation needs. layDruhOperacie is not in this list, so the operation selector
        ' stays visible.
        Call (New IEnumerable(Of BaseLayoutItem)() {operaciaImportXmlDoSystemuItems, operaciaImportNaskartovaneItems, operaciaPriecinokSuboriItems, operaciaExportNaskartovaneItems, operaciaSubor, operaciaEmptyBottom}).
            SetVisibility(False, False)

        ' The action button stays disabled with "-" unless a case below sets a caption.
        BSimpleButtonImportExport.Enabled = False
        BSimpleButtonImportExport.Text = "-"
        ' Clears the file lists so files picked for the previous operation are not carried into
        ' the new one.
        VycistiZoznamSuborovNaExportAImport()

        BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.TextVisible = False
        ' The delegate passed here enables the action button and sets its caption in one call.
        Dim nbSetButtonText As New go(Of String)(Sub(btnText)
                                                     BSimpleButtonImportExport.Enabled = True
                                                     BSimpleButtonImportExport.Text = btnText
                                                 End Sub)
        Select Case Param_DruhOperacie
            Case eEFakturaDruhOperacie.StiahnutZoSapi
                operaciaImportXmlDoSystemuItems.SetVisibility(True, True)
                nbSetButtonText("Stiahnuť")
            Case eEFakturaDruhOperacie.ImportovatStiahnute
                operaciaImportNaskartovaneItems.SetVisibility(True, True)
                nbSetButtonText("Importovať")
            Case eEFakturaDruhOperacie.StiahnutAImportovat
                Call (New IEnumerable(Of BaseLayoutItem)() {operaciaImportXmlDoSystemuItems, operaciaImportNaskartovaneItems}).
                    SetVisibility(True, True)
                nbSetButtonText("Stiahnuť a importovať")
            Case eEFakturaDruhOperacie.ImportovatXmlDoPrijatych
                operaciaPriecinokSuboriItems.SetVisibility(True, True)
                ' File-based operations also show the information text above the run and cancel
                ' buttons; XML export does the same below.
                BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.TextVisible = True
                nbSetButtonText("Importovať XML")
            Case eEFakturaDruhOperacie.ImportovatXmlDoVystavenych
                Call (New IEnumerable(Of BaseLayoutItem)() {operaciaPriecinokSuboriItems, operaciaImportNaskartovaneItems}).
                    SetVisibility(True, True)
                ' Importing XML into issued invoices reuses the import options but hides the
                ' selection combo and the partner card-number option.
                Call (New BaseLayoutItem() {layImportVyber, layKartyHladatPodlaCislaKartyPartnera}).
                    SetVisibility(False, False)
                nbSetButtonText("Importovať do FV/PDFV")
            Case eEFakturaDruhOperacie.OdoslatDoSapi
                operaciaExportNaskartovaneItems.SetVisibility(True, True)
                nbSetButtonText("Odoslať")
            Case eEFakturaDruhOperacie.ExportovatDoXml
                Call (New IEnumerable(Of BaseLayoutItem)() {operaciaExportNaskartovaneItems, operaciaSubor}).
                    SetVisibility(True, True)
                BEmptySpaceItemInfoRiadokNadSpustitAZrusitBtns.TextVisible = True
                nbSetButtonText("Exportovať")
        End Select

        ' The move codes depend on the operation, so the document-type lookups are refreshed after
        ' every switch.
        NaplnTypyDokladovImportu()
        AktualizujViditelnostPdfZostav()
    End Sub

    Private Sub eFakturaDialog_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NaplnTypyDokladovImportu()
        Dim defaultBuild As Boolean = False
        AktualizujViditelnostPdfZostav()


        ' Checks run in order: eFaktura switched off globally, then sending off for exports, then
        ' receiving off for imports. Importing XML into issued invoices is exempt from the
        ' receiving check.
        If Not ADE.Nastavenia.GlobalOasis.Efaktura Then
            Info.Zakaz("V nastaveniach máte eFaktúru vypnutú")
            Me.Close()
        ElseIf JeDruhOperacieExport() AndAlso Not ADE.Nastavenia.GlobalOasis.eFakturyOdosielat Then
            Info.Zakaz("V nastaveniach máte odosielanie eFaktúr vypnuté")
            Me.Close()
        ElseIf JeDruhOperacieImport() AndAlso Param_DruhOperacie <> eEFakturaDruhOperacie.ImportovatXmlDoVystavenych AndAlso Not ADE.Nastavenia.GlobalOasis.eFakturyPrijimat Then
            Info.Zakaz("V nastaveniach máte prijímanie eFaktúr vypnuté")
            Me.Close()
        End If
        ' Outside demo mode every operation except importing XML into issued invoices is refused
        ' and the form is closed.
        If Param_DruhOperacie <> eEFakturaDruhOperacie.ImportovatXmlDoVystavenych AndAlso Not ADE.Nastavenia.GlobalOasis.eFakturaDemo Then
            Info.Zakaz("eFaktúry je zatiaľ možné odosielať výlučne v testovacom režime.",
                         "Upozornenie: po zaregistrovaní sa do ostrého systému je firma povinná odosielať všetky svoje faktúry ako eFaktúry a taktiež prijímať " &
                             "všetky eFaktúry, ktoré jej ktokoľvek pošle.",
                         "(Na hornej lište ""Systém"" -> ""Nastavenia aplikácie"" -> ""OASIS"" -> ""eFaktúra"" -> ""Demo režim"")")
            Me.Close()
        End If
        ' The title shows the accounting year, with a warning when that year differs from the
        ' current calendar year.
        Me.Text = $"eFaktúry ({ADE.RokAkoInt})"
        If Not ADE.RokAkoInt = Today.Year Then
            Info.Vystraha($"Pozor, toto okno je otvorené v roku {ADE.RokAkoInt} a pracuje s dokladmi z roku {ADE.RokAkoInt}")
        End If

    End Sub

#Region "Import Vyber"

    Private Sub BButtonEditImportPriecinok_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditImportPriecinok.ButtonClick
        Dim otvorPriecinkBrowser As New DevExpress.XtraEditors.XtraFolderBrowserDialog
        otvorPriecinkBrowser.AllowDragDrop = False

        otvorPriecinkBrowser.Title = "Priečinok odkiaľ importovať"
        ' The browser starts at the folder already entered, or at the desktop when the field is
        ' empty.
        otvorPriecinkBrowser.SelectedPath = If(BButtonEditImportPriecinok.Text.IsNotEmpty(), BButtonEditImportPriecinok.Text, My.Computer.FileSystem.SpecialDirectories.Desktop)
        If otvorPriecinkBrowser.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            BButtonEditImportPriecinok.Text = otvorPriecinkBrowser.SelectedPath
        End If
    End Sub

    Private Sub ButtonEditImportSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditImportSubor.ButtonClick
        Dim startDir As String
        ' The file dialog starts in the chosen import folder; otherwise it starts on the desktop
        ' path passed through Retazce.AddBs.
        If Param_Import_PriecinokImport.IsNotEmpty() Then
            startDir = Param_Import_PriecinokImport
        Else
            startDir = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.Desktop)
        End If

        Dim otvorSuborBrowser As New OpenFileDialog
        otvorSuborBrowser.InitialDirectory = startDir
        otvorSuborBrowser.Filter = "XML súbor (*.xml)|*.xml"
        otvorSuborBrowser.FilterIndex = 1
        ' RestoreDirectory puts the process's current directory back after the dialog closes.
        otvorSuborBrowser.RestoreDirectory = True
        otvorSuborBrowser.Multiselect = False
        If otvorSuborBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Acts only when exactly one named file was returned.
            If otvorSuborBrowser.FileName.IsNotEmpty AndAlso otvorSuborBrowser.FileNames.Length = 1 Then
                Dim file As IO.FileInfo = New IO.FileInfo(otvorSuborBrowser.FileName)
                BButtonEditImportSubor.Text = file.Name
                ' Under Option Compare Text this comparison ignores case, so a path that differs
                ' only in letter case leaves the folder field unchanged.
                If file.Directory.FullName <> BButtonEditImportPriecinok.Text Then
                    BButtonEditImportPriecinok.Text = file.Directory.FullName
                End If
                ' A single picked file replaces any earlier list with one (folder, file name)
                ' entry.
                ZoznamSuborovPreImport.Clear()
                ZoznamSuborovPreImport.Add((file.Directory.FullName, file.Name))
            End If
        End If
    End Sub

    Private Sub BLabelDragAndDropImport_DragEnter(sender As Object, e As DragEventArgs) Handles BLabelDragAndDropImport.DragEnter
        'Kontrola ci sa jedna o subory
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub
#End Region

End Class
End Namespace
