<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZaznamSkolenie
    Inherits ObneDor.Fw.Win._frmEditDetail
    'Prepise metodu Dispose pre Vycistenie zoznamu komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadované programom Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: Nasledujúca procedúra je požadovaná programom Windows Form Designer
    'Pre jej úpravu použite program Windows Form Designer.  
    'Pre jej úpravu nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZaznamSkolenie))
        Me.BLayoutControlZaznamSkolenie = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoKategoria = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhSkolenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTypSkolenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTypOsvedcenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BXtraTabControlZalosky = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCisloZaznamu = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoZamestnanec = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLayoutControlGroupOsvedcenia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemZamestnanec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZalozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypOsvedcenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypSkolenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDruhSkolenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKategoria = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemCisloZaznamu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlZaznamSkolenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlZaznamSkolenie.SuspendLayout()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypSkolenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTypOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControlZalosky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlZalosky.SuspendLayout()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloZaznamu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupOsvedcenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZalozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypOsvedcenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCisloZaznamu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 408)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(630, 44)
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
        'BLayoutControlZaznamSkolenie
        '
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BLookUpEditXnoKategoria)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BLookUpEditXnoDruhSkolenia)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BLookUpEditXnoTypSkolenia)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BLookUpEditXnoTypOsvedcenia)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BXtraTabControlZalosky)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BTextEditCisloZaznamu)
        Me.BLayoutControlZaznamSkolenie.Controls.Add(Me.BLookUpEditXnoZamestnanec)
        Me.BLayoutControlZaznamSkolenie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlZaznamSkolenie.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControlZaznamSkolenie.Name = "BLayoutControlZaznamSkolenie"
        Me.BLayoutControlZaznamSkolenie.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(820, 59, 650, 400)
        Me.BLayoutControlZaznamSkolenie.Root = Me.BLayoutControlGroupOsvedcenia
        Me.BLayoutControlZaznamSkolenie.Size = New System.Drawing.Size(630, 377)
        Me.BLayoutControlZaznamSkolenie.TabIndex = 9
        Me.BLayoutControlZaznamSkolenie.Text = "BLayoutControl1"
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(392, 104)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(226, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BTextEditNazov.TabIndex = 18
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
        Me.BLookUpEditXnoKategoria.Location = New System.Drawing.Point(392, 70)
        Me.BLookUpEditXnoKategoria.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKategoria.Name = "BLookUpEditXnoKategoria"
        Me.BLookUpEditXnoKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKategoria.NoUpAndDown = True
        Me.BLookUpEditXnoKategoria.ParentObject = Nothing
        Me.BLookUpEditXnoKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditXnoKategoria.Size = New System.Drawing.Size(226, 20)
        Me.BLookUpEditXnoKategoria.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BLookUpEditXnoKategoria.TabIndex = 17
        Me.BLookUpEditXnoKategoria.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategoria.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoria.VypniNovy = False
        Me.BLookUpEditXnoKategoria.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditXnoDruhSkolenia.Location = New System.Drawing.Point(392, 46)
        Me.BLookUpEditXnoDruhSkolenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhSkolenia.Name = "BLookUpEditXnoDruhSkolenia"
        Me.BLookUpEditXnoDruhSkolenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhSkolenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhSkolenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditXnoDruhSkolenia.Size = New System.Drawing.Size(226, 20)
        Me.BLookUpEditXnoDruhSkolenia.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BLookUpEditXnoDruhSkolenia.TabIndex = 16
        Me.BLookUpEditXnoDruhSkolenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhSkolenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhSkolenia.VypniNovy = False
        Me.BLookUpEditXnoDruhSkolenia.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditXnoTypSkolenia.Location = New System.Drawing.Point(104, 46)
        Me.BLookUpEditXnoTypSkolenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTypSkolenia.Name = "BLookUpEditXnoTypSkolenia"
        Me.BLookUpEditXnoTypSkolenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypSkolenia.NoUpAndDown = True
        Me.BLookUpEditXnoTypSkolenia.ParentObject = Nothing
        Me.BLookUpEditXnoTypSkolenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditXnoTypSkolenia.Size = New System.Drawing.Size(182, 20)
        Me.BLookUpEditXnoTypSkolenia.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BLookUpEditXnoTypSkolenia.TabIndex = 15
        Me.BLookUpEditXnoTypSkolenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoTypSkolenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypSkolenia.VypniNovy = False
        Me.BLookUpEditXnoTypSkolenia.VypniTriBodkyTlacitka = False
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
        Me.BLookUpEditXnoTypOsvedcenia.Location = New System.Drawing.Point(104, 70)
        Me.BLookUpEditXnoTypOsvedcenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTypOsvedcenia.Name = "BLookUpEditXnoTypOsvedcenia"
        Me.BLookUpEditXnoTypOsvedcenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypOsvedcenia.NoUpAndDown = True
        Me.BLookUpEditXnoTypOsvedcenia.ParentObject = Nothing
        Me.BLookUpEditXnoTypOsvedcenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditXnoTypOsvedcenia.Size = New System.Drawing.Size(182, 20)
        Me.BLookUpEditXnoTypOsvedcenia.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BLookUpEditXnoTypOsvedcenia.TabIndex = 14
        Me.BLookUpEditXnoTypOsvedcenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoTypOsvedcenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypOsvedcenia.VypniNovy = False
        Me.BLookUpEditXnoTypOsvedcenia.VypniTriBodkyTlacitka = False
        '
        'BXtraTabControlZalosky
        '
        Me.BXtraTabControlZalosky.AllowDrop = True
        Me.BXtraTabControlZalosky.Location = New System.Drawing.Point(12, 162)
        Me.BXtraTabControlZalosky.Name = "BXtraTabControlZalosky"
        Me.BXtraTabControlZalosky.NoRestoreFromStorage = False
        Me.BXtraTabControlZalosky.SelectedTabPage = Me.BXtraTabPagePrilohy
        Me.BXtraTabControlZalosky.Size = New System.Drawing.Size(606, 203)
        Me.BXtraTabControlZalosky.TabIndex = 13
        Me.BXtraTabControlZalosky.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamka})
        Me.BXtraTabControlZalosky.TabStop = False
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.book
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(600, 172)
        Me.BXtraTabPagePrilohy.Text = resources.GetString("BXtraTabPagePrilohy.Text")
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamka.Size = New System.Drawing.Size(600, 172)
        Me.BXtraTabPagePoznamka.Text = resources.GetString("BXtraTabPagePoznamka.Text")
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.Location = New System.Drawing.Point(392, 138)
        Me.BDateEditDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(226, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BDateEditDo.TabIndex = 12
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.Location = New System.Drawing.Point(104, 138)
        Me.BDateEditOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(182, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BDateEditOd.TabIndex = 11
        '
        'BTextEditCisloZaznamu
        '
        Me.BTextEditCisloZaznamu.EnterIndex = 0
        Me.BTextEditCisloZaznamu.EnterStop = False
        Me.BTextEditCisloZaznamu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloZaznamu.Location = New System.Drawing.Point(104, 104)
        Me.BTextEditCisloZaznamu.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloZaznamu.Name = "BTextEditCisloZaznamu"
        Me.BTextEditCisloZaznamu.NoUpAndDown = True
        Me.BTextEditCisloZaznamu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloZaznamu.Size = New System.Drawing.Size(182, 20)
        Me.BTextEditCisloZaznamu.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BTextEditCisloZaznamu.TabIndex = 9
        '
        'BLookUpEditXnoZamestnanec
        '
        Me.BLookUpEditXnoZamestnanec.DajLenPrezeranie = False
        Me.BLookUpEditXnoZamestnanec.DetailMember = Nothing
        Me.BLookUpEditXnoZamestnanec.EditValueObject = Nothing
        Me.BLookUpEditXnoZamestnanec.EnterIndex = 0
        Me.BLookUpEditXnoZamestnanec.EnterStop = False
        Me.BLookUpEditXnoZamestnanec.Funkcie = Nothing
        Me.BLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoZamestnanec.Location = New System.Drawing.Point(104, 12)
        Me.BLookUpEditXnoZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZamestnanec.Name = "BLookUpEditXnoZamestnanec"
        Me.BLookUpEditXnoZamestnanec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BLookUpEditXnoZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditXnoZamestnanec.Size = New System.Drawing.Size(182, 20)
        Me.BLookUpEditXnoZamestnanec.StyleController = Me.BLayoutControlZaznamSkolenie
        Me.BLookUpEditXnoZamestnanec.TabIndex = 4
        Me.BLookUpEditXnoZamestnanec.VypniEditTlacitka = False
        Me.BLookUpEditXnoZamestnanec.VypniGridTlacitko = False
        Me.BLookUpEditXnoZamestnanec.VypniNovy = False
        Me.BLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlGroupOsvedcenia
        '
        Me.BLayoutControlGroupOsvedcenia.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupOsvedcenia.GroupBordersVisible = False
        Me.BLayoutControlGroupOsvedcenia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemZamestnanec, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItemOd, Me.BLayoutControlItemDo, Me.EmptySpaceItem10, Me.BLayoutControlItemZalozky, Me.BLayoutControlItemTypOsvedcenia, Me.BLayoutControlItemTypSkolenia, Me.BLayoutControlItemDruhSkolenia, Me.BLayoutControlItemKategoria, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem8, Me.BLayoutControlItemCisloZaznamu, Me.BLayoutControlItemNazov, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
        Me.BLayoutControlGroupOsvedcenia.Name = "Root"
        Me.BLayoutControlGroupOsvedcenia.Size = New System.Drawing.Size(630, 377)
        Me.BLayoutControlGroupOsvedcenia.TextVisible = False
        '
        'BLayoutControlItemZamestnanec
        '
        Me.BLayoutControlItemZamestnanec.Control = Me.BLookUpEditXnoZamestnanec
        Me.BLayoutControlItemZamestnanec.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemZamestnanec.Name = "BLayoutControlItemZamestnanec"
        Me.BLayoutControlItemZamestnanec.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItemZamestnanec.Text = resources.GetString("BLayoutControlItemZamestnanec.Text")
        Me.BLayoutControlItemZamestnanec.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(278, 34)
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
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(278, 58)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(610, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOd
        '
        Me.BLayoutControlItemOd.Control = Me.BDateEditOd
        Me.BLayoutControlItemOd.Location = New System.Drawing.Point(0, 126)
        Me.BLayoutControlItemOd.Name = "BLayoutControlItemOd"
        Me.BLayoutControlItemOd.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItemOd.Text = resources.GetString("BLayoutControlItemOd.Text")
        Me.BLayoutControlItemOd.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemDo
        '
        Me.BLayoutControlItemDo.Control = Me.BDateEditDo
        Me.BLayoutControlItemDo.Location = New System.Drawing.Point(288, 126)
        Me.BLayoutControlItemDo.Name = "BLayoutControlItemDo"
        Me.BLayoutControlItemDo.Size = New System.Drawing.Size(322, 24)
        Me.BLayoutControlItemDo.Text = resources.GetString("BLayoutControlItemDo.Text")
        Me.BLayoutControlItemDo.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(278, 126)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZalozky
        '
        Me.BLayoutControlItemZalozky.Control = Me.BXtraTabControlZalosky
        Me.BLayoutControlItemZalozky.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItemZalozky.Name = "BLayoutControlItemZalozky"
        Me.BLayoutControlItemZalozky.Size = New System.Drawing.Size(610, 207)
        Me.BLayoutControlItemZalozky.Text = resources.GetString("BLayoutControlItemZalozky.Text")
        Me.BLayoutControlItemZalozky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZalozky.TextVisible = False
        '
        'BLayoutControlItemTypOsvedcenia
        '
        Me.BLayoutControlItemTypOsvedcenia.Control = Me.BLookUpEditXnoTypOsvedcenia
        Me.BLayoutControlItemTypOsvedcenia.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItemTypOsvedcenia.Name = "BLayoutControlItemTypOsvedcenia"
        Me.BLayoutControlItemTypOsvedcenia.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItemTypOsvedcenia.Text = resources.GetString("BLayoutControlItemTypOsvedcenia.Text")
        Me.BLayoutControlItemTypOsvedcenia.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemTypSkolenia
        '
        Me.BLayoutControlItemTypSkolenia.Control = Me.BLookUpEditXnoTypSkolenia
        Me.BLayoutControlItemTypSkolenia.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemTypSkolenia.Name = "BLayoutControlItemTypSkolenia"
        Me.BLayoutControlItemTypSkolenia.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItemTypSkolenia.Text = resources.GetString("BLayoutControlItemTypSkolenia.Text")
        Me.BLayoutControlItemTypSkolenia.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemDruhSkolenia
        '
        Me.BLayoutControlItemDruhSkolenia.Control = Me.BLookUpEditXnoDruhSkolenia
        Me.BLayoutControlItemDruhSkolenia.Location = New System.Drawing.Point(288, 34)
        Me.BLayoutControlItemDruhSkolenia.Name = "BLayoutControlItemDruhSkolenia"
        Me.BLayoutControlItemDruhSkolenia.Size = New System.Drawing.Size(322, 24)
        Me.BLayoutControlItemDruhSkolenia.Text = resources.GetString("BLayoutControlItemDruhSkolenia.Text")
        Me.BLayoutControlItemDruhSkolenia.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemKategoria
        '
        Me.BLayoutControlItemKategoria.Control = Me.BLookUpEditXnoKategoria
        Me.BLayoutControlItemKategoria.Location = New System.Drawing.Point(288, 58)
        Me.BLayoutControlItemKategoria.Name = "BLayoutControlItemKategoria"
        Me.BLayoutControlItemKategoria.Size = New System.Drawing.Size(322, 24)
        Me.BLayoutControlItemKategoria.Text = resources.GetString("BLayoutControlItemKategoria.Text")
        Me.BLayoutControlItemKategoria.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(278, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(288, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(322, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(610, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemCisloZaznamu
        '
        Me.BLayoutControlItemCisloZaznamu.Control = Me.BTextEditCisloZaznamu
        Me.BLayoutControlItemCisloZaznamu.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemCisloZaznamu.Name = "BLayoutControlItemCisloZaznamu"
        Me.BLayoutControlItemCisloZaznamu.Size = New System.Drawing.Size(278, 24)
        Me.BLayoutControlItemCisloZaznamu.Text = resources.GetString("BLayoutControlItemCisloZaznamu.Text")
        Me.BLayoutControlItemCisloZaznamu.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(288, 92)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(322, 24)
        Me.BLayoutControlItemNazov.Text = resources.GetString("BLayoutControlItemNazov.Text")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(278, 92)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 116)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(610, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditZaznamSkolenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(630, 452)
        Me.Controls.Add(Me.BLayoutControlZaznamSkolenie)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditZaznamSkolenie"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlZaznamSkolenie, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlZaznamSkolenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlZaznamSkolenie.ResumeLayout(False)
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTypSkolenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTypOsvedcenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControlZalosky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlZalosky.ResumeLayout(False)
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloZaznamu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupOsvedcenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZalozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypOsvedcenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCisloZaznamu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlZaznamSkolenie As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupOsvedcenia As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoZamestnanec As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemZamestnanec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditCisloZaznamu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemCisloZaznamu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BXtraTabControlZalosky As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItemZalozky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoKategoria As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoDruhSkolenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoTypSkolenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoTypOsvedcenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemTypOsvedcenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTypSkolenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDruhSkolenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemKategoria As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem

End Class
