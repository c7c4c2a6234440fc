' A DevExpress form that lets the user pick an XML operation kind, record types and files or
' folders, then prepares either the import or the export panel. The constructor creates a unit of
' work, and Inicializacia fills the lookups and masks from that unit of work. The checked record
' types drive one shared filter over document types, and that filter feeds four lookups. Changing
' the operation kind shows only the matching layout group and enables the start button. Option
' Compare Text makes the string "=" comparisons below, such as the folder check, case-insensitive.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.EcosunXmlStruktury

Namespace EcoSun.Win.Fenrevel
Partial Public Class EcosunXmlExportImportForm : Inherits Fw.Win.bXtraForm

    ''' <summary>
    ''' Data context of the application. The constructor creates the unit of work below from it, and
    ''' the card, warehouse and document-type lookups load through that unit of work.
    ''' </summary>
    Private Property ADE As AplikaciaDataEcosun
    Private Property Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Set only by the second constructor. Inicializacia reads it to preselect a record type and to
    ''' choose the window icon.
    ''' </summary>
    Private Property PanelGrid As Fw.Win.uPanelGrid

    'pri import sa nastaví podprečinok s importovanými súbormi aby ich následne uploadol do databázy

    Private Property ZoznamSuborovPreImport As New List(Of (Priecinok As String, Subor As String))

    'pri exporte si export načíta zoznam súborov, vytvorí XMLka a následne ich telom premapuje, zábastpí a uploadne

    Private Property ZoznamSuborovPreExport As New List(Of String)
    ''' <summary>
    ''' One collection bound to all four document-type lookups. Its Criteria, set in
    ''' AktualizujKriteriumTypovDokladov, filters every one of them at once.
    ''' </summary>
    Private Property TypyDokladov As XPCollectionSun

    'vlastnosti získané z GUI

    Private ReadOnly Property Param_DruhOperacie As ObneDor.EcoSun.Data.EcosunXmlBase.eEcosunXmlDruhOperacie
        Get
            ' The editor value converts implicitly to the enum. An empty editor yields the enum's
            ' zero value.
            Return BImageComboBoxEditDruhOperacie.EditValue
        End Get
    End Property

    ''' <summary>
    ''' Rebuilt on every read, so callers that read it several times pay for several scans.
    ''' </summary>
    Private ReadOnly Property Param_TypyZaznamov As List(Of Type)
        Get

            Dim txx As New List(Of Type)

            If BCheckedComboBoxEditTypyZaznamov.GetCheckedValues(False, False, False) Is Nothing Then
                Return txx
            Else
                ' The checked values are display texts. They are matched against Item4 of each
                ' supported-type tuple, and Item1, the record type, is collected in
                ' PodporovaneTypy order.
                Dim zz = BCheckedComboBoxEditTypyZaznamov.GetCheckedValues(False, False, False).Cast(Of String)

                For Each x In EcosunXmlBase.PodporovaneTypy
                    If zz.Contains(x.Item4) Then
                        txx.Add(x.Item1)
                    End If
                Next
                Return txx
            End If
        End Get
    End Property

    Private ReadOnly Property Param_PriecinokImport As String
        Get
            Return BButtonEditImportPriecinok.Text
        End Get
    End Property

    Private ReadOnly Property Param_SuborImport As String
        Get
            Return BButtonEditImportSubor.Text
        End Get
    End Property

    Private ReadOnly Property Param_PriecinokExport As String
        Get
            Return BButtonEditExportPriecinok.Text
        End Get
    End Property

    Private ReadOnly Property Param_DatumOd As DateTime
        Get
            ' A null editor yields DateTime.MinValue. Date strips any time part, so 5.3. 14:20
            ' becomes 5.3. 00:00.
            Return CDate(If(BDateEditExportDatumOd.EditValue, DateTime.MinValue)).Date
        End Get
    End Property

    Private ReadOnly Property Param_DatumDo As DateTime
        Get
            Return CDate(If(BDateEditExportDatumDo.EditValue, DateTime.MinValue)).Date
        End Get
    End Property

    Public Sub New(pAppWin As AplikaciaWin)
        MyBase.New(pAppWin)

        ADE = AplikaciaData
        Uow = New UnitOfWorkEcoSun(ADE)

        ' A default icon set before the designer runs. Inicializacia may replace it with the icon
        ' of the grid's parent form.
        Me.Icon = AplikaciaWin.MainForm.Icon

        ' Pridá sa kód pre volanie New
        InitializeComponent()

        ' Must run after InitializeComponent, because it binds and reads the designer controls.
        Inicializacia()

    End Sub

    Public Sub New(pAppWin As AplikaciaWin, pPanel As Fw.Win.uPanelGrid)

        Me.New(pAppWin)

        PanelGrid = pPanel
    End Sub

    Private Sub Inicializacia()

        AplikaciaWin.WaitCursorStart()

        BindImageComboBoxEditEnum(BImageComboBoxEditDruhOperacie, GetType(EcosunXmlBase.eEcosunXmlDruhOperacie))   '.Handle vyhodí chybu

        ' The Export_DodaciListy item stays in the list only when a grid is given and its object
        ' type is one of the supported types.
        If PanelGrid Is Nothing OrElse EcosunXmlBase.PodporovaneTypy.Where(Function(f) f.Item1 Is PanelGrid.ObjectType).Count = 0 Then
            BCheckedComboBoxEditTypyZaznamov.Properties.Items.Remove(EcosunXmlBase.eEcosunXmlDruhOperacie.Export_DodaciListy)
        End If

        BindCheckedComboBox(BCheckedComboBoxEditTypyZaznamov, EcosunXmlBase.PodporovaneTypy.Select(Function(f) f.Item4).ToList)

        If PanelGrid IsNot Nothing AndAlso EcosunXmlBase.PodporovaneTypy.Any(Function(f) f.Item1 Is PanelGrid.ObjectType) Then
            ' Preselects the record type of the grid. This raises EditValueChanged while
            ' TypyDokladov is still Nothing, so the criteria update exits early at that point.
            BCheckedComboBoxEditTypyZaznamov.EditValue = EcosunXmlBase.PodporovaneTypy.Where(Function(f) f.Item1 Is PanelGrid.ObjectType).First().Item4

            ' Takes the icon from the first parent form found along the grid's chain, otherwise
            ' from the main form.
            Me.Icon = If(PanelGrid?.ParentForm?.Icon, If(PanelGrid?.ParentForm1?.Icon, If(PanelGrid?.ParentbXtraForm?.Icon, AplikaciaWin.MainForm.Icon)))
        End If

        Dim cestaPriecinokHistoria = EcosunXmlBase.CestaPriecinokHistoriaOdlozeneXML_Import_Zle(ADE)
        ' The existence check is needed because listing a missing directory throws an exception.
        If IO.Directory.Exists(cestaPriecinokHistoria) Then
            ' Any leftover XML in the failed-import folder triggers a warning, and the folder
            ' opens in Explorer so the user can deal with those files.
            If Not IO.Directory.GetFileSystemEntries(cestaPriecinokHistoria, "*.xml").Length = 0 Then
                Fw.Win.Info.Vystraha("Priečinok na XML súbory, ktoré sa nepodarilo naimportovať nie je prázdny", cestaPriecinokHistoria)
                Process.Start("explorer.exe", cestaPriecinokHistoria)
            End If
        End If

        ' The import label accepts dropped files. The export label is instead a drag source, and
        ' its drag begins in the MouseDown handler.
        BLabelDragAndDropImport.AllowDrop = True

        BLabelDragAndDropExport.AllowDrop = False
        AddHandler BLabelDragAndDropExport.MouseDown, AddressOf BLabelDragAndDropExport_MouseDown

        'prepopulácia hodnôt ComboBoxov

        Dim kartyZoz As New XPCollectionSun(Uow, GetType(tKartaNeskladova)) : kartyZoz.Load()
        ' Shows KatalogCisloNazov and stores the card Oid. The extra columns use dotted paths
        ' through the card's warehouse and catalog.
        BindXpoLookup(BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde, "KatalogCisloNazov", kartyZoz, "Oid", {String.Format("{0}.{1}", tKartaNeskladova.EcStlpce.Sklad, tsklad.EcStlpce.Cislo), String.Format("{0}.{1}", tKartaNeskladova.EcStlpce.Katalog, tKatalog.EcStlpce.Cislo), String.Format("{0}.{1}", tKartaNeskladova.EcStlpce.Katalog, tKatalog.EcStlpce.Nazov)})

        Dim skladyZoz As New XPCollectionSun(Uow, GetType(tSklad)) : skladyZoz.Load()
        BindXpoLookup(BLookUpEditImportovatDoSkladu, tSklad.EcStlpce.CisloNazov, skladyZoz, "Oid", {tSklad.EcStlpce.Cislo, tSklad.EcStlpce.Nazov})

        TypyDokladov = New XPCollectionSun(Uow, GetType(tDokladTyp))
        ' Passes False, so the collection does a first Load rather than a Reload, because nothing
        ' is bound to it yet.
        AktualizujKriteriumTypovDokladov(False)
        BindXpoLookup(BLookUpEditImportTypDokladuTuzemsko, tDokladTyp.EcStlpce.Kod, TypyDokladov, tDokladTyp.EcStlpce.Kod, {tDokladTyp.EcStlpce.Kod, tDokladTyp.EcStlpce.Nazov})
        BindXpoLookup(BLookUpEditImportTypDokladuNoVatEU, tDokladTyp.EcStlpce.Kod, TypyDokladov, tDokladTyp.EcStlpce.Kod, {tDokladTyp.EcStlpce.Kod, tDokladTyp.EcStlpce.Nazov})
        BindXpoLookup(BLookUpEditImportTypDokladuEuOSS, tDokladTyp.EcStlpce.Kod, TypyDokladov, tDokladTyp.EcStlpce.Kod, {tDokladTyp.EcStlpce.Kod, tDokladTyp.EcStlpce.Nazov})
        BindXpoLookup(BLookUpEditImportTypDokladuMimoEU, tDokladTyp.EcStlpce.Kod, TypyDokladov, tDokladTyp.EcStlpce.Kod, {tDokladTyp.EcStlpce.Kod, tDokladTyp.EcStlpce.Nazov})


        BindImageComboBoxEditEnum(BImageComboBoxEditImportDokladDatumPrijatia, GetType(eEcosunXmlImportDokladovDatumPrijmu))


        ' The n0 mask allows whole numbers only, and the display format matches the edit format.
        For Each calcEdit In {BCalcEditExportCisloDokladuOd, BCalcEditExportCisloDokladuDo}
            calcEdit.Properties.Mask.EditMask = "n0"
            calcEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Next
        AplikaciaWin.WaitCursorEnd()

    End Sub

    Private Sub BCheckedComboBoxEditTypyZaznamov_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditTypyZaznamov.EditValueChanged
        AktualizujKriteriumTypovDokladov(True)
    End Sub

    Private Sub AktualizujKriteriumTypovDokladov(pReloadNamiestoLoad As Boolean)

        If TypyDokladov Is Nothing Then Exit Sub

        ' When no record type is checked, all four movement-code ranges are allowed, so the
        ' lookups show every document type.
        Dim informacnePrekryv = Param_TypyZaznamov.Count = 0

        Dim criteria2 As List(Of CriteriaOperator) = New List(Of CriteriaOperator)

        Dim cestaPolozke = $"{tDokladTyp.EcStlpce.TypPohybu}.{tDokladTyp.EcStlpce.Kod}"

        ' Each record type maps to a range of movement codes. For example, checking only tDokladVE
        ' gives one operator, 200–249, which is used directly; checking two types joins their
        ' ranges with OR.
        If Param_TypyZaznamov.Contains(GetType(tDokladPE)) OrElse informacnePrekryv Then criteria2.Add(New BetweenOperator(cestaPolozke, 100, 149))

        If Param_TypyZaznamov.Contains(GetType(tDokladVE)) OrElse informacnePrekryv Then criteria2.Add(New BetweenOperator(cestaPolozke, 200, 249))

        If Param_TypyZaznamov.Contains(GetType(tDokladODPFV)) OrElse informacnePrekryv Then criteria2.Add(New BetweenOperator(cestaPolozke, 400, 449))

        If Param_TypyZaznamov.Contains(GetType(tDokladOVPFD)) OrElse informacnePrekryv Then criteria2.Add(New BetweenOperator(cestaPolozke, 450, 499))

        TypyDokladov.Criteria = If(criteria2.Count = 1, criteria2.First, CriteriaOperator.Or(criteria2.ToArray))
        ' After a change in the selection, the four lookups are cleared first, because their old
        ' values may fall outside the new filter. The collection is then reloaded.
        If (pReloadNamiestoLoad) Then
            BLookUpEditImportTypDokladuTuzemsko.EditValue = Nothing
            BLookUpEditImportTypDokladuNoVatEU.EditValue = Nothing
            BLookUpEditImportTypDokladuEuOSS.EditValue = Nothing
            BLookUpEditImportTypDokladuMimoEU.EditValue = Nothing

            TypyDokladov.Reload()
        Else
            TypyDokladov.Load()
        End If

    End Sub

    Private Sub BImageComboBoxEditDruhOperacie_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditDruhOperacie.EditValueChanged

        Dim commonImport() As BaseLayoutItem = {layPriecinokImport, layImportSubor, layDragAndDropImport, layClearImportFiles, layImportZakladatKarty, layImportZakladatSklady,
            layImportPolNazovPodlaXml,
                                                layImportDefaultKartaPreNenajdeneKarty, layImportovatDoSkladu, layImportTypDokladuTuzemsko, layImportTypDokladuMimoEU,
                                                    layImportTypDokladuNoVatEU, layImportTypDokladuEuOSS, layImportDokladDatumPrijatia, BEmptySpaceItem2}

        Dim commonExport() As BaseLayoutItem = {layPriecinokExport, BEmptySpaceItemExportVyplnovacMiesta, layDragAndDropExport, layClearExportFile, layExportDatumOd, layExportDatumDo, layExportCisloDokladuOd, layExportCisloDokladuDo, layExportNeexportovatUzExportovane}
        Dim separators() As BaseLayoutItem = {BEmptySpaceItemOddelovacDruhuTypuAImportu, BEmptySpaceItemOddelovacImportuExportu}

        ' All groups are hidden and the button is disabled first, so only the group for the chosen
        ' kind is shown again below.
        ExtensionsControl.SetVisibility({commonImport, commonExport, separators}, False, False)
        BSimpleButtonImportExport.Enabled = False
        BSimpleButtonImportExport.Text = "-"

        ' The file lists are reset on every change of kind, so files picked for one operation do
        ' not carry over to the other.
        VycistiZoznamSuborovNaExportAImport()


        If EcosunXmlBase.JeDruhOperacieExport(Param_DruhOperacie) Then
            commonExport.SetVisibility(True, True)
            BSimpleButtonImportExport.Enabled = True
            BSimpleButtonImportExport.Text = "Spustiť export"
        ElseIf EcosunXmlBase.JeDruhOperacieImport(Param_DruhOperacie) Then
            commonImport.SetVisibility(True, True)
            BSimpleButtonImportExport.Enabled = True
            BSimpleButtonImportExport.Text = "Spustiť import"
        End If
    End Sub

    Private Sub btnLogy_Click(sender As Object, e As EventArgs) Handles btnLogy.Click
        Dim cestaPriecinokHistoria = EcosunXmlBase.CestaPriecinokHistoriaOdlozeneXML(ADE)
        ' Creates the history folder first, so Explorer opens an existing path.
        If Not IO.Directory.Exists(cestaPriecinokHistoria) Then
            IO.Directory.CreateDirectory(cestaPriecinokHistoria)
        End If
        Process.Start("explorer.exe", cestaPriecinokHistoria)
    End Sub

    Private Sub BButtonEditImportPriecinok_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditImportPriecinok.ButtonClick
        Dim fb As New XtraFolderBrowserDialog

        fb.AllowDragDrop = False
        fb.Title = "Priečinok odkiaľ importovať"
        ' The dialog starts at the folder already entered, or at the Desktop when the field is
        ' empty.
        fb.SelectedPath = If(BButtonEditImportPriecinok.Text.IsNotEmpty, BButtonEditImportPriecinok.Text, My.Computer.FileSystem.SpecialDirectories.Desktop)

        With fb
            If .ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                BButtonEditImportPriecinok.Text = .SelectedPath
            End If
        End With
    End Sub

    Private Sub ButtonEditImportSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditImportSubor.ButtonClick

        Dim startupPath = If(Me.Param_PriecinokImport.IsNotEmpty, Me.Param_PriecinokImport, My.Computer.FileSystem.SpecialDirectories.Desktop.AddBs)

        ' Create an instance of the open file dialog box.
        Dim openFileDialog1 As New OpenFileDialog With
        {
        .InitialDirectory = startupPath,
        .Filter = "XML súbor (*.xml)|*.xml",
        .FilterIndex = 1,
        .RestoreDirectory = True,
        .Multiselect = False
        }

        ' Call the ShowDialog method to show the dialog box.
        Dim userClickedOK As Boolean = (openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK)

        ' Process input if the user clicked OK.
        If (userClickedOK) Then

            ' Multiselect is off, so this check only confirms that the dialog returned exactly one
            ' named file.
            If openFileDialog1.FileName.IsNotEmpty AndAlso openFileDialog1.FileNames.Length = 1 Then
                '! aktualizuje aj priecinok importovanych zaznamov

                Dim inf As New IO.FileInfo(openFileDialog1.FileName)
                ' The file box keeps only the file name. The folder box is synced to the file's
                ' directory, and with Option Compare Text a change in letter case alone does not
                ' rewrite it.
                Me.BButtonEditImportSubor.Text = inf.Name

                If Not inf.Directory.FullName = Me.BButtonEditImportPriecinok.Text Then Me.BButtonEditImportPriecinok.Text = inf.Directory.FullName

                ' Picking a single file replaces the whole import list with one pair of directory
                ' and file name.
                ZoznamSuborovPreImport.Clear()
                ZoznamSuborovPreImport.Add((inf.Directory.FullName, inf.Name))
            End If
        End If

    End Sub

    Private Sub BLabelDragAndDropImport_DragEnter(sender As Object, e As Windows.Forms.DragEventArgs) Handles BLabelDragAndDropImport.DragEnter
        ' Only file drops get the Copy effect. Any other data gets None, so the label refuses the
        ' drop.
        If e.Data.GetDataPresent(Windows.Forms.DataFormats.FileDrop) Then
            e.Effect = Windows.Forms.DragDropEffects.Copy
        Else
            e.Effect = Windows.Forms.DragDropEffects.None
        End If
    End Sub

End Class
End Namespace
