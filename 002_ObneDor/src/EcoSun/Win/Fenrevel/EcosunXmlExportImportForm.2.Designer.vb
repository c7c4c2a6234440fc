Namespace EcoSun.Win.Fenrevel
Partial Class EcosunXmlExportImportForm
	Inherits ObneDor.Fw.Win.bXtraForm

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EcosunXmlExportImportForm))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNeexportovatUzVyexportovane = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnLogy = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditExportCisloDokladuDo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditExportCisloDokladuOd = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditExportDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditExportDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BImageComboBoxEditImportDokladDatumPrijatia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditImportovatDoSkladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditImportTypDokladuEuOSS = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditImportTypDokladuMimoEU = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditImportTypDokladuNoVatEU = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditImportTypDokladuTuzemsko = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditImportZakladatSklady = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditImportZakladatKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckedComboBoxEditTypyZaznamov = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLabelClearFilesForExport = New ObneDor.Fw.Win.bLabel()
        Me.BLabelClearFilesForImport = New ObneDor.Fw.Win.bLabel()
        Me.BLabelDragAndDropImport = New ObneDor.Fw.Win.bLabel()
        Me.BImageComboBoxEditDruhOperacie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonImportExport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelDragAndDropExport = New ObneDor.Fw.Win.bLabel()
        Me.BButtonEditImportSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditImportPriecinok = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditExportPriecinok = New ObneDor.Fw.Win.bButtonEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDruhOperacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemOddelovacDruhuTypuAImportu = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemOddelovacImportuExportu = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layDragAndDropImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDragAndDropExport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItemExportVyplnovacMiesta = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layImportSubor = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPriecinokImport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPriecinokExport = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layClearImportFiles = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layClearExportFile = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layImportZakladatKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportTypDokladuTuzemsko = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportTypDokladuNoVatEU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportTypDokladuMimoEU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportTypDokladuEuOSS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportovatDoSkladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportDefaultKartaPreNenajdeneKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportZakladatSklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layImportDokladDatumPrijatia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layExportDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportCisloDokladuOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportCisloDokladuDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layTypZaznamu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layExportNeexportovatUzExportovane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditImportPolNazovPodlaXml = New ObneDor.Fw.Win.bCheckEdit()
        Me.layImportPolNazovPodlaXml = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditNeexportovatUzVyexportovane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditExportCisloDokladuDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditExportCisloDokladuOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditExportDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditImportDokladDatumPrijatia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportovatDoSkladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportTypDokladuEuOSS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportTypDokladuMimoEU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportTypDokladuNoVatEU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportTypDokladuTuzemsko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportZakladatSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportZakladatKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTypyZaznamov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhOperacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditImportSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditImportPriecinok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditExportPriecinok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDruhOperacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemOddelovacDruhuTypuAImportu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemOddelovacImportuExportu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDragAndDropImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDragAndDropExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemExportVyplnovacMiesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPriecinokImport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPriecinokExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layClearImportFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layClearExportFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportZakladatKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportTypDokladuTuzemsko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportTypDokladuNoVatEU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportTypDokladuMimoEU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportTypDokladuEuOSS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportovatDoSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportDefaultKartaPreNenajdeneKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportZakladatSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportDokladDatumPrijatia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportCisloDokladuOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportCisloDokladuDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypZaznamu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExportNeexportovatUzExportovane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportPolNazovPodlaXml.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportPolNazovPodlaXml, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.AutoSize = True
        Me.BLayoutControlMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditImportPolNazovPodlaXml)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNeexportovatUzVyexportovane)
        Me.BLayoutControlMain.Controls.Add(Me.btnLogy)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditExportCisloDokladuDo)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditExportCisloDokladuOd)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditExportDatumDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditExportDatumOd)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditImportDokladDatumPrijatia)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportovatDoSkladu)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportTypDokladuEuOSS)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportTypDokladuMimoEU)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportTypDokladuNoVatEU)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportTypDokladuTuzemsko)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditImportZakladatSklady)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditImportZakladatKarty)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditTypyZaznamov)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelClearFilesForExport)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelClearFilesForImport)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelDragAndDropImport)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditDruhOperacie)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonImportExport)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelDragAndDropExport)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditImportSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditImportPriecinok)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditExportPriecinok)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(803, 29, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(709, 411)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditNeexportovatUzVyexportovane
        '
        Me.BCheckEditNeexportovatUzVyexportovane.EnterIndex = 0
        Me.BCheckEditNeexportovatUzVyexportovane.EnterStop = False
        Me.BCheckEditNeexportovatUzVyexportovane.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNeexportovatUzVyexportovane.Location = New System.Drawing.Point(12, 272)
        Me.BCheckEditNeexportovatUzVyexportovane.Name = "BCheckEditNeexportovatUzVyexportovane"
        Me.BCheckEditNeexportovatUzVyexportovane.Properties.Caption = "Z exportu vynechať v minulosti už vyexportované záznamy"
        Me.BCheckEditNeexportovatUzVyexportovane.Size = New System.Drawing.Size(308, 20)
        Me.BCheckEditNeexportovatUzVyexportovane.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNeexportovatUzVyexportovane.TabIndex = 76
        '
        'btnLogy
        '
        Me.btnLogy.EnterIndex = 0
        Me.btnLogy.EnterMoveNextControl = False
        Me.btnLogy.EnterStop = False
        Me.btnLogy.Location = New System.Drawing.Point(585, 12)
        Me.btnLogy.Name = "btnLogy"
        Me.btnLogy.PaintDisabledAsEnabled = False
        Me.btnLogy.Size = New System.Drawing.Size(112, 22)
        Me.btnLogy.StyleController = Me.BLayoutControlMain
        Me.btnLogy.TabIndex = 75
        Me.btnLogy.Text = "Zobraziť logy"
        '
        'BCalcEditExportCisloDokladuDo
        '
        Me.BCalcEditExportCisloDokladuDo.EnterIndex = 0
        Me.BCalcEditExportCisloDokladuDo.EnterStop = False
        Me.BCalcEditExportCisloDokladuDo.HodnotaAutomatickyPamatat = True
        Me.BCalcEditExportCisloDokladuDo.Location = New System.Drawing.Point(502, 320)
        Me.BCalcEditExportCisloDokladuDo.Name = "BCalcEditExportCisloDokladuDo"
        Me.BCalcEditExportCisloDokladuDo.NemenitDisabledColor = False
        Me.BCalcEditExportCisloDokladuDo.NezobrazovatKalkulacku = True
        Me.BCalcEditExportCisloDokladuDo.NezobrazovatNulu = False
        Me.BCalcEditExportCisloDokladuDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditExportCisloDokladuDo.Size = New System.Drawing.Size(195, 20)
        Me.BCalcEditExportCisloDokladuDo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditExportCisloDokladuDo.TabIndex = 74
        Me.BCalcEditExportCisloDokladuDo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditExportCisloDokladuOd
        '
        Me.BCalcEditExportCisloDokladuOd.EnterIndex = 0
        Me.BCalcEditExportCisloDokladuOd.EnterStop = False
        Me.BCalcEditExportCisloDokladuOd.HodnotaAutomatickyPamatat = True
        Me.BCalcEditExportCisloDokladuOd.Location = New System.Drawing.Point(158, 320)
        Me.BCalcEditExportCisloDokladuOd.Name = "BCalcEditExportCisloDokladuOd"
        Me.BCalcEditExportCisloDokladuOd.NemenitDisabledColor = False
        Me.BCalcEditExportCisloDokladuOd.NezobrazovatKalkulacku = True
        Me.BCalcEditExportCisloDokladuOd.NezobrazovatNulu = False
        Me.BCalcEditExportCisloDokladuOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditExportCisloDokladuOd.Size = New System.Drawing.Size(194, 20)
        Me.BCalcEditExportCisloDokladuOd.StyleController = Me.BLayoutControlMain
        Me.BCalcEditExportCisloDokladuOd.TabIndex = 73
        Me.BCalcEditExportCisloDokladuOd.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditExportDatumDo
        '
        Me.BDateEditExportDatumDo.EditValue = Nothing
        Me.BDateEditExportDatumDo.EnterIndex = 0
        Me.BDateEditExportDatumDo.EnterStop = False
        Me.BDateEditExportDatumDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditExportDatumDo.Location = New System.Drawing.Point(502, 296)
        Me.BDateEditExportDatumDo.Name = "BDateEditExportDatumDo"
        Me.BDateEditExportDatumDo.NoUpAndDown = True
        Me.BDateEditExportDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditExportDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditExportDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditExportDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditExportDatumDo.Size = New System.Drawing.Size(195, 20)
        Me.BDateEditExportDatumDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditExportDatumDo.TabIndex = 72
        '
        'BDateEditExportDatumOd
        '
        Me.BDateEditExportDatumOd.EditValue = Nothing
        Me.BDateEditExportDatumOd.EnterIndex = 0
        Me.BDateEditExportDatumOd.EnterStop = False
        Me.BDateEditExportDatumOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditExportDatumOd.Location = New System.Drawing.Point(158, 296)
        Me.BDateEditExportDatumOd.Name = "BDateEditExportDatumOd"
        Me.BDateEditExportDatumOd.NoUpAndDown = True
        Me.BDateEditExportDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditExportDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditExportDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditExportDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditExportDatumOd.Size = New System.Drawing.Size(194, 20)
        Me.BDateEditExportDatumOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditExportDatumOd.TabIndex = 71
        '
        'BImageComboBoxEditImportDokladDatumPrijatia
        '
        Me.BImageComboBoxEditImportDokladDatumPrijatia.EnterIndex = 0
        Me.BImageComboBoxEditImportDokladDatumPrijatia.EnterStop = False
        Me.BImageComboBoxEditImportDokladDatumPrijatia.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditImportDokladDatumPrijatia.Location = New System.Drawing.Point(158, 214)
        Me.BImageComboBoxEditImportDokladDatumPrijatia.Name = "BImageComboBoxEditImportDokladDatumPrijatia"
        Me.BImageComboBoxEditImportDokladDatumPrijatia.NoUpAndDown = True
        Me.BImageComboBoxEditImportDokladDatumPrijatia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BImageComboBoxEditImportDokladDatumPrijatia.Size = New System.Drawing.Size(193, 20)
        Me.BImageComboBoxEditImportDokladDatumPrijatia.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditImportDokladDatumPrijatia.TabIndex = 70
        '
        'BLookUpEditImportovatDoSkladu
        '
        Me.BLookUpEditImportovatDoSkladu.DajLenPrezeranie = False
        Me.BLookUpEditImportovatDoSkladu.EditValueObject = Nothing
        Me.BLookUpEditImportovatDoSkladu.EnterIndex = 0
        Me.BLookUpEditImportovatDoSkladu.EnterStop = False
        Me.BLookUpEditImportovatDoSkladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportovatDoSkladu.Location = New System.Drawing.Point(501, 142)
        Me.BLookUpEditImportovatDoSkladu.Name = "BLookUpEditImportovatDoSkladu"
        Me.BLookUpEditImportovatDoSkladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportovatDoSkladu.NoUpAndDown = True
        Me.BLookUpEditImportovatDoSkladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditImportovatDoSkladu.Properties.NullText = "[Podľa XML]"
        Me.BLookUpEditImportovatDoSkladu.Size = New System.Drawing.Size(196, 20)
        Me.BLookUpEditImportovatDoSkladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportovatDoSkladu.TabIndex = 66
        Me.BLookUpEditImportovatDoSkladu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditImportTypDokladuEuOSS
        '
        Me.BLookUpEditImportTypDokladuEuOSS.DajLenPrezeranie = False
        Me.BLookUpEditImportTypDokladuEuOSS.EditValueObject = Nothing
        Me.BLookUpEditImportTypDokladuEuOSS.EnterIndex = 0
        Me.BLookUpEditImportTypDokladuEuOSS.EnterStop = False
        Me.BLookUpEditImportTypDokladuEuOSS.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportTypDokladuEuOSS.Location = New System.Drawing.Point(501, 190)
        Me.BLookUpEditImportTypDokladuEuOSS.Name = "BLookUpEditImportTypDokladuEuOSS"
        Me.BLookUpEditImportTypDokladuEuOSS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportTypDokladuEuOSS.NoUpAndDown = True
        Me.BLookUpEditImportTypDokladuEuOSS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditImportTypDokladuEuOSS.Properties.NullText = "[Podľa XML]"
        Me.BLookUpEditImportTypDokladuEuOSS.Size = New System.Drawing.Size(196, 20)
        Me.BLookUpEditImportTypDokladuEuOSS.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportTypDokladuEuOSS.TabIndex = 65
        Me.BLookUpEditImportTypDokladuEuOSS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditImportTypDokladuMimoEU
        '
        Me.BLookUpEditImportTypDokladuMimoEU.DajLenPrezeranie = False
        Me.BLookUpEditImportTypDokladuMimoEU.EditValueObject = Nothing
        Me.BLookUpEditImportTypDokladuMimoEU.EnterIndex = 0
        Me.BLookUpEditImportTypDokladuMimoEU.EnterStop = False
        Me.BLookUpEditImportTypDokladuMimoEU.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportTypDokladuMimoEU.Location = New System.Drawing.Point(158, 190)
        Me.BLookUpEditImportTypDokladuMimoEU.Name = "BLookUpEditImportTypDokladuMimoEU"
        Me.BLookUpEditImportTypDokladuMimoEU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportTypDokladuMimoEU.NoUpAndDown = True
        Me.BLookUpEditImportTypDokladuMimoEU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditImportTypDokladuMimoEU.Properties.NullText = "[Podľa XML]"
        Me.BLookUpEditImportTypDokladuMimoEU.Size = New System.Drawing.Size(193, 20)
        Me.BLookUpEditImportTypDokladuMimoEU.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportTypDokladuMimoEU.TabIndex = 64
        Me.BLookUpEditImportTypDokladuMimoEU.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditImportTypDokladuNoVatEU
        '
        Me.BLookUpEditImportTypDokladuNoVatEU.DajLenPrezeranie = False
        Me.BLookUpEditImportTypDokladuNoVatEU.EditValueObject = Nothing
        Me.BLookUpEditImportTypDokladuNoVatEU.EnterIndex = 0
        Me.BLookUpEditImportTypDokladuNoVatEU.EnterStop = False
        Me.BLookUpEditImportTypDokladuNoVatEU.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportTypDokladuNoVatEU.Location = New System.Drawing.Point(501, 166)
        Me.BLookUpEditImportTypDokladuNoVatEU.Name = "BLookUpEditImportTypDokladuNoVatEU"
        Me.BLookUpEditImportTypDokladuNoVatEU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportTypDokladuNoVatEU.NoUpAndDown = True
        Me.BLookUpEditImportTypDokladuNoVatEU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditImportTypDokladuNoVatEU.Properties.NullText = "[Podľa XML]"
        Me.BLookUpEditImportTypDokladuNoVatEU.Size = New System.Drawing.Size(196, 20)
        Me.BLookUpEditImportTypDokladuNoVatEU.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportTypDokladuNoVatEU.TabIndex = 63
        Me.BLookUpEditImportTypDokladuNoVatEU.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditImportTypDokladuTuzemsko
        '
        Me.BLookUpEditImportTypDokladuTuzemsko.DajLenPrezeranie = False
        Me.BLookUpEditImportTypDokladuTuzemsko.EditValueObject = Nothing
        Me.BLookUpEditImportTypDokladuTuzemsko.EnterIndex = 0
        Me.BLookUpEditImportTypDokladuTuzemsko.EnterStop = False
        Me.BLookUpEditImportTypDokladuTuzemsko.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportTypDokladuTuzemsko.Location = New System.Drawing.Point(158, 166)
        Me.BLookUpEditImportTypDokladuTuzemsko.Name = "BLookUpEditImportTypDokladuTuzemsko"
        Me.BLookUpEditImportTypDokladuTuzemsko.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportTypDokladuTuzemsko.NoUpAndDown = True
        Me.BLookUpEditImportTypDokladuTuzemsko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditImportTypDokladuTuzemsko.Properties.NullText = "[Podľa XML]"
        Me.BLookUpEditImportTypDokladuTuzemsko.Size = New System.Drawing.Size(193, 20)
        Me.BLookUpEditImportTypDokladuTuzemsko.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportTypDokladuTuzemsko.TabIndex = 62
        Me.BLookUpEditImportTypDokladuTuzemsko.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde
        '
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.DajLenPrezeranie = False
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.EditValueObject = Nothing
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.EnterIndex = 0
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.EnterStop = False
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Location = New System.Drawing.Point(158, 142)
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Name = "BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde"
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.NoCriteriaAutoHodnota = False
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.NoUpAndDown = True
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Properties.NullText = "[Zobraz error]"
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Size = New System.Drawing.Size(193, 20)
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.TabIndex = 61
        Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.VypniTriBodkyTlacitka = False
        '
        'BCheckEditImportZakladatSklady
        '
        Me.BCheckEditImportZakladatSklady.EnterIndex = 0
        Me.BCheckEditImportZakladatSklady.EnterStop = False
        Me.BCheckEditImportZakladatSklady.HodnotaAutomatickyPamatat = True
        Me.BCheckEditImportZakladatSklady.Location = New System.Drawing.Point(132, 118)
        Me.BCheckEditImportZakladatSklady.Name = "BCheckEditImportZakladatSklady"
        Me.BCheckEditImportZakladatSklady.Properties.Caption = "Zakladať sklady"
        Me.BCheckEditImportZakladatSklady.Size = New System.Drawing.Size(115, 20)
        Me.BCheckEditImportZakladatSklady.StyleController = Me.BLayoutControlMain
        Me.BCheckEditImportZakladatSklady.TabIndex = 60
        '
        'BCheckEditImportZakladatKarty
        '
        Me.BCheckEditImportZakladatKarty.EnterIndex = 0
        Me.BCheckEditImportZakladatKarty.EnterStop = False
        Me.BCheckEditImportZakladatKarty.HodnotaAutomatickyPamatat = True
        Me.BCheckEditImportZakladatKarty.Location = New System.Drawing.Point(12, 118)
        Me.BCheckEditImportZakladatKarty.Name = "BCheckEditImportZakladatKarty"
        Me.BCheckEditImportZakladatKarty.Properties.Caption = "Zakladať karty"
        Me.BCheckEditImportZakladatKarty.Size = New System.Drawing.Size(116, 20)
        Me.BCheckEditImportZakladatKarty.StyleController = Me.BLayoutControlMain
        Me.BCheckEditImportZakladatKarty.TabIndex = 59
        '
        'BCheckedComboBoxEditTypyZaznamov
        '
        Me.BCheckedComboBoxEditTypyZaznamov.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTypyZaznamov.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditTypyZaznamov.Location = New System.Drawing.Point(158, 36)
        Me.BCheckedComboBoxEditTypyZaznamov.Name = "BCheckedComboBoxEditTypyZaznamov"
        Me.BCheckedComboBoxEditTypyZaznamov.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTypyZaznamov.NoUpAndDown = False
        Me.BCheckedComboBoxEditTypyZaznamov.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTypyZaznamov.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTypyZaznamov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCheckedComboBoxEditTypyZaznamov.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTypyZaznamov.Size = New System.Drawing.Size(344, 20)
        Me.BCheckedComboBoxEditTypyZaznamov.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditTypyZaznamov.TabIndex = 58
        '
        'BLabelClearFilesForExport
        '
        Me.BLabelClearFilesForExport.Image = My.Resources.Resources.Action_Close
        Me.BLabelClearFilesForExport.Location = New System.Drawing.Point(677, 248)
        Me.BLabelClearFilesForExport.Name = "BLabelClearFilesForExport"
        Me.BLabelClearFilesForExport.Size = New System.Drawing.Size(20, 44)
        Me.BLabelClearFilesForExport.TabIndex = 57
        Me.BLabelClearFilesForExport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelClearFilesForImport
        '
        Me.BLabelClearFilesForImport.Image = My.Resources.Resources.Action_Close
        Me.BLabelClearFilesForImport.Location = New System.Drawing.Point(677, 70)
        Me.BLabelClearFilesForImport.Name = "BLabelClearFilesForImport"
        Me.BLabelClearFilesForImport.Size = New System.Drawing.Size(20, 44)
        Me.BLabelClearFilesForImport.TabIndex = 56
        Me.BLabelClearFilesForImport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelDragAndDropImport
        '
        Me.BLabelDragAndDropImport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLabelDragAndDropImport.Location = New System.Drawing.Point(505, 70)
        Me.BLabelDragAndDropImport.Name = "BLabelDragAndDropImport"
        Me.BLabelDragAndDropImport.Size = New System.Drawing.Size(168, 44)
        Me.BLabelDragAndDropImport.TabIndex = 53
        Me.BLabelDragAndDropImport.Text = "Alebo tu potiahnite súbor(y)"
        Me.BLabelDragAndDropImport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BImageComboBoxEditDruhOperacie
        '
        Me.BImageComboBoxEditDruhOperacie.EnterIndex = 0
        Me.BImageComboBoxEditDruhOperacie.EnterStop = False
        Me.BImageComboBoxEditDruhOperacie.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhOperacie.Location = New System.Drawing.Point(158, 12)
        Me.BImageComboBoxEditDruhOperacie.Name = "BImageComboBoxEditDruhOperacie"
        Me.BImageComboBoxEditDruhOperacie.NoUpAndDown = True
        Me.BImageComboBoxEditDruhOperacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BImageComboBoxEditDruhOperacie.Size = New System.Drawing.Size(344, 20)
        Me.BImageComboBoxEditDruhOperacie.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditDruhOperacie.TabIndex = 52
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(544, 377)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(153, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonImportExport
        '
        Me.BSimpleButtonImportExport.EnterIndex = 0
        Me.BSimpleButtonImportExport.EnterMoveNextControl = False
        Me.BSimpleButtonImportExport.EnterStop = False
        Me.BSimpleButtonImportExport.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonImportExport.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonImportExport.Location = New System.Drawing.Point(384, 377)
        Me.BSimpleButtonImportExport.Name = "BSimpleButtonImportExport"
        Me.BSimpleButtonImportExport.PaintDisabledAsEnabled = False
        Me.BSimpleButtonImportExport.Size = New System.Drawing.Size(156, 22)
        Me.BSimpleButtonImportExport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonImportExport.TabIndex = 4
        Me.BSimpleButtonImportExport.Text = "Spustiť import"
        '
        'BLabelDragAndDropExport
        '
        Me.BLabelDragAndDropExport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BLabelDragAndDropExport.Location = New System.Drawing.Point(505, 248)
        Me.BLabelDragAndDropExport.Name = "BLabelDragAndDropExport"
        Me.BLabelDragAndDropExport.Size = New System.Drawing.Size(168, 44)
        Me.BLabelDragAndDropExport.TabIndex = 53
        Me.BLabelDragAndDropExport.Text = "(Žiadny súbor)"
        Me.BLabelDragAndDropExport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BButtonEditImportSubor
        '
        Me.BButtonEditImportSubor.EnterIndex = 0
        Me.BButtonEditImportSubor.EnterStop = False
        Me.BButtonEditImportSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditImportSubor.Location = New System.Drawing.Point(158, 94)
        Me.BButtonEditImportSubor.Name = "BButtonEditImportSubor"
        Me.BButtonEditImportSubor.NoUpAndDown = True
        Me.BButtonEditImportSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditImportSubor.Size = New System.Drawing.Size(343, 20)
        Me.BButtonEditImportSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditImportSubor.TabIndex = 6
        '
        'BButtonEditImportPriecinok
        '
        Me.BButtonEditImportPriecinok.EnterIndex = 0
        Me.BButtonEditImportPriecinok.EnterStop = False
        Me.BButtonEditImportPriecinok.HodnotaAutomatickyPamatat = True
        Me.BButtonEditImportPriecinok.Location = New System.Drawing.Point(158, 70)
        Me.BButtonEditImportPriecinok.Name = "BButtonEditImportPriecinok"
        Me.BButtonEditImportPriecinok.NoUpAndDown = True
        Me.BButtonEditImportPriecinok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditImportPriecinok.Size = New System.Drawing.Size(343, 20)
        Me.BButtonEditImportPriecinok.StyleController = Me.BLayoutControlMain
        Me.BButtonEditImportPriecinok.TabIndex = 6
        '
        'BButtonEditExportPriecinok
        '
        Me.BButtonEditExportPriecinok.EnterIndex = 0
        Me.BButtonEditExportPriecinok.EnterStop = False
        Me.BButtonEditExportPriecinok.HodnotaAutomatickyPamatat = True
        Me.BButtonEditExportPriecinok.Location = New System.Drawing.Point(158, 248)
        Me.BButtonEditExportPriecinok.Name = "BButtonEditExportPriecinok"
        Me.BButtonEditExportPriecinok.NoUpAndDown = True
        Me.BButtonEditExportPriecinok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditExportPriecinok.Size = New System.Drawing.Size(343, 20)
        Me.BButtonEditExportPriecinok.StyleController = Me.BLayoutControlMain
        Me.BButtonEditExportPriecinok.TabIndex = 6
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemImport, Me.BLayoutControlItemZrusit, Me.layDruhOperacie, Me.BEmptySpaceItem3, Me.BEmptySpaceItemOddelovacDruhuTypuAImportu, Me.BEmptySpaceItemOddelovacImportuExportu, Me.layDragAndDropImport, Me.layDragAndDropExport, Me.BEmptySpaceItemExportVyplnovacMiesta, Me.layImportSubor, Me.layPriecinokImport, Me.layPriecinokExport, Me.layClearImportFiles, Me.layClearExportFile, Me.BEmptySpaceItem1, Me.layImportZakladatKarty, Me.layImportTypDokladuTuzemsko, Me.layImportTypDokladuNoVatEU, Me.layImportTypDokladuMimoEU, Me.layImportTypDokladuEuOSS, Me.layImportovatDoSkladu, Me.layImportDefaultKartaPreNenajdeneKarty, Me.layImportZakladatSklady, Me.layImportDokladDatumPrijatia, Me.BEmptySpaceItem2, Me.layExportDatumOd, Me.layExportDatumDo, Me.layExportCisloDokladuOd, Me.layExportCisloDokladuDo, Me.BLayoutControlItem1, Me.BEmptySpaceItem4, Me.layTypZaznamu, Me.layExportNeexportovatUzExportovane, Me.layImportPolNazovPodlaXml})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(709, 411)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 365)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(372, 26)
        '
        'BLayoutControlItemImport
        '
        Me.BLayoutControlItemImport.Control = Me.BSimpleButtonImportExport
        Me.BLayoutControlItemImport.Location = New System.Drawing.Point(372, 365)
        Me.BLayoutControlItemImport.MaxSize = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItemImport.MinSize = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItemImport.Name = "BLayoutControlItemImport"
        Me.BLayoutControlItemImport.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItemImport.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemImport.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(532, 365)
        Me.BLayoutControlItemZrusit.MaxSize = New System.Drawing.Size(157, 26)
        Me.BLayoutControlItemZrusit.MinSize = New System.Drawing.Size(157, 26)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(157, 26)
        Me.BLayoutControlItemZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'layDruhOperacie
        '
        Me.layDruhOperacie.Control = Me.BImageComboBoxEditDruhOperacie
        Me.layDruhOperacie.Location = New System.Drawing.Point(0, 0)
        Me.layDruhOperacie.Name = "layDruhOperacie"
        Me.layDruhOperacie.Size = New System.Drawing.Size(494, 24)
        Me.layDruhOperacie.Text = "Druh operácie"
        Me.layDruhOperacie.TextSize = New System.Drawing.Size(134, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(494, 0)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(79, 48)
        '
        'BEmptySpaceItemOddelovacDruhuTypuAImportu
        '
        Me.BEmptySpaceItemOddelovacDruhuTypuAImportu.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItemOddelovacDruhuTypuAImportu.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItemOddelovacDruhuTypuAImportu.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItemOddelovacDruhuTypuAImportu.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItemOddelovacDruhuTypuAImportu.Size = New System.Drawing.Size(689, 10)
        Me.BEmptySpaceItemOddelovacDruhuTypuAImportu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItemOddelovacImportuExportu
        '
        Me.BEmptySpaceItemOddelovacImportuExportu.Location = New System.Drawing.Point(0, 226)
        Me.BEmptySpaceItemOddelovacImportuExportu.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItemOddelovacImportuExportu.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItemOddelovacImportuExportu.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItemOddelovacImportuExportu.Size = New System.Drawing.Size(689, 10)
        Me.BEmptySpaceItemOddelovacImportuExportu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layDragAndDropImport
        '
        Me.layDragAndDropImport.Control = Me.BLabelDragAndDropImport
        Me.layDragAndDropImport.Location = New System.Drawing.Point(493, 58)
        Me.layDragAndDropImport.MaxSize = New System.Drawing.Size(172, 0)
        Me.layDragAndDropImport.MinSize = New System.Drawing.Size(172, 24)
        Me.layDragAndDropImport.Name = "layDragAndDropImport"
        Me.layDragAndDropImport.Size = New System.Drawing.Size(172, 48)
        Me.layDragAndDropImport.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layDragAndDropImport.Text = "Drag and drop"
        Me.layDragAndDropImport.TextVisible = False
        '
        'layDragAndDropExport
        '
        Me.layDragAndDropExport.Control = Me.BLabelDragAndDropExport
        Me.layDragAndDropExport.CustomizationFormText = "Drag and drop"
        Me.layDragAndDropExport.Location = New System.Drawing.Point(493, 236)
        Me.layDragAndDropExport.MaxSize = New System.Drawing.Size(172, 0)
        Me.layDragAndDropExport.MinSize = New System.Drawing.Size(172, 24)
        Me.layDragAndDropExport.Name = "layDragAndDropExport"
        Me.layDragAndDropExport.Size = New System.Drawing.Size(172, 48)
        Me.layDragAndDropExport.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layDragAndDropExport.Text = "Drag and drop"
        Me.layDragAndDropExport.TextVisible = False
        '
        'BEmptySpaceItemExportVyplnovacMiesta
        '
        Me.BEmptySpaceItemExportVyplnovacMiesta.Location = New System.Drawing.Point(312, 260)
        Me.BEmptySpaceItemExportVyplnovacMiesta.MaxSize = New System.Drawing.Size(0, 24)
        Me.BEmptySpaceItemExportVyplnovacMiesta.MinSize = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItemExportVyplnovacMiesta.Name = "BEmptySpaceItemExportVyplnovacMiesta"
        Me.BEmptySpaceItemExportVyplnovacMiesta.Size = New System.Drawing.Size(181, 24)
        Me.BEmptySpaceItemExportVyplnovacMiesta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layImportSubor
        '
        Me.layImportSubor.Control = Me.BButtonEditImportSubor
        Me.layImportSubor.CustomizationFormText = "Importovať súbor"
        Me.layImportSubor.Location = New System.Drawing.Point(0, 82)
        Me.layImportSubor.Name = "layImportSubor"
        Me.layImportSubor.Size = New System.Drawing.Size(493, 24)
        Me.layImportSubor.Text = "Importovať súbor"
        Me.layImportSubor.TextSize = New System.Drawing.Size(134, 13)
        '
        'layPriecinokImport
        '
        Me.layPriecinokImport.Control = Me.BButtonEditImportPriecinok
        Me.layPriecinokImport.CustomizationFormText = "Importovať z priečinka"
        Me.layPriecinokImport.Location = New System.Drawing.Point(0, 58)
        Me.layPriecinokImport.Name = "layPriecinokImport"
        Me.layPriecinokImport.Size = New System.Drawing.Size(493, 24)
        Me.layPriecinokImport.Text = "Importovať z priečinka"
        Me.layPriecinokImport.TextSize = New System.Drawing.Size(134, 13)
        '
        'layPriecinokExport
        '
        Me.layPriecinokExport.Control = Me.BButtonEditExportPriecinok
        Me.layPriecinokExport.CustomizationFormText = "Exportovať do priečinka"
        Me.layPriecinokExport.Location = New System.Drawing.Point(0, 236)
        Me.layPriecinokExport.Name = "layPriecinokExport"
        Me.layPriecinokExport.Size = New System.Drawing.Size(493, 24)
        Me.layPriecinokExport.Text = "Exportovať do priečinka"
        Me.layPriecinokExport.TextSize = New System.Drawing.Size(134, 13)
        '
        'layClearImportFiles
        '
        Me.layClearImportFiles.Control = Me.BLabelClearFilesForImport
        Me.layClearImportFiles.Location = New System.Drawing.Point(665, 58)
        Me.layClearImportFiles.MaxSize = New System.Drawing.Size(24, 0)
        Me.layClearImportFiles.MinSize = New System.Drawing.Size(24, 24)
        Me.layClearImportFiles.Name = "layClearImportFiles"
        Me.layClearImportFiles.Size = New System.Drawing.Size(24, 48)
        Me.layClearImportFiles.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layClearImportFiles.TextVisible = False
        '
        'layClearExportFile
        '
        Me.layClearExportFile.Control = Me.BLabelClearFilesForExport
        Me.layClearExportFile.Location = New System.Drawing.Point(665, 236)
        Me.layClearExportFile.MaxSize = New System.Drawing.Size(24, 0)
        Me.layClearExportFile.MinSize = New System.Drawing.Size(24, 24)
        Me.layClearExportFile.Name = "layClearExportFile"
        Me.layClearExportFile.Size = New System.Drawing.Size(24, 48)
        Me.layClearExportFile.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layClearExportFile.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 332)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(689, 33)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layImportZakladatKarty
        '
        Me.layImportZakladatKarty.Control = Me.BCheckEditImportZakladatKarty
        Me.layImportZakladatKarty.Location = New System.Drawing.Point(0, 106)
        Me.layImportZakladatKarty.Name = "layImportZakladatKarty"
        Me.layImportZakladatKarty.Size = New System.Drawing.Size(120, 24)
        Me.layImportZakladatKarty.Text = "Zakladať karty"
        Me.layImportZakladatKarty.TextVisible = False
        '
        'layImportTypDokladuTuzemsko
        '
        Me.layImportTypDokladuTuzemsko.Control = Me.BLookUpEditImportTypDokladuTuzemsko
        Me.layImportTypDokladuTuzemsko.Location = New System.Drawing.Point(0, 154)
        Me.layImportTypDokladuTuzemsko.Name = "layImportTypDokladuTuzemsko"
        Me.layImportTypDokladuTuzemsko.Size = New System.Drawing.Size(343, 24)
        Me.layImportTypDokladuTuzemsko.Text = "Typ dokladu tuzemsko"
        Me.layImportTypDokladuTuzemsko.TextSize = New System.Drawing.Size(134, 13)
        '
        'layImportTypDokladuNoVatEU
        '
        Me.layImportTypDokladuNoVatEU.Control = Me.BLookUpEditImportTypDokladuNoVatEU
        Me.layImportTypDokladuNoVatEU.Location = New System.Drawing.Point(343, 154)
        Me.layImportTypDokladuNoVatEU.Name = "layImportTypDokladuNoVatEU"
        Me.layImportTypDokladuNoVatEU.Size = New System.Drawing.Size(346, 24)
        Me.layImportTypDokladuNoVatEU.Text = "Typ dokladu EU"
        Me.layImportTypDokladuNoVatEU.TextSize = New System.Drawing.Size(134, 13)
        '
        'layImportTypDokladuMimoEU
        '
        Me.layImportTypDokladuMimoEU.Control = Me.BLookUpEditImportTypDokladuMimoEU
        Me.layImportTypDokladuMimoEU.Location = New System.Drawing.Point(0, 178)
        Me.layImportTypDokladuMimoEU.Name = "layImportTypDokladuMimoEU"
        Me.layImportTypDokladuMimoEU.Size = New System.Drawing.Size(343, 24)
        Me.layImportTypDokladuMimoEU.Text = "Typ dokladu mimo EU"
        Me.layImportTypDokladuMimoEU.TextSize = New System.Drawing.Size(134, 13)
        '
        'layImportTypDokladuEuOSS
        '
        Me.layImportTypDokladuEuOSS.Control = Me.BLookUpEditImportTypDokladuEuOSS
        Me.layImportTypDokladuEuOSS.Location = New System.Drawing.Point(343, 178)
        Me.layImportTypDokladuEuOSS.Name = "layImportTypDokladuEuOSS"
        Me.layImportTypDokladuEuOSS.Size = New System.Drawing.Size(346, 24)
        Me.layImportTypDokladuEuOSS.Text = "Typ dokladu EU OSS"
        Me.layImportTypDokladuEuOSS.TextSize = New System.Drawing.Size(134, 13)
        '
        'layImportovatDoSkladu
        '
        Me.layImportovatDoSkladu.Control = Me.BLookUpEditImportovatDoSkladu
        Me.layImportovatDoSkladu.Location = New System.Drawing.Point(343, 130)
        Me.layImportovatDoSkladu.Name = "layImportovatDoSkladu"
        Me.layImportovatDoSkladu.Size = New System.Drawing.Size(346, 24)
        Me.layImportovatDoSkladu.Text = "Importovať do skladu"
        Me.layImportovatDoSkladu.TextSize = New System.Drawing.Size(134, 13)
        '
        'layImportDefaultKartaPreNenajdeneKarty
        '
        Me.layImportDefaultKartaPreNenajdeneKarty.Control = Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde
        Me.layImportDefaultKartaPreNenajdeneKarty.CustomizationFormText = "Ak sa karta nenájde použiť"
        Me.layImportDefaultKartaPreNenajdeneKarty.Location = New System.Drawing.Point(0, 130)
        Me.layImportDefaultKartaPreNenajdeneKarty.Name = "layImportDefaultKartaPreNenajdeneKarty"
        Me.layImportDefaultKartaPreNenajdeneKarty.Size = New System.Drawing.Size(343, 24)
        Me.layImportDefaultKartaPreNenajdeneKarty.Text = "Ak sa karta nenájde, použiť"
        Me.layImportDefaultKartaPreNenajdeneKarty.TextSize = New System.Drawing.Size(134, 13)
        '
        'layImportZakladatSklady
        '
        Me.layImportZakladatSklady.Control = Me.BCheckEditImportZakladatSklady
        Me.layImportZakladatSklady.Location = New System.Drawing.Point(120, 106)
        Me.layImportZakladatSklady.Name = "layImportZakladatSklady"
        Me.layImportZakladatSklady.Size = New System.Drawing.Size(119, 24)
        Me.layImportZakladatSklady.Text = "Zakladať sklady"
        Me.layImportZakladatSklady.TextVisible = False
        '
        'layImportDokladDatumPrijatia
        '
        Me.layImportDokladDatumPrijatia.Control = Me.BImageComboBoxEditImportDokladDatumPrijatia
        Me.layImportDokladDatumPrijatia.Location = New System.Drawing.Point(0, 202)
        Me.layImportDokladDatumPrijatia.Name = "layImportDokladDatumPrijatia"
        Me.layImportDokladDatumPrijatia.Size = New System.Drawing.Size(343, 24)
        Me.layImportDokladDatumPrijatia.Text = "Dátum prijatia"
        Me.layImportDokladDatumPrijatia.TextSize = New System.Drawing.Size(134, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(343, 202)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(346, 24)
        '
        'layExportDatumOd
        '
        Me.layExportDatumOd.Control = Me.BDateEditExportDatumOd
        Me.layExportDatumOd.Location = New System.Drawing.Point(0, 284)
        Me.layExportDatumOd.Name = "layExportDatumOd"
        Me.layExportDatumOd.Size = New System.Drawing.Size(344, 24)
        Me.layExportDatumOd.Text = "Dátum od"
        Me.layExportDatumOd.TextSize = New System.Drawing.Size(134, 13)
        '
        'layExportDatumDo
        '
        Me.layExportDatumDo.Control = Me.BDateEditExportDatumDo
        Me.layExportDatumDo.Location = New System.Drawing.Point(344, 284)
        Me.layExportDatumDo.Name = "layExportDatumDo"
        Me.layExportDatumDo.Size = New System.Drawing.Size(345, 24)
        Me.layExportDatumDo.Text = "Dátum do"
        Me.layExportDatumDo.TextSize = New System.Drawing.Size(134, 13)
        '
        'layExportCisloDokladuOd
        '
        Me.layExportCisloDokladuOd.Control = Me.BCalcEditExportCisloDokladuOd
        Me.layExportCisloDokladuOd.Location = New System.Drawing.Point(0, 308)
        Me.layExportCisloDokladuOd.Name = "layExportCisloDokladuOd"
        Me.layExportCisloDokladuOd.Size = New System.Drawing.Size(344, 24)
        Me.layExportCisloDokladuOd.Text = "Číslo dokladu od"
        Me.layExportCisloDokladuOd.TextSize = New System.Drawing.Size(134, 13)
        '
        'layExportCisloDokladuDo
        '
        Me.layExportCisloDokladuDo.Control = Me.BCalcEditExportCisloDokladuDo
        Me.layExportCisloDokladuDo.Location = New System.Drawing.Point(344, 308)
        Me.layExportCisloDokladuDo.Name = "layExportCisloDokladuDo"
        Me.layExportCisloDokladuDo.Size = New System.Drawing.Size(345, 24)
        Me.layExportCisloDokladuDo.Text = "Číslo dokladu do"
        Me.layExportCisloDokladuDo.TextSize = New System.Drawing.Size(134, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.btnLogy
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(573, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(116, 26)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(573, 26)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(116, 22)
        '
        'layTypZaznamu
        '
        Me.layTypZaznamu.Control = Me.BCheckedComboBoxEditTypyZaznamov
        Me.layTypZaznamu.Location = New System.Drawing.Point(0, 24)
        Me.layTypZaznamu.Name = "layTypZaznamu"
        Me.layTypZaznamu.Size = New System.Drawing.Size(494, 24)
        Me.layTypZaznamu.Text = "Typ záznamu"
        Me.layTypZaznamu.TextSize = New System.Drawing.Size(134, 13)
        '
        'layExportNeexportovatUzExportovane
        '
        Me.layExportNeexportovatUzExportovane.Control = Me.BCheckEditNeexportovatUzVyexportovane
        Me.layExportNeexportovatUzExportovane.Location = New System.Drawing.Point(0, 260)
        Me.layExportNeexportovatUzExportovane.Name = "layExportNeexportovatUzExportovane"
        Me.layExportNeexportovatUzExportovane.Size = New System.Drawing.Size(312, 24)
        Me.layExportNeexportovatUzExportovane.Text = "Z exportu vynechať v minulosti už vyexportované záznamy"
        Me.layExportNeexportovatUzExportovane.TextVisible = False
        '
        'BCheckEditImportPolNazovPodlaXml
        '
        Me.BCheckEditImportPolNazovPodlaXml.EnterIndex = 0
        Me.BCheckEditImportPolNazovPodlaXml.EnterStop = False
        Me.BCheckEditImportPolNazovPodlaXml.HodnotaAutomatickyPamatat = True
        Me.BCheckEditImportPolNazovPodlaXml.Location = New System.Drawing.Point(251, 118)
        Me.BCheckEditImportPolNazovPodlaXml.Name = "BCheckEditImportPolNazovPodlaXml"
        Me.BCheckEditImportPolNazovPodlaXml.Properties.Caption = "Na položky (nie karty) potiahnuť názov z XML"
        Me.BCheckEditImportPolNazovPodlaXml.Size = New System.Drawing.Size(446, 20)
        Me.BCheckEditImportPolNazovPodlaXml.StyleController = Me.BLayoutControlMain
        Me.BCheckEditImportPolNazovPodlaXml.TabIndex = 77
        '
        'layImportPolNazovPodlaXml
        '
        Me.layImportPolNazovPodlaXml.Control = Me.BCheckEditImportPolNazovPodlaXml
        Me.layImportPolNazovPodlaXml.Location = New System.Drawing.Point(239, 106)
        Me.layImportPolNazovPodlaXml.Name = "layImportPolNazovPodlaXml"
        Me.layImportPolNazovPodlaXml.Size = New System.Drawing.Size(450, 24)
        Me.layImportPolNazovPodlaXml.Text = "Na položky (nie karty) potiahnuť názov z XML"
        Me.layImportPolNazovPodlaXml.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layImportPolNazovPodlaXml.TextToControlDistance = 0
        Me.layImportPolNazovPodlaXml.TextVisible = False
        '
        'EcosunXmlExportImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(709, 411)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EcosunXmlExportImportForm"
        Me.Text = "Ecosun XML export/import"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditNeexportovatUzVyexportovane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditExportCisloDokladuDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditExportCisloDokladuOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditExportDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditImportDokladDatumPrijatia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportovatDoSkladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportTypDokladuEuOSS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportTypDokladuMimoEU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportTypDokladuNoVatEU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportTypDokladuTuzemsko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditImportDefaultKartaKtPouzitAkSaZiadnaNenajde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportZakladatSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportZakladatKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTypyZaznamov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhOperacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditImportSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditImportPriecinok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditExportPriecinok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDruhOperacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemOddelovacDruhuTypuAImportu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemOddelovacImportuExportu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDragAndDropImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDragAndDropExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemExportVyplnovacMiesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPriecinokImport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPriecinokExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layClearImportFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layClearExportFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportZakladatKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportTypDokladuTuzemsko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportTypDokladuNoVatEU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportTypDokladuMimoEU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportTypDokladuEuOSS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportovatDoSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportDefaultKartaPreNenajdeneKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportZakladatSklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportDokladDatumPrijatia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportCisloDokladuOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportCisloDokladuDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypZaznamu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExportNeexportovatUzExportovane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportPolNazovPodlaXml.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportPolNazovPodlaXml, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
