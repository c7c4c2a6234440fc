Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPrikaz
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrikaz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridZalohaSC = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridSpolucestuje = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLookUpEditXpcVozidlo = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditNadriadeny = New ObneDor.Fw.Win.bTextEdit()
        Me.bDateEditDatumVydania = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditVedlajsie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVreckové = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPoistenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCestovne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BCheckEditUbytovanie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditStravaCiastocne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditStravaCela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditStravne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcSposobDopravy = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcelSC = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUkoncenieSC = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcNastupSC = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.bDateEditKoniecSC = New ObneDor.Fw.Win.bDateEdit()
        Me.bDateEditZaciatokSC = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCielSC = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPrikazCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcZamestnanec = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcTypSC = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNadriadeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatumVydania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDatumVydania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVedlajsie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVreckové.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPoistenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCestovne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUbytovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStravaCiastocne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStravaCela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStravne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcelSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUkoncenieSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcNastupSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditKoniecSC.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditKoniecSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditZaciatokSC.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditZaciatokSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCielSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrikazCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZalohaSC)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSpolucestuje)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcVozidlo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNadriadeny)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditDatumVydania)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVedlajsie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVreckové)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoistenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditCestovne)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUbytovanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStravaCiastocne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStravaCela)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStravne)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSposobDopravy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcelSC)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUkoncenieSC)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcNastupSC)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditKoniecSC)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditZaciatokSC)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCielSC)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrikazCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypSC)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(613, 284, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridZalohaSC
        '
        Me.UPanelGridZalohaSC.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZalohaSC.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZalohaSC.ChangeColumnsDict = Nothing
        Me.UPanelGridZalohaSC.DataObjectType = Nothing
        Me.UPanelGridZalohaSC.DataSource = Nothing
        Me.UPanelGridZalohaSC.DataTypeCollection = Nothing
        Me.UPanelGridZalohaSC.DC_Postfix = ""
        Me.UPanelGridZalohaSC.ExportImport = False
        Me.UPanelGridZalohaSC.filteringUIContext = Nothing
        Me.UPanelGridZalohaSC.FormatColumnsDict = Nothing
        Me.UPanelGridZalohaSC.GridID = Nothing
        Me.UPanelGridZalohaSC.GridStatusBar = 0
        Me.UPanelGridZalohaSC.IsLinqDatasource = False
        Me.UPanelGridZalohaSC.jePrezeraciMod = False
        Me.UPanelGridZalohaSC.KontrolovatChybneSumare = False
        Me.UPanelGridZalohaSC.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZalohaSC, "UPanelGridZalohaSC")
        Me.UPanelGridZalohaSC.MaSumary = False
        Me.UPanelGridZalohaSC.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZalohaSC.Name = "UPanelGridZalohaSC"
        Me.UPanelGridZalohaSC.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZalohaSC.NechcemNacitavatPohlady = False
        Me.UPanelGridZalohaSC.NechcemSpravuFiltrov = False
        Me.UPanelGridZalohaSC.NedavatMesiacDoTextu = False
        Me.UPanelGridZalohaSC.NotSaveRestore = False
        Me.UPanelGridZalohaSC.oAplikaciaData = Nothing
        Me.UPanelGridZalohaSC.oAplikaciaWin = Nothing
        Me.UPanelGridZalohaSC.ObdobiePanelu = Nothing
        Me.UPanelGridZalohaSC.Oid = ""
        Me.UPanelGridZalohaSC.oStlpceHelper = Nothing
        Me.UPanelGridZalohaSC.ParentPanel = Nothing
        Me.UPanelGridZalohaSC.PivotForm = Nothing
        Me.UPanelGridZalohaSC.PomObjectType = Nothing
        Me.UPanelGridZalohaSC.PovolDragDropNaPaneli = False
        Me.UPanelGridZalohaSC.PriamaTlac = False
        Me.UPanelGridZalohaSC.QuickSearchEnabled = False
        Me.UPanelGridZalohaSC.RiadkovaEditacia = False
        Me.UPanelGridZalohaSC.RokVisible = False
        Me.UPanelGridZalohaSC.SchovavatTooBar = False
        Me.UPanelGridZalohaSC.SchovavatZalozku = False
        Me.UPanelGridZalohaSC.SpravcaRozlozeni = Nothing
        Me.UPanelGridZalohaSC.StlpcePostFix = Nothing
        Me.UPanelGridZalohaSC.StlpcePostFixPivot = Nothing
        Me.UPanelGridZalohaSC.Uow = Nothing
        Me.UPanelGridZalohaSC.UseQuickSearch = True
        Me.UPanelGridZalohaSC.ZakazKopia = False
        Me.UPanelGridZalohaSC.ZobrazitBarNadpis = True
        '
        'UPanelGridSpolucestuje
        '
        Me.UPanelGridSpolucestuje.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSpolucestuje.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSpolucestuje.ChangeColumnsDict = Nothing
        Me.UPanelGridSpolucestuje.DataObjectType = Nothing
        Me.UPanelGridSpolucestuje.DataSource = Nothing
        Me.UPanelGridSpolucestuje.DataTypeCollection = Nothing
        Me.UPanelGridSpolucestuje.DC_Postfix = ""
        Me.UPanelGridSpolucestuje.ExportImport = False
        Me.UPanelGridSpolucestuje.filteringUIContext = Nothing
        Me.UPanelGridSpolucestuje.FormatColumnsDict = Nothing
        Me.UPanelGridSpolucestuje.GridID = Nothing
        Me.UPanelGridSpolucestuje.GridStatusBar = 0
        Me.UPanelGridSpolucestuje.IsLinqDatasource = False
        Me.UPanelGridSpolucestuje.jePrezeraciMod = False
        Me.UPanelGridSpolucestuje.KontrolovatChybneSumare = False
        Me.UPanelGridSpolucestuje.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridSpolucestuje, "UPanelGridSpolucestuje")
        Me.UPanelGridSpolucestuje.MaSumary = False
        Me.UPanelGridSpolucestuje.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSpolucestuje.Name = "UPanelGridSpolucestuje"
        Me.UPanelGridSpolucestuje.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSpolucestuje.NechcemNacitavatPohlady = False
        Me.UPanelGridSpolucestuje.NechcemSpravuFiltrov = False
        Me.UPanelGridSpolucestuje.NedavatMesiacDoTextu = False
        Me.UPanelGridSpolucestuje.NotSaveRestore = False
        Me.UPanelGridSpolucestuje.oAplikaciaData = Nothing
        Me.UPanelGridSpolucestuje.oAplikaciaWin = Nothing
        Me.UPanelGridSpolucestuje.ObdobiePanelu = Nothing
        Me.UPanelGridSpolucestuje.Oid = ""
        Me.UPanelGridSpolucestuje.oStlpceHelper = Nothing
        Me.UPanelGridSpolucestuje.ParentPanel = Nothing
        Me.UPanelGridSpolucestuje.PivotForm = Nothing
        Me.UPanelGridSpolucestuje.PomObjectType = Nothing
        Me.UPanelGridSpolucestuje.PovolDragDropNaPaneli = False
        Me.UPanelGridSpolucestuje.PriamaTlac = False
        Me.UPanelGridSpolucestuje.QuickSearchEnabled = False
        Me.UPanelGridSpolucestuje.RiadkovaEditacia = False
        Me.UPanelGridSpolucestuje.RokVisible = False
        Me.UPanelGridSpolucestuje.SchovavatTooBar = False
        Me.UPanelGridSpolucestuje.SchovavatZalozku = False
        Me.UPanelGridSpolucestuje.SpravcaRozlozeni = Nothing
        Me.UPanelGridSpolucestuje.StlpcePostFix = Nothing
        Me.UPanelGridSpolucestuje.StlpcePostFixPivot = Nothing
        Me.UPanelGridSpolucestuje.Uow = Nothing
        Me.UPanelGridSpolucestuje.UseQuickSearch = True
        Me.UPanelGridSpolucestuje.ZakazKopia = False
        Me.UPanelGridSpolucestuje.ZobrazitBarNadpis = True
        '
        'BLookUpEditXpcVozidlo
        '
        Me.BLookUpEditXpcVozidlo.DajLenPrezeranie = False
        Me.BLookUpEditXpcVozidlo.EditValueObject = Nothing
        Me.BLookUpEditXpcVozidlo.EnterIndex = 0
        Me.BLookUpEditXpcVozidlo.EnterMoveNextControl = True
        Me.BLookUpEditXpcVozidlo.EnterStop = False
        Me.BLookUpEditXpcVozidlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcVozidlo, "BLookUpEditXpcVozidlo")
        Me.BLookUpEditXpcVozidlo.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcVozidlo.Name = "BLookUpEditXpcVozidlo"
        Me.BLookUpEditXpcVozidlo.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcVozidlo.NoUpAndDown = True
        Me.BLookUpEditXpcVozidlo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVozidlo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVozidlo.Properties.NullText = resources.GetString("BLookUpEditXpcVozidlo.Properties.NullText")
        Me.BLookUpEditXpcVozidlo.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcVozidlo.VypniTriBodkyTlacitka = False
        '
        'BTextEditNadriadeny
        '
        Me.BTextEditNadriadeny.EnterIndex = 0
        Me.BTextEditNadriadeny.EnterMoveNextControl = True
        Me.BTextEditNadriadeny.EnterStop = False
        Me.BTextEditNadriadeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNadriadeny, "BTextEditNadriadeny")
        Me.BTextEditNadriadeny.MenuManager = Me.BarManagerEdit
        Me.BTextEditNadriadeny.Name = "BTextEditNadriadeny"
        Me.BTextEditNadriadeny.NoUpAndDown = True
        Me.BTextEditNadriadeny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNadriadeny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNadriadeny.ReadOnlyKeepNormalColors = True
        Me.BTextEditNadriadeny.StyleController = Me.BLayoutControl1
        '
        'bDateEditDatumVydania
        '
        resources.ApplyResources(Me.bDateEditDatumVydania, "bDateEditDatumVydania")
        Me.bDateEditDatumVydania.EnterIndex = 0
        Me.bDateEditDatumVydania.EnterMoveNextControl = True
        Me.bDateEditDatumVydania.EnterStop = False
        Me.bDateEditDatumVydania.HodnotaAutomatickyPamatat = False
        Me.bDateEditDatumVydania.MenuManager = Me.BarManagerEdit
        Me.bDateEditDatumVydania.Name = "bDateEditDatumVydania"
        Me.bDateEditDatumVydania.NoUpAndDown = True
        Me.bDateEditDatumVydania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditDatumVydania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditDatumVydania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditDatumVydania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditDatumVydania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditDatumVydania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditDatumVydania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditDatumVydania.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditDatumVydania.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditDatumVydania.Properties.Mask.EditMask = resources.GetString("bDateEditDatumVydania.Properties.Mask.EditMask")
        Me.bDateEditDatumVydania.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditDatumVydania.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditDatumVydania.Properties.ShowWeekNumbers = True
        Me.bDateEditDatumVydania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditDatumVydania.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVedlajsie
        '
        Me.BCheckEditVedlajsie.EnterIndex = 0
        Me.BCheckEditVedlajsie.EnterMoveNextControl = True
        Me.BCheckEditVedlajsie.EnterStop = False
        Me.BCheckEditVedlajsie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVedlajsie, "BCheckEditVedlajsie")
        Me.BCheckEditVedlajsie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVedlajsie.Name = "BCheckEditVedlajsie"
        Me.BCheckEditVedlajsie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVedlajsie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVedlajsie.Properties.Caption = resources.GetString("BCheckEditVedlajsie.Properties.Caption")
        Me.BCheckEditVedlajsie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVreckové
        '
        Me.BCheckEditVreckové.EnterIndex = 0
        Me.BCheckEditVreckové.EnterMoveNextControl = True
        Me.BCheckEditVreckové.EnterStop = False
        Me.BCheckEditVreckové.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVreckové, "BCheckEditVreckové")
        Me.BCheckEditVreckové.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVreckové.Name = "BCheckEditVreckové"
        Me.BCheckEditVreckové.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVreckové.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVreckové.Properties.Caption = resources.GetString("BCheckEditVreckové.Properties.Caption")
        Me.BCheckEditVreckové.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPoistenie
        '
        Me.BCheckEditPoistenie.EnterIndex = 0
        Me.BCheckEditPoistenie.EnterMoveNextControl = True
        Me.BCheckEditPoistenie.EnterStop = False
        Me.BCheckEditPoistenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPoistenie, "BCheckEditPoistenie")
        Me.BCheckEditPoistenie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPoistenie.Name = "BCheckEditPoistenie"
        Me.BCheckEditPoistenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditPoistenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditPoistenie.Properties.Caption = resources.GetString("BCheckEditPoistenie.Properties.Caption")
        Me.BCheckEditPoistenie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditCestovne
        '
        Me.BCheckEditCestovne.EnterIndex = 0
        Me.BCheckEditCestovne.EnterMoveNextControl = True
        Me.BCheckEditCestovne.EnterStop = False
        Me.BCheckEditCestovne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditCestovne, "BCheckEditCestovne")
        Me.BCheckEditCestovne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditCestovne.Name = "BCheckEditCestovne"
        Me.BCheckEditCestovne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCestovne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCestovne.Properties.Caption = resources.GetString("BCheckEditCestovne.Properties.Caption")
        Me.BCheckEditCestovne.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUbytovanie
        '
        Me.BCheckEditUbytovanie.EnterIndex = 0
        Me.BCheckEditUbytovanie.EnterMoveNextControl = True
        Me.BCheckEditUbytovanie.EnterStop = False
        Me.BCheckEditUbytovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUbytovanie, "BCheckEditUbytovanie")
        Me.BCheckEditUbytovanie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditUbytovanie.Name = "BCheckEditUbytovanie"
        Me.BCheckEditUbytovanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditUbytovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUbytovanie.Properties.Caption = resources.GetString("BCheckEditUbytovanie.Properties.Caption")
        Me.BCheckEditUbytovanie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditStravaCiastocne
        '
        Me.BCheckEditStravaCiastocne.EnterIndex = 0
        Me.BCheckEditStravaCiastocne.EnterMoveNextControl = True
        Me.BCheckEditStravaCiastocne.EnterStop = False
        Me.BCheckEditStravaCiastocne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStravaCiastocne, "BCheckEditStravaCiastocne")
        Me.BCheckEditStravaCiastocne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditStravaCiastocne.Name = "BCheckEditStravaCiastocne"
        Me.BCheckEditStravaCiastocne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditStravaCiastocne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStravaCiastocne.Properties.Caption = resources.GetString("BCheckEditStravaCiastocne.Properties.Caption")
        Me.BCheckEditStravaCiastocne.StyleController = Me.BLayoutControl1
        '
        'BCheckEditStravaCela
        '
        Me.BCheckEditStravaCela.EnterIndex = 0
        Me.BCheckEditStravaCela.EnterMoveNextControl = True
        Me.BCheckEditStravaCela.EnterStop = False
        Me.BCheckEditStravaCela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStravaCela, "BCheckEditStravaCela")
        Me.BCheckEditStravaCela.MenuManager = Me.BarManagerEdit
        Me.BCheckEditStravaCela.Name = "BCheckEditStravaCela"
        Me.BCheckEditStravaCela.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditStravaCela.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStravaCela.Properties.Caption = resources.GetString("BCheckEditStravaCela.Properties.Caption")
        Me.BCheckEditStravaCela.StyleController = Me.BLayoutControl1
        '
        'BCheckEditStravne
        '
        Me.BCheckEditStravne.EnterIndex = 0
        Me.BCheckEditStravne.EnterMoveNextControl = True
        Me.BCheckEditStravne.EnterStop = False
        Me.BCheckEditStravne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditStravne, "BCheckEditStravne")
        Me.BCheckEditStravne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditStravne.Name = "BCheckEditStravne"
        Me.BCheckEditStravne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditStravne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditStravne.Properties.Caption = resources.GetString("BCheckEditStravne.Properties.Caption")
        Me.BCheckEditStravne.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcSposobDopravy
        '
        Me.BLookUpEditXpcSposobDopravy.DajLenPrezeranie = False
        Me.BLookUpEditXpcSposobDopravy.EditValueObject = Nothing
        Me.BLookUpEditXpcSposobDopravy.EnterIndex = 0
        Me.BLookUpEditXpcSposobDopravy.EnterMoveNextControl = True
        Me.BLookUpEditXpcSposobDopravy.EnterStop = False
        Me.BLookUpEditXpcSposobDopravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcSposobDopravy, "BLookUpEditXpcSposobDopravy")
        Me.BLookUpEditXpcSposobDopravy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSposobDopravy.Name = "BLookUpEditXpcSposobDopravy"
        Me.BLookUpEditXpcSposobDopravy.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSposobDopravy.NoUpAndDown = True
        Me.BLookUpEditXpcSposobDopravy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSposobDopravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSposobDopravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSposobDopravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSposobDopravy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSposobDopravy.Properties.NullText = resources.GetString("BLookUpEditXpcSposobDopravy.Properties.NullText")
        Me.BLookUpEditXpcSposobDopravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSposobDopravy.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcelSC
        '
        Me.BLookUpEditXpcUcelSC.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcelSC.EditValueObject = Nothing
        Me.BLookUpEditXpcUcelSC.EnterIndex = 0
        Me.BLookUpEditXpcUcelSC.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcelSC.EnterStop = False
        Me.BLookUpEditXpcUcelSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcelSC, "BLookUpEditXpcUcelSC")
        Me.BLookUpEditXpcUcelSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUcelSC.Name = "BLookUpEditXpcUcelSC"
        Me.BLookUpEditXpcUcelSC.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcelSC.NoUpAndDown = True
        Me.BLookUpEditXpcUcelSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUcelSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUcelSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcelSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcelSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcelSC.Properties.NullText = resources.GetString("BLookUpEditXpcUcelSC.Properties.NullText")
        Me.BLookUpEditXpcUcelSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcelSC.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUkoncenieSC
        '
        Me.BLookUpEditXpcUkoncenieSC.DajLenPrezeranie = False
        Me.BLookUpEditXpcUkoncenieSC.EditValueObject = Nothing
        Me.BLookUpEditXpcUkoncenieSC.EnterIndex = 0
        Me.BLookUpEditXpcUkoncenieSC.EnterMoveNextControl = True
        Me.BLookUpEditXpcUkoncenieSC.EnterStop = False
        Me.BLookUpEditXpcUkoncenieSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUkoncenieSC, "BLookUpEditXpcUkoncenieSC")
        Me.BLookUpEditXpcUkoncenieSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUkoncenieSC.Name = "BLookUpEditXpcUkoncenieSC"
        Me.BLookUpEditXpcUkoncenieSC.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUkoncenieSC.NoUpAndDown = True
        Me.BLookUpEditXpcUkoncenieSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUkoncenieSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUkoncenieSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUkoncenieSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUkoncenieSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUkoncenieSC.Properties.NullText = resources.GetString("BLookUpEditXpcUkoncenieSC.Properties.NullText")
        Me.BLookUpEditXpcUkoncenieSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUkoncenieSC.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcNastupSC
        '
        Me.BLookUpEditXpcNastupSC.DajLenPrezeranie = False
        Me.BLookUpEditXpcNastupSC.EditValueObject = Nothing
        Me.BLookUpEditXpcNastupSC.EnterIndex = 0
        Me.BLookUpEditXpcNastupSC.EnterMoveNextControl = True
        Me.BLookUpEditXpcNastupSC.EnterStop = False
        Me.BLookUpEditXpcNastupSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcNastupSC, "BLookUpEditXpcNastupSC")
        Me.BLookUpEditXpcNastupSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcNastupSC.Name = "BLookUpEditXpcNastupSC"
        Me.BLookUpEditXpcNastupSC.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcNastupSC.NoUpAndDown = True
        Me.BLookUpEditXpcNastupSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcNastupSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcNastupSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcNastupSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcNastupSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcNastupSC.Properties.NullText = resources.GetString("BLookUpEditXpcNastupSC.Properties.NullText")
        Me.BLookUpEditXpcNastupSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcNastupSC.VypniTriBodkyTlacitka = False
        '
        'bDateEditKoniecSC
        '
        resources.ApplyResources(Me.bDateEditKoniecSC, "bDateEditKoniecSC")
        Me.bDateEditKoniecSC.EnterIndex = 0
        Me.bDateEditKoniecSC.EnterMoveNextControl = True
        Me.bDateEditKoniecSC.EnterStop = False
        Me.bDateEditKoniecSC.HodnotaAutomatickyPamatat = False
        Me.bDateEditKoniecSC.MenuManager = Me.BarManagerEdit
        Me.bDateEditKoniecSC.Name = "bDateEditKoniecSC"
        Me.bDateEditKoniecSC.NoUpAndDown = True
        Me.bDateEditKoniecSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditKoniecSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditKoniecSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditKoniecSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditKoniecSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditKoniecSC.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditKoniecSC.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditKoniecSC.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy hh:mm"
        Me.bDateEditKoniecSC.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditKoniecSC.Properties.Mask.EditMask = resources.GetString("bDateEditKoniecSC.Properties.Mask.EditMask")
        Me.bDateEditKoniecSC.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditKoniecSC.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditKoniecSC.Properties.ShowWeekNumbers = True
        Me.bDateEditKoniecSC.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditKoniecSC.StyleController = Me.BLayoutControl1
        '
        'bDateEditZaciatokSC
        '
        resources.ApplyResources(Me.bDateEditZaciatokSC, "bDateEditZaciatokSC")
        Me.bDateEditZaciatokSC.EnterIndex = 0
        Me.bDateEditZaciatokSC.EnterMoveNextControl = True
        Me.bDateEditZaciatokSC.EnterStop = False
        Me.bDateEditZaciatokSC.HodnotaAutomatickyPamatat = False
        Me.bDateEditZaciatokSC.MenuManager = Me.BarManagerEdit
        Me.bDateEditZaciatokSC.Name = "bDateEditZaciatokSC"
        Me.bDateEditZaciatokSC.NoUpAndDown = True
        Me.bDateEditZaciatokSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditZaciatokSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEditZaciatokSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEditZaciatokSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditZaciatokSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditZaciatokSC.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditZaciatokSC.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditZaciatokSC.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy hh:mm"
        Me.bDateEditZaciatokSC.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditZaciatokSC.Properties.Mask.EditMask = resources.GetString("bDateEditZaciatokSC.Properties.Mask.EditMask")
        Me.bDateEditZaciatokSC.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditZaciatokSC.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditZaciatokSC.Properties.ShowWeekNumbers = True
        Me.bDateEditZaciatokSC.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditZaciatokSC.StyleController = Me.BLayoutControl1
        '
        'BTextEditCielSC
        '
        Me.BTextEditCielSC.EnterIndex = 0
        Me.BTextEditCielSC.EnterMoveNextControl = True
        Me.BTextEditCielSC.EnterStop = False
        Me.BTextEditCielSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCielSC, "BTextEditCielSC")
        Me.BTextEditCielSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditCielSC.Name = "BTextEditCielSC"
        Me.BTextEditCielSC.NoUpAndDown = True
        Me.BTextEditCielSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCielSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCielSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditCielSC.StyleController = Me.BLayoutControl1
        '
        'BTextEditPrikazCislo
        '
        Me.BTextEditPrikazCislo.EnterIndex = 0
        Me.BTextEditPrikazCislo.EnterMoveNextControl = True
        Me.BTextEditPrikazCislo.EnterStop = False
        Me.BTextEditPrikazCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrikazCislo, "BTextEditPrikazCislo")
        Me.BTextEditPrikazCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrikazCislo.Name = "BTextEditPrikazCislo"
        Me.BTextEditPrikazCislo.NoUpAndDown = True
        Me.BTextEditPrikazCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPrikazCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPrikazCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrikazCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcZamestnanec
        '
        Me.BLookUpEditXpcZamestnanec.DajLenPrezeranie = False
        Me.BLookUpEditXpcZamestnanec.EditValueObject = Nothing
        Me.BLookUpEditXpcZamestnanec.EnterIndex = 0
        Me.BLookUpEditXpcZamestnanec.EnterMoveNextControl = True
        Me.BLookUpEditXpcZamestnanec.EnterStop = False
        Me.BLookUpEditXpcZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcZamestnanec, "BLookUpEditXpcZamestnanec")
        Me.BLookUpEditXpcZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZamestnanec.Name = "BLookUpEditXpcZamestnanec"
        Me.BLookUpEditXpcZamestnanec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcZamestnanec.NoUpAndDown = True
        Me.BLookUpEditXpcZamestnanec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZamestnanec.Properties.NullText = resources.GetString("BLookUpEditXpcZamestnanec.Properties.NullText")
        Me.BLookUpEditXpcZamestnanec.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZamestnanec.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcTypSC
        '
        Me.BLookUpEditXpcTypSC.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypSC.EditValueObject = Nothing
        Me.BLookUpEditXpcTypSC.EnterIndex = 0
        Me.BLookUpEditXpcTypSC.EnterMoveNextControl = True
        Me.BLookUpEditXpcTypSC.EnterStop = False
        Me.BLookUpEditXpcTypSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcTypSC, "BLookUpEditXpcTypSC")
        Me.BLookUpEditXpcTypSC.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcTypSC.Name = "BLookUpEditXpcTypSC"
        Me.BLookUpEditXpcTypSC.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypSC.NoUpAndDown = True
        Me.BLookUpEditXpcTypSC.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcTypSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcTypSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcTypSC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTypSC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTypSC.Properties.NullText = resources.GetString("BLookUpEditXpcTypSC.Properties.NullText")
        Me.BLookUpEditXpcTypSC.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypSC.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(629, 440)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(629, 440)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.LayoutControlItem10, Me.LayoutControlItem22, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem19, Me.EmptySpaceItem1, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(625, 413)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXpcTypSC
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXpcZamestnanec
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(312, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPrikazCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(109, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(312, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(313, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCielSC
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(625, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditXpcSposobDopravy
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BLookUpEditXpcVozidlo
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(312, 90)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.bDateEditKoniecSC
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(312, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.bDateEditZaciatokSC
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXpcNastupSC
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXpcUkoncenieSC
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(312, 150)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXpcUcelSC
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(625, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLabelControl1
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(625, 23)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCheckEditCestovne
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(312, 233)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditStravne
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 233)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditStravaCela
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 263)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditPoistenie
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(312, 263)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditVreckové
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(312, 293)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEditStravaCiastocne
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 293)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCheckEditUbytovanie
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 323)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCheckEditVedlajsie
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(312, 323)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 353)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(625, 20)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.bDateEditDatumVydania
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 373)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(312, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditNadriadeny
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(312, 373)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(313, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(109, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 403)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(625, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem23})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(625, 413)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.UPanelGridSpolucestuje
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(625, 413)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(625, 413)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.UPanelGridZalohaSC
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(625, 413)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'EditPrikaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPrikaz"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNadriadeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatumVydania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDatumVydania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVedlajsie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVreckové.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoistenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCestovne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUbytovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStravaCiastocne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStravaCela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStravne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSposobDopravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcelSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUkoncenieSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcNastupSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditKoniecSC.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditKoniecSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditZaciatokSC.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditZaciatokSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCielSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrikazCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcZamestnanec As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcTypSC As Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditPrikazCislo As Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcSposobDopravy As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcelSC As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUkoncenieSC As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcNastupSC As Fw.Win.bLookUpEditXpc
    Friend WithEvents bDateEditKoniecSC As Fw.Win.bDateEdit
    Friend WithEvents bDateEditZaciatokSC As Fw.Win.bDateEdit
    Friend WithEvents BTextEditCielSC As Fw.Win.bTextEdit
    Friend WithEvents BCheckEditVedlajsie As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVreckové As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPoistenie As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCestovne As Fw.Win.bCheckEdit
    Friend WithEvents BLabelControl1 As Fw.Win.bLabelControl
    Friend WithEvents BCheckEditUbytovanie As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditStravaCiastocne As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditStravaCela As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditStravne As Fw.Win.bCheckEdit
    Friend WithEvents bDateEditDatumVydania As Fw.Win.bDateEdit
    Friend WithEvents BTextEditNadriadeny As Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcVozidlo As Fw.Win.bLookUpEditXpc
    Friend WithEvents UPanelGridZalohaSC As Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridSpolucestuje As Fw.Win.uPanelGrid
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
End Class
End Namespace
