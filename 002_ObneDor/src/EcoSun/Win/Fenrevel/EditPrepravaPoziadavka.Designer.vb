Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPrepravaPoziadavka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrepravaPoziadavka))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPage1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridPol = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLookUpEditXpcMiestoNakladky = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BImageComboBoxEditStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSearchLookUpEditLinqPrepravca = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditFaktura = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCenaRealizacie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatumRealizacie = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditSPZ = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPredpokladanaCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumPoziadavky = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCislo4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupZakladneUdaje = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupPreprava = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPoznamkaPrepravca = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.BXtraTabPage1.SuspendLayout()
        CType(Me.BLookUpEditXpcMiestoNakladky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPrepravca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFaktura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaRealizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumRealizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumRealizacie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSPZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPredpokladanaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPoziadavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPoziadavky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupZakladneUdaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPreprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamkaPrepravca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamkaPrepravca)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMiestoNakladky)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqPrepravca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditFaktura)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaRealizacie)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumRealizacie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSPZ)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredpokladanaCena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPoziadavky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo2)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(773, 266, 510, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPage1
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPage1})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPage1
        '
        Me.BXtraTabPage1.Controls.Add(Me.UPanelGridPol)
        Me.BXtraTabPage1.Name = "BXtraTabPage1"
        Me.BXtraTabPage1.PageVisibleByUser = True
        Me.BXtraTabPage1.PageVisibleOnFirstStart = True
        Me.BXtraTabPage1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPage1, "BXtraTabPage1")
        Me.BXtraTabPage1.Visibility = True
        '
        'UPanelGridPol
        '
        Me.UPanelGridPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPol.ChangeColumnsDict = Nothing
        Me.UPanelGridPol.DataObjectType = Nothing
        Me.UPanelGridPol.DataSource = Nothing
        Me.UPanelGridPol.DataTypeCollection = Nothing
        Me.UPanelGridPol.DC_Postfix = ""
        resources.ApplyResources(Me.UPanelGridPol, "UPanelGridPol")
        Me.UPanelGridPol.ExportImport = False
        Me.UPanelGridPol.filteringUIContext = Nothing
        Me.UPanelGridPol.FormatColumnsDict = Nothing
        Me.UPanelGridPol.GridID = Nothing
        Me.UPanelGridPol.GridStatusBar = 0
        Me.UPanelGridPol.IsLinqDatasource = False
        Me.UPanelGridPol.jePrezeraciMod = False
        Me.UPanelGridPol.KontrolovatChybneSumare = False
        Me.UPanelGridPol.LinqIFSource = Nothing
        Me.UPanelGridPol.MaSumary = False
        Me.UPanelGridPol.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPol.Name = "UPanelGridPol"
        Me.UPanelGridPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPol.NechcemNacitavatPohlady = False
        Me.UPanelGridPol.NechcemSpravuFiltrov = False
        Me.UPanelGridPol.NedavatMesiacDoTextu = False
        Me.UPanelGridPol.NotSaveRestore = False
        Me.UPanelGridPol.oAplikaciaData = Nothing
        Me.UPanelGridPol.oAplikaciaWin = Nothing
        Me.UPanelGridPol.ObdobiePanelu = Nothing
        Me.UPanelGridPol.Oid = ""
        Me.UPanelGridPol.oStlpceHelper = Nothing
        Me.UPanelGridPol.ParentPanel = Nothing
        Me.UPanelGridPol.PivotForm = Nothing
        Me.UPanelGridPol.PomObjectType = Nothing
        Me.UPanelGridPol.PovolDragDropNaPaneli = False
        Me.UPanelGridPol.PriamaTlac = False
        Me.UPanelGridPol.QuickSearchEnabled = False
        Me.UPanelGridPol.RiadkovaEditacia = False
        Me.UPanelGridPol.RokVisible = False
        Me.UPanelGridPol.SchovavatTooBar = False
        Me.UPanelGridPol.SchovavatZalozku = False
        Me.UPanelGridPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridPol.StlpcePostFix = Nothing
        Me.UPanelGridPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridPol.Uow = Nothing
        Me.UPanelGridPol.UseQuickSearch = True
        Me.UPanelGridPol.ZakazKopia = False
        Me.UPanelGridPol.ZobrazitBarNadpis = True
        '
        'BLookUpEditXpcMiestoNakladky
        '
        Me.BLookUpEditXpcMiestoNakladky.DajLenPrezeranie = False
        Me.BLookUpEditXpcMiestoNakladky.EditValueObject = Nothing
        Me.BLookUpEditXpcMiestoNakladky.EnterIndex = 0
        Me.BLookUpEditXpcMiestoNakladky.EnterStop = False
        Me.BLookUpEditXpcMiestoNakladky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMiestoNakladky, "BLookUpEditXpcMiestoNakladky")
        Me.BLookUpEditXpcMiestoNakladky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcMiestoNakladky.Name = "BLookUpEditXpcMiestoNakladky"
        Me.BLookUpEditXpcMiestoNakladky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMiestoNakladky.NoUpAndDown = True
        Me.BLookUpEditXpcMiestoNakladky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMiestoNakladky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMiestoNakladky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMiestoNakladky.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditStav
        '
        Me.BImageComboBoxEditStav.EnterIndex = 0
        Me.BImageComboBoxEditStav.EnterStop = False
        Me.BImageComboBoxEditStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditStav, "BImageComboBoxEditStav")
        Me.BImageComboBoxEditStav.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditStav.Name = "BImageComboBoxEditStav"
        Me.BImageComboBoxEditStav.NoUpAndDown = True
        Me.BImageComboBoxEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditStav.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditLinqPrepravca
        '
        Me.BSearchLookUpEditLinqPrepravca.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPrepravca.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPrepravca.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPrepravca.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPrepravca.EnterIndex = 0
        Me.BSearchLookUpEditLinqPrepravca.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPrepravca.EnterStop = False
        Me.BSearchLookUpEditLinqPrepravca.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPrepravca.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPrepravca.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqPrepravca, "BSearchLookUpEditLinqPrepravca")
        Me.BSearchLookUpEditLinqPrepravca.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqPrepravca.Name = "BSearchLookUpEditLinqPrepravca"
        Me.BSearchLookUpEditLinqPrepravca.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPrepravca.OknoZVonka = False
        Me.BSearchLookUpEditLinqPrepravca.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPrepravca.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqPrepravca.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPrepravca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqPrepravca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPrepravca.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPrepravca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqPrepravca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqPrepravca.Properties.NullText = resources.GetString("BSearchLookUpEditLinqPrepravca.Properties.NullText")
        Me.BSearchLookUpEditLinqPrepravca.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqPrepravca.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqPrepravca.View = Nothing
        Me.BSearchLookUpEditLinqPrepravca.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPrepravca.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPrepravca.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditFaktura
        '
        Me.BTextEditFaktura.EnterIndex = 0
        Me.BTextEditFaktura.EnterStop = False
        Me.BTextEditFaktura.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditFaktura, "BTextEditFaktura")
        Me.BTextEditFaktura.MenuManager = Me.BarManagerEdit
        Me.BTextEditFaktura.Name = "BTextEditFaktura"
        Me.BTextEditFaktura.NoUpAndDown = True
        Me.BTextEditFaktura.ReadOnlyKeepNormalColors = True
        Me.BTextEditFaktura.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCenaRealizacie
        '
        Me.BCalcEditCenaRealizacie.EnterIndex = 0
        Me.BCalcEditCenaRealizacie.EnterStop = False
        Me.BCalcEditCenaRealizacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCenaRealizacie, "BCalcEditCenaRealizacie")
        Me.BCalcEditCenaRealizacie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCenaRealizacie.Name = "BCalcEditCenaRealizacie"
        Me.BCalcEditCenaRealizacie.NemenitDisabledColor = False
        Me.BCalcEditCenaRealizacie.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaRealizacie.NezobrazovatNulu = False
        Me.BCalcEditCenaRealizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaRealizacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaRealizacie.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaRealizacie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatumRealizacie
        '
        resources.ApplyResources(Me.BDateEditDatumRealizacie, "BDateEditDatumRealizacie")
        Me.BDateEditDatumRealizacie.EnterIndex = 0
        Me.BDateEditDatumRealizacie.EnterStop = False
        Me.BDateEditDatumRealizacie.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumRealizacie.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumRealizacie.Name = "BDateEditDatumRealizacie"
        Me.BDateEditDatumRealizacie.NoUpAndDown = True
        Me.BDateEditDatumRealizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumRealizacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumRealizacie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumRealizacie.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumRealizacie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumRealizacie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumRealizacie.StyleController = Me.BLayoutControl1
        '
        'BTextEditSPZ
        '
        Me.BTextEditSPZ.EnterIndex = 0
        Me.BTextEditSPZ.EnterStop = False
        Me.BTextEditSPZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSPZ, "BTextEditSPZ")
        Me.BTextEditSPZ.MenuManager = Me.BarManagerEdit
        Me.BTextEditSPZ.Name = "BTextEditSPZ"
        Me.BTextEditSPZ.NoUpAndDown = True
        Me.BTextEditSPZ.ReadOnlyKeepNormalColors = True
        Me.BTextEditSPZ.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPredpokladanaCena
        '
        Me.BCalcEditPredpokladanaCena.EnterIndex = 0
        Me.BCalcEditPredpokladanaCena.EnterStop = False
        Me.BCalcEditPredpokladanaCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPredpokladanaCena, "BCalcEditPredpokladanaCena")
        Me.BCalcEditPredpokladanaCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPredpokladanaCena.Name = "BCalcEditPredpokladanaCena"
        Me.BCalcEditPredpokladanaCena.NemenitDisabledColor = False
        Me.BCalcEditPredpokladanaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditPredpokladanaCena.NezobrazovatNulu = False
        Me.BCalcEditPredpokladanaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPredpokladanaCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPredpokladanaCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredpokladanaCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumPoziadavky
        '
        resources.ApplyResources(Me.BDateEditDatumPoziadavky, "BDateEditDatumPoziadavky")
        Me.BDateEditDatumPoziadavky.EnterIndex = 0
        Me.BDateEditDatumPoziadavky.EnterStop = False
        Me.BDateEditDatumPoziadavky.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPoziadavky.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumPoziadavky.Name = "BDateEditDatumPoziadavky"
        Me.BDateEditDatumPoziadavky.NoUpAndDown = True
        Me.BDateEditDatumPoziadavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPoziadavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPoziadavky.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPoziadavky.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPoziadavky.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPoziadavky.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPoziadavky.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo4
        '
        Me.BTextEditCislo4.EnterIndex = 0
        Me.BTextEditCislo4.EnterStop = False
        Me.BTextEditCislo4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo4, "BTextEditCislo4")
        Me.BTextEditCislo4.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo4.Name = "BTextEditCislo4"
        Me.BTextEditCislo4.NoUpAndDown = True
        Me.BTextEditCislo4.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo4.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo3
        '
        Me.BTextEditCislo3.EnterIndex = 0
        Me.BTextEditCislo3.EnterStop = False
        Me.BTextEditCislo3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo3, "BTextEditCislo3")
        Me.BTextEditCislo3.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo3.Name = "BTextEditCislo3"
        Me.BTextEditCislo3.NoUpAndDown = True
        Me.BTextEditCislo3.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo3.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo2
        '
        Me.BTextEditCislo2.EnterIndex = 0
        Me.BTextEditCislo2.EnterStop = False
        Me.BTextEditCislo2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo2, "BTextEditCislo2")
        Me.BTextEditCislo2.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo2.Name = "BTextEditCislo2"
        Me.BTextEditCislo2.NoUpAndDown = True
        Me.BTextEditCislo2.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo2.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditCislo2
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(290, 106)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(122, 69)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditCislo3
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(168, 106)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(244, 69)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditCislo4
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(46, 106)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(366, 69)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupZakladneUdaje, Me.LayoutControlGroupPreprava, Me.BLayoutControlItem15})
        Me.LayoutControlGroup1.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Width = 100.0R}})
        Me.LayoutControlGroup1.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Height = 100.0R}})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(700, 427)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupZakladneUdaje
        '
        Me.LayoutControlGroupZakladneUdaje.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupZakladneUdaje.GroupBordersVisible = False
        Me.LayoutControlGroupZakladneUdaje.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem6, Me.BLayoutControlItem5, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem12, Me.BLayoutControlItem7})
        Me.LayoutControlGroupZakladneUdaje.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroupZakladneUdaje.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupZakladneUdaje.Name = "LayoutControlGroupZakladneUdaje"
        Me.LayoutControlGroupZakladneUdaje.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Width = 50.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Width = 50.0R}})
        Me.LayoutControlGroupZakladneUdaje.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}})
        Me.LayoutControlGroupZakladneUdaje.Size = New System.Drawing.Size(680, 165)
        resources.ApplyResources(Me.LayoutControlGroupZakladneUdaje, "LayoutControlGroupZakladneUdaje")
        Me.LayoutControlGroupZakladneUdaje.TextVisible = False
        '
        'LayoutControlGroupPreprava
        '
        Me.LayoutControlGroupPreprava.GroupBordersVisible = True
        Me.LayoutControlGroupPreprava.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9, Me.BLayoutControlItem8, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem16})
        Me.LayoutControlGroupPreprava.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroupPreprava.Location = New System.Drawing.Point(0, 165)
        Me.LayoutControlGroupPreprava.Name = "LayoutControlGroupPreprava"
        Me.LayoutControlGroupPreprava.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Width = 50.0R}, New DevExpress.XtraLayout.ColumnDefinition() With {.SizeType = System.Windows.Forms.SizeType.Percent, .Width = 50.0R}})
        Me.LayoutControlGroupPreprava.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}, New DevExpress.XtraLayout.RowDefinition() With {.SizeType = System.Windows.Forms.SizeType.AutoSize}})
        Me.LayoutControlGroupPreprava.OptionsTableLayoutItem.RowIndex = 1
        Me.LayoutControlGroupPreprava.Size = New System.Drawing.Size(680, 117)
        resources.ApplyResources(Me.LayoutControlGroupPreprava, "LayoutControlGroupPreprava")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditDatumPoziadavky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(328, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditCislo
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.OptionsTableLayoutItem.RowIndex = 1
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(328, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditCenaRealizacie
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.OptionsTableLayoutItem.RowIndex = 1
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(328, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 282)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.OptionsTableLayoutItem.RowIndex = 2
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(680, 125)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BSearchLookUpEditLinqPrepravca
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.OptionsTableLayoutItem.ColumnSpan = 2
        Me.BLayoutControlItem12.OptionsTableLayoutItem.RowIndex = 3
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(656, 24)
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditPoznamka
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.OptionsTableLayoutItem.ColumnSpan = 2
        Me.BLayoutControlItem7.OptionsTableLayoutItem.RowIndex = 4
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(656, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditPredpokladanaCena
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(328, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.OptionsTableLayoutItem.ColumnIndex = 1
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(328, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BImageComboBoxEditStav
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(328, 24)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.OptionsTableLayoutItem.ColumnIndex = 1
        Me.BLayoutControlItem13.OptionsTableLayoutItem.RowIndex = 1
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(328, 24)
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BDateEditDatumRealizacie
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(328, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditSPZ
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(328, 0)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.OptionsTableLayoutItem.ColumnIndex = 1
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(328, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BTextEditFaktura
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(328, 24)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.OptionsTableLayoutItem.ColumnIndex = 1
        Me.BLayoutControlItem11.OptionsTableLayoutItem.RowIndex = 1
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(328, 24)
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(122, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BLookUpEditXpcMiestoNakladky
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.OptionsTableLayoutItem.ColumnSpan = 2
        Me.BLayoutControlItem14.OptionsTableLayoutItem.RowIndex = 2
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(656, 24)
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(122, 13)
        '
        'BTextEditPoznamkaPrepravca
        '
        Me.BTextEditPoznamkaPrepravca.EnterIndex = 0
        Me.BTextEditPoznamkaPrepravca.EnterStop = False
        Me.BTextEditPoznamkaPrepravca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamkaPrepravca, "BTextEditPoznamkaPrepravca")
        Me.BTextEditPoznamkaPrepravca.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamkaPrepravca.Name = "BTextEditPoznamkaPrepravca"
        Me.BTextEditPoznamkaPrepravca.NoUpAndDown = True
        Me.BTextEditPoznamkaPrepravca.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamkaPrepravca.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BTextEditPoznamkaPrepravca
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.OptionsTableLayoutItem.ColumnSpan = 2
        Me.BLayoutControlItem16.OptionsTableLayoutItem.RowIndex = 2
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(656, 24)
        resources.ApplyResources(Me.BLayoutControlItem16, "BLayoutControlItem16")
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(122, 13)
        '
        'EditPrepravaPoziadavka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPrepravaPoziadavka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.BXtraTabPage1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcMiestoNakladky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPrepravca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFaktura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaRealizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumRealizacie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumRealizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSPZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPredpokladanaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPoziadavky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPoziadavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupZakladneUdaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPreprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamkaPrepravca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupZakladneUdaje As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroupPreprava As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BTextEditCislo4 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCislo3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCislo2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCenaRealizacie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatumRealizacie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditSPZ As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditPredpokladanaCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatumPoziadavky As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditFaktura As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqPrepravca As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditStav As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcMiestoNakladky As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPage1 As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPol As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BTextEditPoznamkaPrepravca As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
