Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDruhSkolenie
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDruhSkolenie))
        Me.LayoutControlKatAktivity = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageTypyOsvedceni = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridTypyOsvedceni = New ObneDor.Fw.Win.uPanelGrid()
        Me.BXtraTabPageNahradzaSkolenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridNahradzaSkolenia = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditPlatnost = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckedComboBoxEditXpcPodKategorie = New ObneDor.Fw.Win.bCheckedComboBoxEditXpc()
        Me.BTextEditFinalneSchvalenieMail = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemFinalneSchvalenieMail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPodKategorie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPlatnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemTabPages = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XpViewSun1 = New ObneDor.Fw.Data.XpViewSun(Me.components)
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlKatAktivity.SuspendLayout()
        CType(Me.BXtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl.SuspendLayout()
        Me.BXtraTabPageTypyOsvedceni.SuspendLayout()
        Me.BXtraTabPageNahradzaSkolenia.SuspendLayout()
        CType(Me.BTextEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTabPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpViewSun1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LayoutControlKatAktivity.Controls.Add(Me.BXtraTabControl)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditPlatnost)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BCheckedComboBoxEditXpcPodKategorie)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditFinalneSchvalenieMail)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditKod)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BCalcEditCislo)
        Me.LayoutControlKatAktivity.Controls.Add(Me.BTextEditNazov)
        resources.ApplyResources(Me.LayoutControlKatAktivity, "LayoutControlKatAktivity")
        Me.LayoutControlKatAktivity.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemFinalneSchvalenieMail, Me.LayoutControlItemKod, Me.LayoutControlItemCislo, Me.BLayoutControlItemPodKategorie})
        Me.LayoutControlKatAktivity.LayoutVersion = "3"
        Me.LayoutControlKatAktivity.Name = "LayoutControlKatAktivity"
        Me.LayoutControlKatAktivity.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(554, 283, 450, 400)
        Me.LayoutControlKatAktivity.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl
        '
        Me.BXtraTabControl.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl, "BXtraTabControl")
        Me.BXtraTabControl.Name = "BXtraTabControl"
        Me.BXtraTabControl.NoRestoreFromStorage = False
        Me.BXtraTabControl.SelectedTabPage = Me.BXtraTabPageTypyOsvedceni
        Me.BXtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageTypyOsvedceni, Me.BXtraTabPageNahradzaSkolenia})
        Me.BXtraTabControl.TabStop = False
        '
        'BXtraTabPageTypyOsvedceni
        '
        Me.BXtraTabPageTypyOsvedceni.Controls.Add(Me.UPanelGridTypyOsvedceni)
        Me.BXtraTabPageTypyOsvedceni.Name = "BXtraTabPageTypyOsvedceni"
        Me.BXtraTabPageTypyOsvedceni.PageVisibleByUser = True
        Me.BXtraTabPageTypyOsvedceni.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTypyOsvedceni.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageTypyOsvedceni, "BXtraTabPageTypyOsvedceni")
        Me.BXtraTabPageTypyOsvedceni.Visibility = True
        '
        'UPanelGridTypyOsvedceni
        '
        Me.UPanelGridTypyOsvedceni.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTypyOsvedceni.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridTypyOsvedceni.ChangeColumnsDict = Nothing
        Me.UPanelGridTypyOsvedceni.DataObjectType = Nothing
        Me.UPanelGridTypyOsvedceni.DataSource = Nothing
        Me.UPanelGridTypyOsvedceni.DataTypeCollection = Nothing
        Me.UPanelGridTypyOsvedceni.DC_Postfix = ""
        resources.ApplyResources(Me.UPanelGridTypyOsvedceni, "UPanelGridTypyOsvedceni")
        Me.UPanelGridTypyOsvedceni.filteringUIContext = Nothing
        Me.UPanelGridTypyOsvedceni.FormatColumnsDict = Nothing
        Me.UPanelGridTypyOsvedceni.GridID = Nothing
        Me.UPanelGridTypyOsvedceni.GridStatusBar = CType(0, Byte)
        Me.UPanelGridTypyOsvedceni.IsLinqDatasource = False
        Me.UPanelGridTypyOsvedceni.jePrezeraciMod = False
        Me.UPanelGridTypyOsvedceni.LinqIFSource = Nothing
        Me.UPanelGridTypyOsvedceni.MaSumary = False
        Me.UPanelGridTypyOsvedceni.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridTypyOsvedceni.Name = "UPanelGridTypyOsvedceni"
        Me.UPanelGridTypyOsvedceni.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTypyOsvedceni.NechcemNacitavatPohlady = False
        Me.UPanelGridTypyOsvedceni.NechcemSpravuFiltrov = False
        Me.UPanelGridTypyOsvedceni.NedavatMesiacDoTextu = False
        Me.UPanelGridTypyOsvedceni.NotSaveRestore = False
        Me.UPanelGridTypyOsvedceni.oAplikaciaData = Nothing
        Me.UPanelGridTypyOsvedceni.oAplikaciaWin = Nothing
        Me.UPanelGridTypyOsvedceni.ObdobiePanelu = Nothing
        Me.UPanelGridTypyOsvedceni.Oid = ""
        Me.UPanelGridTypyOsvedceni.oStlpceHelper = Nothing
        Me.UPanelGridTypyOsvedceni.ParentPanel = Nothing
        Me.UPanelGridTypyOsvedceni.PivotForm = Nothing
        Me.UPanelGridTypyOsvedceni.PomObjectType = Nothing
        Me.UPanelGridTypyOsvedceni.PovolDragDropNaPaneli = False
        Me.UPanelGridTypyOsvedceni.PriamaTlac = False
        Me.UPanelGridTypyOsvedceni.QuickSearchEnabled = False
        Me.UPanelGridTypyOsvedceni.RiadkovaEditacia = False
        Me.UPanelGridTypyOsvedceni.RokVisible = False
        Me.UPanelGridTypyOsvedceni.SchovavatTooBar = False
        Me.UPanelGridTypyOsvedceni.SchovavatZalozku = False
        Me.UPanelGridTypyOsvedceni.SpravcaRozlozeni = Nothing
        Me.UPanelGridTypyOsvedceni.StlpcePostFix = Nothing
        Me.UPanelGridTypyOsvedceni.StlpcePostFixPivot = Nothing
        Me.UPanelGridTypyOsvedceni.Uow = Nothing
        Me.UPanelGridTypyOsvedceni.UseQuickSearch = True
        Me.UPanelGridTypyOsvedceni.ZakazKopia = False
        Me.UPanelGridTypyOsvedceni.ZobrazitBarNadpis = True
        '
        'BXtraTabPageNahradzaSkolenia
        '
        Me.BXtraTabPageNahradzaSkolenia.Controls.Add(Me.UPanelGridNahradzaSkolenia)
        Me.BXtraTabPageNahradzaSkolenia.Name = "BXtraTabPageNahradzaSkolenia"
        Me.BXtraTabPageNahradzaSkolenia.PageVisibleByUser = True
        Me.BXtraTabPageNahradzaSkolenia.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNahradzaSkolenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageNahradzaSkolenia, "BXtraTabPageNahradzaSkolenia")
        Me.BXtraTabPageNahradzaSkolenia.Visibility = True
        '
        'UPanelGridNahradzaSkolenia
        '
        Me.UPanelGridNahradzaSkolenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNahradzaSkolenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridNahradzaSkolenia.ChangeColumnsDict = Nothing
        Me.UPanelGridNahradzaSkolenia.DataObjectType = Nothing
        Me.UPanelGridNahradzaSkolenia.DataSource = Nothing
        Me.UPanelGridNahradzaSkolenia.DataTypeCollection = Nothing
        Me.UPanelGridNahradzaSkolenia.DC_Postfix = ""
        resources.ApplyResources(Me.UPanelGridNahradzaSkolenia, "UPanelGridNahradzaSkolenia")
        Me.UPanelGridNahradzaSkolenia.filteringUIContext = Nothing
        Me.UPanelGridNahradzaSkolenia.FormatColumnsDict = Nothing
        Me.UPanelGridNahradzaSkolenia.GridID = Nothing
        Me.UPanelGridNahradzaSkolenia.GridStatusBar = CType(0, Byte)
        Me.UPanelGridNahradzaSkolenia.IsLinqDatasource = False
        Me.UPanelGridNahradzaSkolenia.jePrezeraciMod = False
        Me.UPanelGridNahradzaSkolenia.LinqIFSource = Nothing
        Me.UPanelGridNahradzaSkolenia.MaSumary = False
        Me.UPanelGridNahradzaSkolenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridNahradzaSkolenia.Name = "UPanelGridNahradzaSkolenia"
        Me.UPanelGridNahradzaSkolenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNahradzaSkolenia.NechcemNacitavatPohlady = False
        Me.UPanelGridNahradzaSkolenia.NechcemSpravuFiltrov = False
        Me.UPanelGridNahradzaSkolenia.NedavatMesiacDoTextu = False
        Me.UPanelGridNahradzaSkolenia.NotSaveRestore = False
        Me.UPanelGridNahradzaSkolenia.oAplikaciaData = Nothing
        Me.UPanelGridNahradzaSkolenia.oAplikaciaWin = Nothing
        Me.UPanelGridNahradzaSkolenia.ObdobiePanelu = Nothing
        Me.UPanelGridNahradzaSkolenia.Oid = ""
        Me.UPanelGridNahradzaSkolenia.oStlpceHelper = Nothing
        Me.UPanelGridNahradzaSkolenia.ParentPanel = Nothing
        Me.UPanelGridNahradzaSkolenia.PivotForm = Nothing
        Me.UPanelGridNahradzaSkolenia.PomObjectType = Nothing
        Me.UPanelGridNahradzaSkolenia.PovolDragDropNaPaneli = False
        Me.UPanelGridNahradzaSkolenia.PriamaTlac = False
        Me.UPanelGridNahradzaSkolenia.QuickSearchEnabled = False
        Me.UPanelGridNahradzaSkolenia.RiadkovaEditacia = False
        Me.UPanelGridNahradzaSkolenia.RokVisible = False
        Me.UPanelGridNahradzaSkolenia.SchovavatTooBar = False
        Me.UPanelGridNahradzaSkolenia.SchovavatZalozku = False
        Me.UPanelGridNahradzaSkolenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridNahradzaSkolenia.StlpcePostFix = Nothing
        Me.UPanelGridNahradzaSkolenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridNahradzaSkolenia.Uow = Nothing
        Me.UPanelGridNahradzaSkolenia.UseQuickSearch = True
        Me.UPanelGridNahradzaSkolenia.ZakazKopia = False
        Me.UPanelGridNahradzaSkolenia.ZobrazitBarNadpis = True
        '
        'BTextEditPlatnost
        '
        Me.BTextEditPlatnost.EnterIndex = 0
        Me.BTextEditPlatnost.EnterStop = False
        Me.BTextEditPlatnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlatnost, "BTextEditPlatnost")
        Me.BTextEditPlatnost.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlatnost.Name = "BTextEditPlatnost"
        Me.BTextEditPlatnost.NoUpAndDown = True
        Me.BTextEditPlatnost.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlatnost.StyleController = Me.LayoutControlKatAktivity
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
        Me.LayoutControlItemFinalneSchvalenieMail.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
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
        Me.LayoutControlItemKod.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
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
        Me.LayoutControlItemCislo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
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
        Me.BLayoutControlItemPodKategorie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPodKategorie.TextSize = New System.Drawing.Size(116, 13)
        Me.BLayoutControlItemPodKategorie.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNazov, Me.BLayoutControlItemPlatnost, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.BLayoutControlItemTabPages})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(435, 279)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.AllowHotTrack = False
        Me.LayoutControlItemNazov.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItemNazov, "LayoutControlItemNazov")
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(415, 24)
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(41, 13)
        '
        'BLayoutControlItemPlatnost
        '
        Me.BLayoutControlItemPlatnost.Control = Me.BTextEditPlatnost
        Me.BLayoutControlItemPlatnost.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemPlatnost.Name = "BLayoutControlItemPlatnost"
        Me.BLayoutControlItemPlatnost.Size = New System.Drawing.Size(98, 24)
        resources.ApplyResources(Me.BLayoutControlItemPlatnost, "BLayoutControlItemPlatnost")
        Me.BLayoutControlItemPlatnost.TextSize = New System.Drawing.Size(41, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(415, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(98, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(317, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTabPages
        '
        Me.BLayoutControlItemTabPages.Control = Me.BXtraTabControl
        Me.BLayoutControlItemTabPages.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItemTabPages.Name = "BLayoutControlItemTabPages"
        Me.BLayoutControlItemTabPages.Size = New System.Drawing.Size(415, 201)
        Me.BLayoutControlItemTabPages.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTabPages.TextVisible = False
        '
        'EditDruhSkolenie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlKatAktivity)
        Me.IconOptions.Icon = CType(resources.GetObject("EditDruhSkolenie.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditDruhSkolenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControlKatAktivity, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlKatAktivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlKatAktivity.ResumeLayout(False)
        CType(Me.BXtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl.ResumeLayout(False)
        Me.BXtraTabPageTypyOsvedceni.ResumeLayout(False)
        Me.BXtraTabPageNahradzaSkolenia.ResumeLayout(False)
        CType(Me.BTextEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTabPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpViewSun1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LayoutControlKatAktivity As bLayoutControl
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItemNazov As bLayoutControlItem
    Friend WithEvents BCalcEditCislo As bCalcEdit
    Friend WithEvents LayoutControlItemCislo As bLayoutControlItem
    Friend WithEvents XpViewSun1 As ObneDor.Fw.Data.XpViewSun
    Friend WithEvents BTextEditKod As bTextEdit
    Friend WithEvents LayoutControlItemKod As bLayoutControlItem
    Friend WithEvents BTextEditFinalneSchvalenieMail As bTextEdit
    Friend WithEvents LayoutControlItemFinalneSchvalenieMail As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditXpcPodKategorie As bCheckedComboBoxEditXpc
    Friend WithEvents BLayoutControlItemPodKategorie As bLayoutControlItem
    Friend WithEvents BTextEditPlatnost As bTextEdit
    Friend WithEvents BLayoutControlItemPlatnost As bLayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BXtraTabControl As bXtraTabControl
    Friend WithEvents BXtraTabPageTypyOsvedceni As bXtraTabPage
    Friend WithEvents BXtraTabPageNahradzaSkolenia As bXtraTabPage
    Friend WithEvents BLayoutControlItemTabPages As bLayoutControlItem
    Friend WithEvents UPanelGridTypyOsvedceni As uPanelGrid
    Friend WithEvents UPanelGridNahradzaSkolenia As uPanelGrid
End Class
