<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSkolenieNove
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSkolenieNove))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonUkoncitVratit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXnoSkolitel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditKDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDatumKonania = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BXtraTabControlZalozky = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageUcastnici = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLookUpEditXnoTypOsvedcenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTypSkolenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhSkolenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoKategoria = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTypOsvedcenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemTypSkolenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemDruhSkolenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemKategoria = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemUcastnici = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemDatumKonania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDoDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSkolitel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoSkolitel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKonania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumKonania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControlZalozky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlZalozky.SuspendLayout()
        CType(Me.BLookUpEditXnoTypOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypOsvedcenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcastnici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumKonania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDoDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkolitel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 424)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(584, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUkoncitVratit)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkolitel)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPridatUcastnikovPoPlatnosti)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumKonania)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControlZalozky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypOsvedcenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTypSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhSkolenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategoria)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(660, 151, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(584, 393)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonUkoncitVratit
        '
        Me.BSimpleButtonUkoncitVratit.EnterIndex = 0
        Me.BSimpleButtonUkoncitVratit.EnterMoveNextControl = False
        Me.BSimpleButtonUkoncitVratit.EnterStop = False
        Me.BSimpleButtonUkoncitVratit.ImageOptions.Image = My.Resources.None_clip
        Me.BSimpleButtonUkoncitVratit.Location = New System.Drawing.Point(416, 138)
        Me.BSimpleButtonUkoncitVratit.Name = "BSimpleButtonUkoncitVratit"
        Me.BSimpleButtonUkoncitVratit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUkoncitVratit.Size = New System.Drawing.Size(156, 22)
        Me.BSimpleButtonUkoncitVratit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonUkoncitVratit.TabIndex = 24
        Me.BSimpleButtonUkoncitVratit.Text = "BSimpleButton1"
        '
        'BLookUpEditXnoSkolitel
        '
        Me.BLookUpEditXnoSkolitel.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkolitel.DetailMember = Nothing
        Me.BLookUpEditXnoSkolitel.EditValueObject = Nothing
        Me.BLookUpEditXnoSkolitel.EnterIndex = 0
        Me.BLookUpEditXnoSkolitel.EnterStop = False
        Me.BLookUpEditXnoSkolitel.Funkcie = Nothing
        Me.BLookUpEditXnoSkolitel.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoSkolitel.Location = New System.Drawing.Point(104, 46)
        Me.BLookUpEditXnoSkolitel.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkolitel.Name = "BLookUpEditXnoSkolitel"
        Me.BLookUpEditXnoSkolitel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkolitel.NoUpAndDown = True
        Me.BLookUpEditXnoSkolitel.ParentObject = Nothing
        Me.BLookUpEditXnoSkolitel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSkolitel.Size = New System.Drawing.Size(154, 20)
        Me.BLookUpEditXnoSkolitel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkolitel.TabIndex = 23
        Me.BLookUpEditXnoSkolitel.VypniEditTlacitka = False
        Me.BLookUpEditXnoSkolitel.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkolitel.VypniNovy = False
        Me.BLookUpEditXnoSkolitel.VypniTriBodkyTlacitka = False
        '
        'BDateEditKDatumu
        '
        Me.BDateEditKDatumu.EditValue = Nothing
        Me.BDateEditKDatumu.EnterIndex = 0
        Me.BDateEditKDatumu.EnterStop = False
        Me.BDateEditKDatumu.HodnotaAutomatickyPamatat = False
        Me.BDateEditKDatumu.Location = New System.Drawing.Point(285, 138)
        Me.BDateEditKDatumu.MenuManager = Me.BarManagerEdit
        Me.BDateEditKDatumu.Name = "BDateEditKDatumu"
        Me.BDateEditKDatumu.NoUpAndDown = True
        Me.BDateEditKDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKDatumu.Size = New System.Drawing.Size(117, 20)
        Me.BDateEditKDatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditKDatumu.TabIndex = 22
        '
        'BSimpleButtonPridatUcastnikovPoPlatnosti
        '
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.EnterIndex = 0
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.EnterMoveNextControl = False
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.EnterStop = False
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.ImageOptions.Image = My.Resources.add
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.Location = New System.Drawing.Point(12, 138)
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.Name = "BSimpleButtonPridatUcastnikovPoPlatnosti"
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.Size = New System.Drawing.Size(137, 22)
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.TabIndex = 21
        Me.BSimpleButtonPridatUcastnikovPoPlatnosti.Text = resources.GetString("BSimpleButtonPridatUcastnikovPoPlatnosti.Text")
        '
        'BDateEditDatumKonania
        '
        Me.BDateEditDatumKonania.EditValue = Nothing
        Me.BDateEditDatumKonania.EnterIndex = 0
        Me.BDateEditDatumKonania.EnterStop = False
        Me.BDateEditDatumKonania.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumKonania.Location = New System.Drawing.Point(365, 46)
        Me.BDateEditDatumKonania.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumKonania.Name = "BDateEditDatumKonania"
        Me.BDateEditDatumKonania.NoUpAndDown = True
        Me.BDateEditDatumKonania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumKonania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumKonania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumKonania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumKonania.Size = New System.Drawing.Size(207, 20)
        Me.BDateEditDatumKonania.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumKonania.TabIndex = 20
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(104, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(468, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 19
        '
        'BXtraTabControlZalozky
        '
        Me.BXtraTabControlZalozky.AllowDrop = True
        Me.BXtraTabControlZalozky.Location = New System.Drawing.Point(12, 174)
        Me.BXtraTabControlZalozky.Name = "BXtraTabControlZalozky"
        Me.BXtraTabControlZalozky.NoRestoreFromStorage = False
        Me.BXtraTabControlZalozky.SelectedTabPage = Me.BXtraTabPageUcastnici
        Me.BXtraTabControlZalozky.Size = New System.Drawing.Size(560, 207)
        Me.BXtraTabControlZalozky.TabIndex = 18
        Me.BXtraTabControlZalozky.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageUcastnici, Me.BXtraTabPagePoznamka, Me.BXtraTabPagePrilohy})
        Me.BXtraTabControlZalozky.TabStop = False
        '
        'BXtraTabPageUcastnici
        '
        Me.BXtraTabPageUcastnici.ImageOptions.Image = My.Resources.employees
        Me.BXtraTabPageUcastnici.Name = "BXtraTabPageUcastnici"
        Me.BXtraTabPageUcastnici.PageVisibleByUser = True
        Me.BXtraTabPageUcastnici.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUcastnici.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageUcastnici.Size = New System.Drawing.Size(554, 176)
        Me.BXtraTabPageUcastnici.Text = resources.GetString("BXtraTabPageUcastnici.Text")
        Me.BXtraTabPageUcastnici.Visibility = True
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = My.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamka.Size = New System.Drawing.Size(554, 182)
        Me.BXtraTabPagePoznamka.Text = resources.GetString("BXtraTabPagePoznamka.Text")
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Attachment1
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(554, 182)
        Me.BXtraTabPagePrilohy.Text = resources.GetString("BXtraTabPagePrilohy.Text")
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BLookUpEditXnoTypOsvedcenia
        '
        Me.BLookUpEditXnoTypOsvedcenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoTypOsvedcenia.DetailMember = Nothing
        Me.BLookUpEditXnoTypOsvedcenia.EditValueObject = Nothing
        Me.BLookUpEditXnoTypOsvedcenia.EnterIndex = 0
        Me.BLookUpEditXnoTypOsvedcenia.EnterStop = False
        Me.BLookUpEditXnoTypOsvedcenia.Funkcie = Nothing
        Me.BLookUpEditXnoTypOsvedcenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTypOsvedcenia.Location = New System.Drawing.Point(104, 104)
        Me.BLookUpEditXnoTypOsvedcenia.Name = "BLookUpEditXnoTypOsvedcenia"
        Me.BLookUpEditXnoTypOsvedcenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypOsvedcenia.NoUpAndDown = True
        Me.BLookUpEditXnoTypOsvedcenia.ParentObject = Nothing
        Me.BLookUpEditXnoTypOsvedcenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTypOsvedcenia.Size = New System.Drawing.Size(154, 20)
        Me.BLookUpEditXnoTypOsvedcenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypOsvedcenia.TabIndex = 14
        Me.BLookUpEditXnoTypOsvedcenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoTypOsvedcenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypOsvedcenia.VypniNovy = False
        Me.BLookUpEditXnoTypOsvedcenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoTypSkolenia
        '
        Me.BLookUpEditXnoTypSkolenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoTypSkolenia.DetailMember = Nothing
        Me.BLookUpEditXnoTypSkolenia.EditValueObject = Nothing
        Me.BLookUpEditXnoTypSkolenia.EnterIndex = 0
        Me.BLookUpEditXnoTypSkolenia.EnterStop = False
        Me.BLookUpEditXnoTypSkolenia.Funkcie = Nothing
        Me.BLookUpEditXnoTypSkolenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTypSkolenia.Location = New System.Drawing.Point(104, 80)
        Me.BLookUpEditXnoTypSkolenia.Name = "BLookUpEditXnoTypSkolenia"
        Me.BLookUpEditXnoTypSkolenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypSkolenia.NoUpAndDown = True
        Me.BLookUpEditXnoTypSkolenia.ParentObject = Nothing
        Me.BLookUpEditXnoTypSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTypSkolenia.Size = New System.Drawing.Size(154, 20)
        Me.BLookUpEditXnoTypSkolenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypSkolenia.TabIndex = 15
        Me.BLookUpEditXnoTypSkolenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoTypSkolenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypSkolenia.VypniNovy = False
        Me.BLookUpEditXnoTypSkolenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhSkolenia
        '
        Me.BLookUpEditXnoDruhSkolenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhSkolenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhSkolenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhSkolenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhSkolenia.EnterStop = False
        Me.BLookUpEditXnoDruhSkolenia.Funkcie = Nothing
        Me.BLookUpEditXnoDruhSkolenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhSkolenia.Location = New System.Drawing.Point(364, 80)
        Me.BLookUpEditXnoDruhSkolenia.Name = "BLookUpEditXnoDruhSkolenia"
        Me.BLookUpEditXnoDruhSkolenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhSkolenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhSkolenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhSkolenia.Size = New System.Drawing.Size(208, 20)
        Me.BLookUpEditXnoDruhSkolenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhSkolenia.TabIndex = 16
        Me.BLookUpEditXnoDruhSkolenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhSkolenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhSkolenia.VypniNovy = False
        Me.BLookUpEditXnoDruhSkolenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoKategoria
        '
        Me.BLookUpEditXnoKategoria.DajLenPrezeranie = False
        Me.BLookUpEditXnoKategoria.DetailMember = Nothing
        Me.BLookUpEditXnoKategoria.EditValueObject = Nothing
        Me.BLookUpEditXnoKategoria.EnterIndex = 0
        Me.BLookUpEditXnoKategoria.EnterStop = False
        Me.BLookUpEditXnoKategoria.Funkcie = Nothing
        Me.BLookUpEditXnoKategoria.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoKategoria.Location = New System.Drawing.Point(364, 104)
        Me.BLookUpEditXnoKategoria.Name = "BLookUpEditXnoKategoria"
        Me.BLookUpEditXnoKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategoria.NoUpAndDown = True
        Me.BLookUpEditXnoKategoria.ParentObject = Nothing
        Me.BLookUpEditXnoKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoKategoria.Size = New System.Drawing.Size(208, 20)
        Me.BLookUpEditXnoKategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategoria.TabIndex = 17
        Me.BLookUpEditXnoKategoria.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategoria.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoria.VypniNovy = False
        Me.BLookUpEditXnoKategoria.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.BLayoutControlItemTypOsvedcenia, Me.BLayoutControlItemTypSkolenia, Me.BLayoutControlItemDruhSkolenia, Me.BLayoutControlItemKategoria, Me.BLayoutControlItemUcastnici, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemDatumKonania, Me.EmptySpaceItem5, Me.BLayoutControlItem2, Me.BLayoutControlItemDoDatumu, Me.EmptySpaceItem7, Me.EmptySpaceItem4, Me.EmptySpaceItem8, Me.BLayoutControlItem1, Me.BLayoutControlItemNazov, Me.BLayoutControlItemSkolitel, Me.EmptySpaceItem9})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(584, 393)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(250, 68)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(250, 92)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTypOsvedcenia
        '
        Me.BLayoutControlItemTypOsvedcenia.Control = Me.BLookUpEditXnoTypOsvedcenia
        Me.BLayoutControlItemTypOsvedcenia.CustomizationFormText = "Typ osvedčenia"
        Me.BLayoutControlItemTypOsvedcenia.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemTypOsvedcenia.Name = "BLayoutControlItemTypOsvedcenia"
        Me.BLayoutControlItemTypOsvedcenia.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemTypOsvedcenia.Text = resources.GetString("BLayoutControlItemTypOsvedcenia.Text")
        Me.BLayoutControlItemTypOsvedcenia.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemTypSkolenia
        '
        Me.BLayoutControlItemTypSkolenia.Control = Me.BLookUpEditXnoTypSkolenia
        Me.BLayoutControlItemTypSkolenia.CustomizationFormText = "Typ školenia"
        Me.BLayoutControlItemTypSkolenia.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItemTypSkolenia.Name = "BLayoutControlItemTypSkolenia"
        Me.BLayoutControlItemTypSkolenia.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemTypSkolenia.Text = resources.GetString("BLayoutControlItemTypSkolenia.Text")
        Me.BLayoutControlItemTypSkolenia.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemDruhSkolenia
        '
        Me.BLayoutControlItemDruhSkolenia.Control = Me.BLookUpEditXnoDruhSkolenia
        Me.BLayoutControlItemDruhSkolenia.CustomizationFormText = "Druh školenia"
        Me.BLayoutControlItemDruhSkolenia.Location = New System.Drawing.Point(260, 68)
        Me.BLayoutControlItemDruhSkolenia.Name = "BLayoutControlItemDruhSkolenia"
        Me.BLayoutControlItemDruhSkolenia.Size = New System.Drawing.Size(304, 24)
        Me.BLayoutControlItemDruhSkolenia.Text = resources.GetString("BLayoutControlItemDruhSkolenia.Text")
        Me.BLayoutControlItemDruhSkolenia.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemKategoria
        '
        Me.BLayoutControlItemKategoria.Control = Me.BLookUpEditXnoKategoria
        Me.BLayoutControlItemKategoria.CustomizationFormText = "Kategória"
        Me.BLayoutControlItemKategoria.Location = New System.Drawing.Point(260, 92)
        Me.BLayoutControlItemKategoria.Name = "BLayoutControlItemKategoria"
        Me.BLayoutControlItemKategoria.Size = New System.Drawing.Size(304, 24)
        Me.BLayoutControlItemKategoria.Text = resources.GetString("BLayoutControlItemKategoria.Text")
        Me.BLayoutControlItemKategoria.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemUcastnici
        '
        Me.BLayoutControlItemUcastnici.Control = Me.BXtraTabControlZalozky
        Me.BLayoutControlItemUcastnici.Location = New System.Drawing.Point(0, 162)
        Me.BLayoutControlItemUcastnici.Name = "BLayoutControlItemUcastnici"
        Me.BLayoutControlItemUcastnici.Size = New System.Drawing.Size(564, 211)
        Me.BLayoutControlItemUcastnici.Text = resources.GetString("BLayoutControlItemUcastnici.Text")
        Me.BLayoutControlItemUcastnici.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemUcastnici.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(564, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(250, 34)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(11, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(11, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(11, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDatumKonania
        '
        Me.BLayoutControlItemDatumKonania.Control = Me.BDateEditDatumKonania
        Me.BLayoutControlItemDatumKonania.Location = New System.Drawing.Point(261, 34)
        Me.BLayoutControlItemDatumKonania.Name = "BLayoutControlItemDatumKonania"
        Me.BLayoutControlItemDatumKonania.Size = New System.Drawing.Size(303, 24)
        Me.BLayoutControlItemDatumKonania.Text = resources.GetString("BLayoutControlItemDatumKonania.Text")
        Me.BLayoutControlItemDatumKonania.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(564, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonPridatUcastnikovPoPlatnosti
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 126)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(141, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemDoDatumu
        '
        Me.BLayoutControlItemDoDatumu.Control = Me.BDateEditKDatumu
        Me.BLayoutControlItemDoDatumu.Location = New System.Drawing.Point(151, 126)
        Me.BLayoutControlItemDoDatumu.Name = "BLayoutControlItemDoDatumu"
        Me.BLayoutControlItemDoDatumu.Size = New System.Drawing.Size(243, 26)
        Me.BLayoutControlItemDoDatumu.Text = resources.GetString("BLayoutControlItemDoDatumu.Text")
        Me.BLayoutControlItemDoDatumu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemDoDatumu.TextSize = New System.Drawing.Size(117, 13)
        Me.BLayoutControlItemDoDatumu.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(394, 126)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 152)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(564, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(141, 126)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonUkoncitVratit
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(404, 126)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(564, 24)
        Me.BLayoutControlItemNazov.Text = resources.GetString("BLayoutControlItemNazov.Text")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemSkolitel
        '
        Me.BLayoutControlItemSkolitel.Control = Me.BLookUpEditXnoSkolitel
        Me.BLayoutControlItemSkolitel.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemSkolitel.Name = "BLayoutControlItemSkolitel"
        Me.BLayoutControlItemSkolitel.Size = New System.Drawing.Size(250, 24)
        Me.BLayoutControlItemSkolitel.Text = resources.GetString("BLayoutControlItemSkolitel.Text")
        Me.BLayoutControlItemSkolitel.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(564, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'EditSkolenieNove
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(584, 468)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IsMdiContainer = True
        Me.Name = "EditSkolenieNove"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoSkolitel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKonania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumKonania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControlZalozky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlZalozky.ResumeLayout(False)
        CType(Me.BLookUpEditXnoTypOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTypSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypOsvedcenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcastnici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumKonania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDoDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkolitel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoTypOsvedcenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoTypSkolenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoDruhSkolenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoKategoria As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemTypOsvedcenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemTypSkolenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemDruhSkolenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItemKategoria As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BXtraTabControlZalozky As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageUcastnici As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItemUcastnici As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumKonania As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemDatumKonania As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonPridatUcastnikovPoPlatnosti As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditKDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDoDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonUkoncitVratit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLookUpEditXnoSkolitel As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemSkolitel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
