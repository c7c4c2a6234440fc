<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditTypSkolenie
    Inherits Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTypSkolenie))
        Me.LayoutControlKatAktivity = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditXpcPodKategorie = New ObneDor.Fw.Win.bCheckedComboBoxEditXpc()
        Me.BTextEditFinalneSchvalenieMail = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridChild1 = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemFinalneSchvalenieMail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPodKategorie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDruhySkoleni = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.XpViewSun1 = New ObneDor.Fw.Data.XpViewSun(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlKatAktivity.SuspendLayout()
        CType(Me.BCheckedComboBoxEditXpcPodKategorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFinalneSchvalenieMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFinalneSchvalenieMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhySkoleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpViewSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'LayoutControlKatAktivity
        '
        Me.LayoutControlKatAktivity.Controls.Add(Me.BCheckedComboBoxEditXpcPodKategorie)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditFinalneSchvalenieMail)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditKod)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BCalcEditCislo)
        Me.LayoutControlKatAktivity.Controls.Add(Me.UPanelGridChild1)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditNazov)
        resources.ApplyResources(Me.LayoutControlKatAktivity, "LayoutControlKatAktivity")
        Me.LayoutControlKatAktivity.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemFinalneSchvalenieMail, Me.LayoutControlItemKod, Me.LayoutControlItemCislo, Me.BLayoutControlItemPodKategorie})
        Me.LayoutControlKatAktivity.LayoutVersion = "3"
        Me.LayoutControlKatAktivity.Name = "LayoutControlKatAktivity"
        Me.LayoutControlKatAktivity.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(554, 283, 450, 400)
        Me.LayoutControlKatAktivity.Root = Me.LayoutControlGroup1
        '
        'BCheckedComboBoxEditXpcPodKategorie
        '
        Me.BCheckedComboBoxEditXpcPodKategorie.DajLenPrezeranie = False
        Me.BCheckedComboBoxEditXpcPodKategorie.EditValueObject = Nothing
        Me.BCheckedComboBoxEditXpcPodKategorie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditXpcPodKategorie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditXpcPodKategorie, "BCheckedComboBoxEditXpcPodKategorie")
        Me.BCheckedComboBoxEditXpcPodKategorie.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditXpcPodKategorie.Name = "BCheckedComboBoxEditXpcPodKategorie"
        Me.BCheckedComboBoxEditXpcPodKategorie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditXpcPodKategorie.NoUpAndDown = False
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditXpcPodKategorie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditXpcPodKategorie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditXpcPodKategorie.StyleController = Me.LayoutControlKatAktivity
        Me.BCheckedComboBoxEditXpcPodKategorie.VypniTriBodkyTlacitka = False
        '
        'BTextEditFinalneSchvalenieMail
        '
        Me.BTextEditFinalneSchvalenieMail.EnterIndex = 0
        Me.BTextEditFinalneSchvalenieMail.EnterStop = False
        Me.BTextEditFinalneSchvalenieMail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditFinalneSchvalenieMail, "BTextEditFinalneSchvalenieMail")
        Me.BTextEditFinalneSchvalenieMail.MenuManager = Me.BarManagerEdit
        Me.BTextEditFinalneSchvalenieMail.Name = "BTextEditFinalneSchvalenieMail"
        Me.BTextEditFinalneSchvalenieMail.NoUpAndDown = True
        Me.BTextEditFinalneSchvalenieMail.ReadOnlyKeepNormalColors = True
        Me.BTextEditFinalneSchvalenieMail.StyleController = Me.LayoutControlKatAktivity
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.LayoutControlKatAktivity
        '
        'BCalcEditCislo
        '
        Me.BCalcEditCislo.EnterIndex = 0
        Me.BCalcEditCislo.EnterStop = False
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCislo, "BCalcEditCislo")
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NemenitDisabledColor = False
        Me.BCalcEditCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCislo.StyleController = Me.LayoutControlKatAktivity
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridChild1
        '
        Me.UPanelGridChild1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridChild1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridChild1.ChangeColumnsDict = Nothing
        Me.UPanelGridChild1.DataObjectType = Nothing
        Me.UPanelGridChild1.DataSource = Nothing
        Me.UPanelGridChild1.DataTypeCollection = Nothing
        Me.UPanelGridChild1.DC_Postfix = ""
        Me.UPanelGridChild1.filteringUIContext = Nothing
        Me.UPanelGridChild1.FormatColumnsDict = Nothing
        Me.UPanelGridChild1.GridID = Nothing
        Me.UPanelGridChild1.GridStatusBar = Nothing
        Me.UPanelGridChild1.IsLinqDatasource = False
        Me.UPanelGridChild1.jePrezeraciMod = False
        Me.UPanelGridChild1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridChild1, "UPanelGridChild1")
        Me.UPanelGridChild1.MaSumary = False
        Me.UPanelGridChild1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridChild1.Name = "UPanelGridChild1"
        Me.UPanelGridChild1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridChild1.NechcemNacitavatPohlady = False
        Me.UPanelGridChild1.NechcemSpravuFiltrov = False
        Me.UPanelGridChild1.NedavatMesiacDoTextu = False
        Me.UPanelGridChild1.NotSaveRestore = False
        Me.UPanelGridChild1.oAplikaciaData = Nothing
        Me.UPanelGridChild1.oAplikaciaWin = Nothing
        Me.UPanelGridChild1.ObdobiePanelu = Nothing
        Me.UPanelGridChild1.Oid = ""
        Me.UPanelGridChild1.oStlpceHelper = Nothing
        Me.UPanelGridChild1.ParentPanel = Nothing
        Me.UPanelGridChild1.PivotForm = Nothing
        Me.UPanelGridChild1.PomObjectType = Nothing
        Me.UPanelGridChild1.PovolDragDropNaPaneli = False
        Me.UPanelGridChild1.PriamaTlac = False
        Me.UPanelGridChild1.QuickSearchEnabled = False
        Me.UPanelGridChild1.RiadkovaEditacia = False
        Me.UPanelGridChild1.RokVisible = False
        Me.UPanelGridChild1.SchovavatTooBar = False
        Me.UPanelGridChild1.SchovavatZalozku = False
        Me.UPanelGridChild1.SpravcaRozlozeni = Nothing
        Me.UPanelGridChild1.StlpcePostFix = Nothing
        Me.UPanelGridChild1.StlpcePostFixPivot = Nothing
        Me.UPanelGridChild1.Uow = Nothing
        Me.UPanelGridChild1.UseQuickSearch = True
        Me.UPanelGridChild1.ZakazKopia = False
        Me.UPanelGridChild1.ZobrazitBarNadpis = True
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.LayoutControlKatAktivity
        '
        'LayoutControlItemFinalneSchvalenieMail
        '
        Me.LayoutControlItemFinalneSchvalenieMail.Control = Me.BTextEditFinalneSchvalenieMail
        Me.LayoutControlItemFinalneSchvalenieMail.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemFinalneSchvalenieMail.Name = "LayoutControlItemFinalneSchvalenieMail"
        Me.LayoutControlItemFinalneSchvalenieMail.Size = New System.Drawing.Size(415, 24)
        resources.ApplyResources(Me.LayoutControlItemFinalneSchvalenieMail, "LayoutControlItemFinalneSchvalenieMail")
        Me.LayoutControlItemFinalneSchvalenieMail.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemFinalneSchvalenieMail.TextSize = New System.Drawing.Size(156, 13)
        Me.LayoutControlItemFinalneSchvalenieMail.TextToControlDistance = 5
        '
        'LayoutControlItemKod
        '
        Me.LayoutControlItemKod.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItemKod, "LayoutControlItemKod")
        Me.LayoutControlItemKod.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKod.Name = "LayoutControlItemKod"
        Me.LayoutControlItemKod.Size = New System.Drawing.Size(153, 24)
        Me.LayoutControlItemKod.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemKod.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItemKod.TextToControlDistance = 5
        '
        'LayoutControlItemCislo
        '
        Me.LayoutControlItemCislo.Control = Me.BCalcEditCislo
        resources.ApplyResources(Me.LayoutControlItemCislo, "LayoutControlItemCislo")
        Me.LayoutControlItemCislo.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemCislo.Name = "LayoutControlItemCislo"
        Me.LayoutControlItemCislo.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItemCislo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCislo.TextSize = New System.Drawing.Size(70, 13)
        Me.LayoutControlItemCislo.TextToControlDistance = 5
        '
        'BLayoutControlItemPodKategorie
        '
        Me.BLayoutControlItemPodKategorie.Control = Me.BCheckedComboBoxEditXpcPodKategorie
        Me.BLayoutControlItemPodKategorie.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemPodKategorie.Name = "BLayoutControlItemPodKategorie"
        Me.BLayoutControlItemPodKategorie.Size = New System.Drawing.Size(415, 24)
        resources.ApplyResources(Me.BLayoutControlItemPodKategorie, "BLayoutControlItemPodKategorie")
        Me.BLayoutControlItemPodKategorie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemPodKategorie.TextSize = New System.Drawing.Size(116, 13)
        Me.BLayoutControlItemPodKategorie.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDruhySkoleni, Me.LayoutControlItemNazov, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(435, 279)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemDruhySkoleni
        '
        Me.LayoutControlItemDruhySkoleni.AllowHotTrack = False
        Me.LayoutControlItemDruhySkoleni.Control = Me.UPanelGridChild1
        resources.ApplyResources(Me.LayoutControlItemDruhySkoleni, "LayoutControlItemDruhySkoleni")
        Me.LayoutControlItemDruhySkoleni.Location = New System.Drawing.Point(0, 44)
        Me.LayoutControlItemDruhySkoleni.Name = "LayoutControlItemDruhySkoleni"
        Me.LayoutControlItemDruhySkoleni.Size = New System.Drawing.Size(415, 215)
        Me.LayoutControlItemDruhySkoleni.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDruhySkoleni.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemDruhySkoleni.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlItemDruhySkoleni.TextToControlDistance = 5
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.AllowHotTrack = False
        Me.LayoutControlItemNazov.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItemNazov, "LayoutControlItemNazov")
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(30, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(415, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(415, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'XpViewSun1
        '
        '
        'EditTypSkolenie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlKatAktivity)
        Me.Name = "EditTypSkolenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlKatAktivity, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlKatAktivity.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditXpcPodKategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFinalneSchvalenieMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFinalneSchvalenieMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhySkoleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpViewSun1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LayoutControlKatAktivity As Fw.Win.bLayoutControl
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridChild1 As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItemDruhySkoleni As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCislo As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemCislo As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents XpViewSun1 As Fw.Data.XpViewSun
    Friend WithEvents BTextEditKod As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKod As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditFinalneSchvalenieMail As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemFinalneSchvalenieMail As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditXpcPodKategorie As Fw.Win.bCheckedComboBoxEditXpc
    Friend WithEvents BLayoutControlItemPodKategorie As Fw.Win.bLayoutControlItem
End Class
