Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Namespace EcoSun.Win.Fenrevel
Partial Class EditPDFD
    Inherits EditDokladExterny

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPDFD))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditICO = New ObneDor.Fw.Win.bButtonEdit()
        Me.BImageComboDphVypocet = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageSumarDph = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageDPH = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageUhrady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageKontacia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageObjednavky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.ButtonEditKurz = New ObneDor.EcoSun.Win.bButtonEditKurz()
        Me.BSearchLookUpPartner = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditVytvoril = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditCMCelkom = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditCMZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditCelkom = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditZaklad = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BTextEditVlICDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetFA = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditBankovyUcet = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSearchLookUpEditZakazka = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditCOP = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditICDPH = New ObneDor.EcoSun.Win.bLookUpEditICDPH()
        Me.BCheckEditDobropis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDatDanPln = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatUctPln = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumV = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCisloFA = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKV = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDphVykaz = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDphKV = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupPDFP = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayCtrlTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem42 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem13 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup9 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem36 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem37 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem41 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem32 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem33 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutCMZaklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutCMCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem43 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItemPolozky = New ObneDor.Fw.Win.bSplitterItem()
        Me.BDateEdit3 = New ObneDor.Fw.Win.bDateEdit()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVytvoril.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDanPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDanPln.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDphVykaz.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDphVykaz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDphKV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDphKV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPDFP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCMZaklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCMCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboDphVypocet)
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpPartner)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVytvoril)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVlICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetFA)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditBankovyUcet)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCOP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatDanPln)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUctPln)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFA)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDphVykaz)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDphKV)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(411, 422, 250, 527))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditICO
        '
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.MenuManager = Me.BarManagerEdit
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditICO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditICO.Properties.Buttons1"), CType(resources.GetObject("BTextEditICO.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditICO.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditICO.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditICO.Properties.Buttons6"), resources.GetObject("BTextEditICO.Properties.Buttons7"), CType(resources.GetObject("BTextEditICO.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditICO.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        '
        'BImageComboDphVypocet
        '
        Me.BImageComboDphVypocet.EnterIndex = 0
        Me.BImageComboDphVypocet.EnterStop = False
        Me.BImageComboDphVypocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboDphVypocet, "BImageComboDphVypocet")
        Me.BImageComboDphVypocet.MenuManager = Me.BarManagerEdit
        Me.BImageComboDphVypocet.Name = "BImageComboDphVypocet"
        Me.BImageComboDphVypocet.NoUpAndDown = True
        Me.BImageComboDphVypocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboDphVypocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboDphVypocet.StyleController = Me.BLayoutControl1
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.XtraTabControl1, "XtraTabControl1")
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPageSumarDph, Me.TabPageDPH, Me.BXtraTabPageUhrady, Me.TabPageKontacia, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty, Me.TabPageObjednavky})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePolozky, "TabPagePolozky")
        Me.TabPagePolozky.Visibility = True
        '
        'TabPageSumarDph
        '
        Me.TabPageSumarDph.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
        Me.TabPageSumarDph.Name = "TabPageSumarDph"
        Me.TabPageSumarDph.PageVisibleByUser = True
        Me.TabPageSumarDph.PageVisibleOnFirstStart = True
        Me.TabPageSumarDph.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageSumarDph, "TabPageSumarDph")
        Me.TabPageSumarDph.Visibility = True
        '
        'TabPageDPH
        '
        Me.TabPageDPH.ImageOptions.Image = My.Resources.Resources.DphDoklad
        Me.TabPageDPH.Name = "TabPageDPH"
        Me.TabPageDPH.PageVisibleByUser = True
        Me.TabPageDPH.PageVisibleOnFirstStart = False
        Me.TabPageDPH.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageDPH, "TabPageDPH")
        Me.TabPageDPH.Visibility = True
        '
        'BXtraTabPageUhrady
        '
        Me.BXtraTabPageUhrady.ImageOptions.Image = My.Resources.Resources.uhrady_prijate
        Me.BXtraTabPageUhrady.Name = "BXtraTabPageUhrady"
        Me.BXtraTabPageUhrady.PageVisibleByUser = True
        Me.BXtraTabPageUhrady.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUhrady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPageUhrady, "BXtraTabPageUhrady")
        Me.BXtraTabPageUhrady.Visibility = True
        '
        'TabPageKontacia
        '
        Me.TabPageKontacia.ImageOptions.Image = My.Resources.Resources.kontacia
        Me.TabPageKontacia.Name = "TabPageKontacia"
        Me.TabPageKontacia.PageVisibleByUser = True
        Me.TabPageKontacia.PageVisibleOnFirstStart = False
        Me.TabPageKontacia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageKontacia, "TabPageKontacia")
        Me.TabPageKontacia.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePoznamka, "TabPagePoznamka")
        Me.TabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = False
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPagePrilohy, "TabPagePrilohy")
        Me.TabPagePrilohy.Visibility = True
        '
        'TabPageTexty
        '
        Me.TabPageTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTexty.Name = "TabPageTexty"
        Me.TabPageTexty.PageVisibleByUser = True
        Me.TabPageTexty.PageVisibleOnFirstStart = True
        Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageTexty, "TabPageTexty")
        Me.TabPageTexty.Visibility = True
        '
        'TabPageObjednavky
        '
        Me.TabPageObjednavky.ImageOptions.Image = My.Resources.Resources.objv
        Me.TabPageObjednavky.Name = "TabPageObjednavky"
        Me.TabPageObjednavky.PageVisibleByUser = True
        Me.TabPageObjednavky.PageVisibleOnFirstStart = True
        Me.TabPageObjednavky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.TabPageObjednavky, "TabPageObjednavky")
        Me.TabPageObjednavky.Visibility = True
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditPopis.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditPopis.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditPopis.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'ButtonEditKurz
        '
        Me.ButtonEditKurz.CheckButtonZadavatVMene = Nothing
        Me.ButtonEditKurz.CheckEditCM = Nothing
        Me.ButtonEditKurz.DateEditDatumKurzu = Nothing
        Me.ButtonEditKurz.EditForm = Nothing
        Me.ButtonEditKurz.EnterIndex = 0
        Me.ButtonEditKurz.EnterStop = False
        Me.ButtonEditKurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.ButtonEditKurz, "ButtonEditKurz")
        Me.ButtonEditKurz.LookUpEditMena = Nothing
        Me.ButtonEditKurz.MenaKurzu = Nothing
        Me.ButtonEditKurz.MenuManager = Me.BarManagerEdit
        Me.ButtonEditKurz.Name = "ButtonEditKurz"
        Me.ButtonEditKurz.NeaktualizujKurz = True
        Me.ButtonEditKurz.NoUpAndDown = True
        Me.ButtonEditKurz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditKurz.Properties.ReadOnly = True
        Me.ButtonEditKurz.StyleController = Me.BLayoutControl1
        Me.ButtonEditKurz.VypniTriBodkyTlacitka = True
        '
        'BSearchLookUpPartner
        '
        Me.BSearchLookUpPartner.CriteriaIgnorovat = False
        Me.BSearchLookUpPartner.DajLenPrezeranie = False
        Me.BSearchLookUpPartner.DetailMember = Nothing
        Me.BSearchLookUpPartner.EditValueObject = Nothing
        Me.BSearchLookUpPartner.EnterIndex = 0
        Me.BSearchLookUpPartner.EnterMoveNextControl = True
        Me.BSearchLookUpPartner.EnterStop = False
        Me.BSearchLookUpPartner.Funkcie = Nothing
        Me.BSearchLookUpPartner.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpPartner.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpPartner, "BSearchLookUpPartner")
        Me.BSearchLookUpPartner.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpPartner.Name = "BSearchLookUpPartner"
        Me.BSearchLookUpPartner.NoUpAndDown = True
        Me.BSearchLookUpPartner.OknoZVonka = False
        Me.BSearchLookUpPartner.ParentObject = Nothing
        Me.BSearchLookUpPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpPartner.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpPartner.Properties.NullText = resources.GetString("BSearchLookUpPartner.Properties.NullText")
        Me.BSearchLookUpPartner.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpPartner.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpPartner.View = Nothing
        Me.BSearchLookUpPartner.VypniEditTlacitka = False
        Me.BSearchLookUpPartner.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpPartner.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
        Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZodpovedny.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZodpovedny.Properties.NullText = resources.GetString("BLookUpEditZodpovedny.Properties.NullText")
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditVytvoril
        '
        Me.BLookUpEditVytvoril.DajLenPrezeranie = False
        Me.BLookUpEditVytvoril.EditValueObject = Nothing
        Me.BLookUpEditVytvoril.EnterIndex = 0
        Me.BLookUpEditVytvoril.EnterMoveNextControl = True
        Me.BLookUpEditVytvoril.EnterStop = False
        Me.BLookUpEditVytvoril.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVytvoril, "BLookUpEditVytvoril")
        Me.BLookUpEditVytvoril.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditVytvoril.Name = "BLookUpEditVytvoril"
        Me.BLookUpEditVytvoril.NoCriteriaAutoHodnota = False
        Me.BLookUpEditVytvoril.NoUpAndDown = True
        Me.BLookUpEditVytvoril.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVytvoril.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditVytvoril.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVytvoril.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditVytvoril.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVytvoril.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVytvoril.Properties.NullText = resources.GetString("BLookUpEditVytvoril.Properties.NullText")
        Me.BLookUpEditVytvoril.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVytvoril.VypniTriBodkyTlacitka = False
        '
        'BTextEditCMCelkom
        '
        Me.BTextEditCMCelkom.EnterIndex = 0
        Me.BTextEditCMCelkom.EnterMoveNextControl = True
        Me.BTextEditCMCelkom.EnterStop = False
        Me.BTextEditCMCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCMCelkom, "BTextEditCMCelkom")
        Me.BTextEditCMCelkom.MenuManager = Me.BarManagerEdit
        Me.BTextEditCMCelkom.Name = "BTextEditCMCelkom"
        Me.BTextEditCMCelkom.NemenitDisabledColor = False
        Me.BTextEditCMCelkom.NezobrazovatKalkulacku = True
        Me.BTextEditCMCelkom.NezobrazovatNulu = True
        Me.BTextEditCMCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCMCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCMCelkom.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCMCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCMCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCMCelkom.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCMCelkom.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCMCelkom.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCMCelkom.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCMCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCMCelkom.Properties.Mask.EditMask")
        Me.BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCMCelkom.Properties.ReadOnly = True
        Me.BTextEditCMCelkom.StyleController = Me.BLayoutControl1
        Me.BTextEditCMCelkom.TabStop = False
        Me.BTextEditCMCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCMZaklad
        '
        Me.BTextEditCMZaklad.EnterIndex = 0
        Me.BTextEditCMZaklad.EnterMoveNextControl = True
        Me.BTextEditCMZaklad.EnterStop = False
        Me.BTextEditCMZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCMZaklad, "BTextEditCMZaklad")
        Me.BTextEditCMZaklad.MenuManager = Me.BarManagerEdit
        Me.BTextEditCMZaklad.Name = "BTextEditCMZaklad"
        Me.BTextEditCMZaklad.NemenitDisabledColor = False
        Me.BTextEditCMZaklad.NezobrazovatKalkulacku = True
        Me.BTextEditCMZaklad.NezobrazovatNulu = True
        Me.BTextEditCMZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCMZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCMZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCMZaklad.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCMZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCMZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCMZaklad.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCMZaklad.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCMZaklad.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCMZaklad.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCMZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditCMZaklad.Properties.Mask.EditMask")
        Me.BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCMZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCMZaklad.Properties.ReadOnly = True
        Me.BTextEditCMZaklad.StyleController = Me.BLayoutControl1
        Me.BTextEditCMZaklad.TabStop = False
        Me.BTextEditCMZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCelkom
        '
        Me.BTextEditCelkom.EnterIndex = 0
        Me.BTextEditCelkom.EnterMoveNextControl = True
        Me.BTextEditCelkom.EnterStop = False
        Me.BTextEditCelkom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCelkom, "BTextEditCelkom")
        Me.BTextEditCelkom.MenuManager = Me.BarManagerEdit
        Me.BTextEditCelkom.Name = "BTextEditCelkom"
        Me.BTextEditCelkom.NemenitDisabledColor = False
        Me.BTextEditCelkom.NezobrazovatKalkulacku = True
        Me.BTextEditCelkom.NezobrazovatNulu = False
        Me.BTextEditCelkom.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditCelkom.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditCelkom.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCelkom.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCelkom.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCelkom.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCelkom.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCelkom.Properties.Mask.EditMask = resources.GetString("BTextEditCelkom.Properties.Mask.EditMask")
        Me.BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditCelkom.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditCelkom.Properties.ReadOnly = True
        Me.BTextEditCelkom.StyleController = Me.BLayoutControl1
        Me.BTextEditCelkom.TabStop = False
        Me.BTextEditCelkom.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditZaklad
        '
        Me.BTextEditZaklad.EnterIndex = 0
        Me.BTextEditZaklad.EnterMoveNextControl = True
        Me.BTextEditZaklad.EnterStop = False
        Me.BTextEditZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZaklad, "BTextEditZaklad")
        Me.BTextEditZaklad.MenuManager = Me.BarManagerEdit
        Me.BTextEditZaklad.Name = "BTextEditZaklad"
        Me.BTextEditZaklad.NemenitDisabledColor = False
        Me.BTextEditZaklad.NezobrazovatKalkulacku = True
        Me.BTextEditZaklad.NezobrazovatNulu = False
        Me.BTextEditZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BTextEditZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditZaklad.Properties.Appearance.Options.UseFont = True
        Me.BTextEditZaklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditZaklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZaklad.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditZaklad.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditZaklad.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditZaklad.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditZaklad.Properties.Mask.EditMask = resources.GetString("BTextEditZaklad.Properties.Mask.EditMask")
        Me.BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditZaklad.Properties.ReadOnly = True
        Me.BTextEditZaklad.StyleController = Me.BLayoutControl1
        Me.BTextEditZaklad.TabStop = False
        Me.BTextEditZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditVlICDPH
        '
        Me.BTextEditVlICDPH.EnterIndex = 0
        Me.BTextEditVlICDPH.EnterMoveNextControl = True
        Me.BTextEditVlICDPH.EnterStop = False
        Me.BTextEditVlICDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVlICDPH, "BTextEditVlICDPH")
        Me.BTextEditVlICDPH.MenuManager = Me.BarManagerEdit
        Me.BTextEditVlICDPH.Name = "BTextEditVlICDPH"
        Me.BTextEditVlICDPH.NoUpAndDown = True
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVlICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVlICDPH.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditVlICDPH.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVlICDPH.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditVlICDPH.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditVlICDPH.Properties.ReadOnly = True
        Me.BTextEditVlICDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditVlICDPH.StyleController = Me.BLayoutControl1
        Me.BTextEditVlICDPH.TabStop = False
        '
        'BLookUpEditMena
        '
        Me.BLookUpEditMena.DajLenPrezeranie = False
        Me.BLookUpEditMena.EditValueObject = Nothing
        Me.BLookUpEditMena.EnterIndex = 0
        Me.BLookUpEditMena.EnterMoveNextControl = True
        Me.BLookUpEditMena.EnterStop = False
        Me.BLookUpEditMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMena, "BLookUpEditMena")
        Me.BLookUpEditMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMena.NoUpAndDown = True
        Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMena.Properties.NullText = resources.GetString("BLookUpEditMena.Properties.NullText")
        Me.BLookUpEditMena.Properties.ReadOnly = True
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.TabStop = False
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetFA
        '
        Me.BLookUpEditUcetFA.DajLenPrezeranie = False
        Me.BLookUpEditUcetFA.EditValueObject = Nothing
        Me.BLookUpEditUcetFA.EnterIndex = 50
        Me.BLookUpEditUcetFA.EnterMoveNextControl = True
        Me.BLookUpEditUcetFA.EnterStop = True
        Me.BLookUpEditUcetFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetFA, "BLookUpEditUcetFA")
        Me.BLookUpEditUcetFA.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcetFA.Name = "BLookUpEditUcetFA"
        Me.BLookUpEditUcetFA.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetFA.NoUpAndDown = True
        Me.BLookUpEditUcetFA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcetFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetFA.Properties.NullText = resources.GetString("BLookUpEditUcetFA.Properties.NullText")
        Me.BLookUpEditUcetFA.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetFA.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditBankovyUcet
        '
        Me.BLookUpEditBankovyUcet.DajLenPrezeranie = False
        Me.BLookUpEditBankovyUcet.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditBankovyUcet, "BLookUpEditBankovyUcet")
        Me.BLookUpEditBankovyUcet.EditValueObject = Nothing
        Me.BLookUpEditBankovyUcet.EnterIndex = 0
        Me.BLookUpEditBankovyUcet.EnterMoveNextControl = True
        Me.BLookUpEditBankovyUcet.EnterStop = False
        Me.BLookUpEditBankovyUcet.Funkcie = Nothing
        Me.BLookUpEditBankovyUcet.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditBankovyUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditBankovyUcet.Name = "BLookUpEditBankovyUcet"
        Me.BLookUpEditBankovyUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditBankovyUcet.NoUpAndDown = True
        Me.BLookUpEditBankovyUcet.ParentObject = Nothing
        Me.BLookUpEditBankovyUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditBankovyUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditBankovyUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditBankovyUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditBankovyUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditBankovyUcet.Properties.ImmediatePopup = True
        Me.BLookUpEditBankovyUcet.Properties.NullText = resources.GetString("BLookUpEditBankovyUcet.Properties.NullText")
        Me.BLookUpEditBankovyUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditBankovyUcet.VypniEditTlacitka = False
        Me.BLookUpEditBankovyUcet.VypniGridTlacitko = True
        Me.BLookUpEditBankovyUcet.VypniNovy = False
        Me.BLookUpEditBankovyUcet.VypniTriBodkyTlacitka = True
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditZakazka, "BSearchLookUpEditZakazka")
        Me.BSearchLookUpEditZakazka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditZakazka.Properties.NullText = resources.GetString("BSearchLookUpEditZakazka.Properties.NullText")
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView4
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.TabStop = False
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = True
        '
        'GridView4
        '
        Me.GridView4.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.Properties.ReadOnly = True
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.TabStop = False
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = True
        '
        'BTextEditCOP
        '
        Me.BTextEditCOP.EnterIndex = 0
        Me.BTextEditCOP.EnterMoveNextControl = True
        Me.BTextEditCOP.EnterStop = False
        Me.BTextEditCOP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCOP, "BTextEditCOP")
        Me.BTextEditCOP.Name = "BTextEditCOP"
        Me.BTextEditCOP.NoUpAndDown = True
        Me.BTextEditCOP.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCOP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCOP.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCOP.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCOP.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCOP.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCOP.Properties.ReadOnly = True
        Me.BTextEditCOP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCOP.StyleController = Me.BLayoutControl1
        Me.BTextEditCOP.TabStop = False
        '
        'BLookUpEditICDPH
        '
        Me.BLookUpEditICDPH.DajLenPrezeranie = False
        Me.BLookUpEditICDPH.EditValueObject = Nothing
        Me.BLookUpEditICDPH.EnterIndex = 0
        Me.BLookUpEditICDPH.EnterMoveNextControl = True
        Me.BLookUpEditICDPH.EnterStop = False
        Me.BLookUpEditICDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditICDPH, "BLookUpEditICDPH")
        Me.BLookUpEditICDPH.Name = "BLookUpEditICDPH"
        Me.BLookUpEditICDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditICDPH.NoUpAndDown = True
        Me.BLookUpEditICDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditICDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditICDPH.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditICDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditICDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditICDPH.Properties.NullText = resources.GetString("BLookUpEditICDPH.Properties.NullText")
        Me.BLookUpEditICDPH.Properties.ReadOnly = True
        Me.BLookUpEditICDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditICDPH.TabStop = False
        Me.BLookUpEditICDPH.VypniTriBodkyTlacitka = False
        '
        'BCheckEditDobropis
        '
        resources.ApplyResources(Me.BCheckEditDobropis, "BCheckEditDobropis")
        Me.BCheckEditDobropis.EnterIndex = 0
        Me.BCheckEditDobropis.EnterMoveNextControl = True
        Me.BCheckEditDobropis.EnterStop = False
        Me.BCheckEditDobropis.HodnotaAutomatickyPamatat = True
        Me.BCheckEditDobropis.Name = "BCheckEditDobropis"
        Me.BCheckEditDobropis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDobropis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDobropis.Properties.Caption = resources.GetString("BCheckEditDobropis.Properties.Caption")
        Me.BCheckEditDobropis.Properties.ReadOnly = True
        Me.BCheckEditDobropis.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = False
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditOrganizacia, "BSearchLookUpEditOrganizacia")
        Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.Properties.ReadOnly = True
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.TabStop = False
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = True
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = True
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BLookUpTypDokladu
        '
        Me.BLookUpTypDokladu.DajLenPrezeranie = False
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterIndex = 10
        Me.BLookUpTypDokladu.EnterMoveNextControl = True
        Me.BLookUpTypDokladu.EnterStop = True
        Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTypDokladu, "BLookUpTypDokladu")
        Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
        Me.BLookUpTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpTypDokladu.NoUpAndDown = True
        Me.BLookUpTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypDokladu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTypDokladu.Properties.NullText = resources.GetString("BLookUpTypDokladu.Properties.NullText")
        Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatDanPln
        '
        resources.ApplyResources(Me.BDateEditDatDanPln, "BDateEditDatDanPln")
        Me.BDateEditDatDanPln.EnterIndex = 0
        Me.BDateEditDatDanPln.EnterMoveNextControl = True
        Me.BDateEditDatDanPln.EnterStop = False
        Me.BDateEditDatDanPln.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatDanPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatDanPln.Name = "BDateEditDatDanPln"
        Me.BDateEditDatDanPln.NoUpAndDown = True
        Me.BDateEditDatDanPln.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatDanPln.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatDanPln.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatDanPln.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditDatDanPln.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatDanPln.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatDanPln.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BDateEditDatDanPln.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatDanPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatDanPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatDanPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatDanPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatDanPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatDanPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatDanPln.Properties.Mask.EditMask")
        Me.BDateEditDatDanPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatDanPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatDanPln.Properties.ShowWeekNumbers = True
        Me.BDateEditDatDanPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatDanPln.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatUctPln
        '
        resources.ApplyResources(Me.BDateEditDatUctPln, "BDateEditDatUctPln")
        Me.BDateEditDatUctPln.EnterIndex = 30
        Me.BDateEditDatUctPln.EnterMoveNextControl = True
        Me.BDateEditDatUctPln.EnterStop = True
        Me.BDateEditDatUctPln.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUctPln.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatUctPln.Name = "BDateEditDatUctPln"
        Me.BDateEditDatUctPln.NoUpAndDown = True
        Me.BDateEditDatUctPln.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatUctPln.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatUctPln.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatUctPln.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditDatUctPln.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatUctPln.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatUctPln.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BDateEditDatUctPln.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUctPln.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUctPln.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatUctPln.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatUctPln.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatUctPln.Properties.Mask.EditMask = resources.GetString("BDateEditDatUctPln.Properties.Mask.EditMask")
        Me.BDateEditDatUctPln.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatUctPln.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatUctPln.Properties.ShowWeekNumbers = True
        Me.BDateEditDatUctPln.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatUctPln.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumV
        '
        resources.ApplyResources(Me.BDateEditDatumV, "BDateEditDatumV")
        Me.BDateEditDatumV.EnterIndex = 40
        Me.BDateEditDatumV.EnterMoveNextControl = True
        Me.BDateEditDatumV.EnterStop = True
        Me.BDateEditDatumV.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumV.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumV.Name = "BDateEditDatumV"
        Me.BDateEditDatumV.NoUpAndDown = True
        Me.BDateEditDatumV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumV.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatumV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumV.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BDateEditDatumV.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDateEditDatumV.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BDateEditDatumV.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BDateEditDatumV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumV.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumV.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumV.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumV.Properties.Mask.EditMask = resources.GetString("BDateEditDatumV.Properties.Mask.EditMask")
        Me.BDateEditDatumV.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumV.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumV.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumV.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumV.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloFA
        '
        Me.BTextEditCisloFA.EnterIndex = 0
        Me.BTextEditCisloFA.EnterMoveNextControl = True
        Me.BTextEditCisloFA.EnterStop = False
        Me.BTextEditCisloFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloFA, "BTextEditCisloFA")
        Me.BTextEditCisloFA.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloFA.Name = "BTextEditCisloFA"
        Me.BTextEditCisloFA.NoUpAndDown = True
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloFA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta = CType(resources.GetObject("BTextEditCisloFA.Properties.AppearanceReadOnly.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.Options.UseFont = True
        Me.BTextEditCisloFA.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditCisloFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditCisloFA.Properties.ReadOnly = True
        Me.BTextEditCisloFA.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloFA.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloFA.TabStop = False
        '
        'BTextEditKV
        '
        Me.BTextEditKV.EnterIndex = 20
        Me.BTextEditKV.EnterMoveNextControl = True
        Me.BTextEditKV.EnterStop = True
        Me.BTextEditKV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKV, "BTextEditKV")
        Me.BTextEditKV.Name = "BTextEditKV"
        Me.BTextEditKV.NoUpAndDown = True
        Me.BTextEditKV.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKV.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditKV.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditKV.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditKV.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditKV.ReadOnlyKeepNormalColors = True
        Me.BTextEditKV.StyleController = Me.BLayoutControl1
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterMoveNextControl = True
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.Properties.AppearanceDisabled.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVS.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.BTextEditVS.Properties.AppearanceReadOnly.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BTextEditVS.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.BTextEditVS.Properties.AppearanceReadOnly.Options.UseForeColor = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        '
        'BDateEditDphVykaz
        '
        resources.ApplyResources(Me.BDateEditDphVykaz, "BDateEditDphVykaz")
        Me.BDateEditDphVykaz.EnterIndex = 0
        Me.BDateEditDphVykaz.EnterStop = False
        Me.BDateEditDphVykaz.HodnotaAutomatickyPamatat = False
        Me.BDateEditDphVykaz.Name = "BDateEditDphVykaz"
        Me.BDateEditDphVykaz.NoUpAndDown = True
        Me.BDateEditDphVykaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDphVykaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDphVykaz.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDphVykaz.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDphVykaz.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDphVykaz.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDphVykaz.StyleController = Me.BLayoutControl1
        '
        'BDateEditDphKV
        '
        resources.ApplyResources(Me.BDateEditDphKV, "BDateEditDphKV")
        Me.BDateEditDphKV.EnterIndex = 0
        Me.BDateEditDphKV.EnterStop = False
        Me.BDateEditDphKV.HodnotaAutomatickyPamatat = False
        Me.BDateEditDphKV.Name = "BDateEditDphKV"
        Me.BDateEditDphKV.NoUpAndDown = True
        Me.BDateEditDphKV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDphKV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDphKV.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDphKV.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDphKV.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDphKV.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDphKV.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BTextEditVlICDPH
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(801, 30)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.EmptySpaceItem1, Me.LayoutCMZaklad, Me.LayoutCMCelkom, Me.LayoutControlItem43, Me.SplitterItemPolozky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(807, 470)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupPDFP
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(807, 260)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPDFP, Me.LayoutControlGroup9})
        '
        'LayoutControlGroupPDFP
        '
        Me.LayoutControlGroupPDFP.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("LayoutControlGroupPDFP.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroupPDFP.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupPDFP.CaptionImageOptions.Image = My.Resources.Resources.pefa
        Me.LayoutControlGroupPDFP.ExpandButtonVisible = True
        Me.LayoutControlGroupPDFP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.EmptySpaceItem4, Me.LayoutControlItem26, Me.LayoutControlItem2, Me.EmptySpaceItem5, Me.LayCtrlTypDokladu, Me.LayoutControlItem29, Me.LayoutControlItem42, Me.LayoutControlItem20, Me.LayoutControlItem6, Me.LayoutControlItem15, Me.LayoutControlItem27, Me.EmptySpaceItem2, Me.LayoutControlItem21, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.EmptySpaceItem6, Me.LayoutControlGroup2})
        Me.LayoutControlGroupPDFP.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPDFP.Name = "LayoutControlGroupPDFP"
        Me.LayoutControlGroupPDFP.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPDFP.Size = New System.Drawing.Size(779, 207)
        resources.ApplyResources(Me.LayoutControlGroupPDFP, "LayoutControlGroupPDFP")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatUctPln
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 159)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(180, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BDateEditDatDanPln
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(180, 159)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumV
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(409, 159)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(160, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BLookUpEditXpcHS
        Me.LayoutControlItem24.Location = New System.Drawing.Point(180, 183)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(209, 24)
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutControlItem25.Location = New System.Drawing.Point(409, 183)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(370, 24)
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(569, 159)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(210, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BLookUpEditBankovyUcet
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 57)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(388, 24)
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(388, 24)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(710, 33)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(69, 48)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayCtrlTypDokladu
        '
        Me.LayCtrlTypDokladu.Control = Me.BLookUpTypDokladu
        resources.ApplyResources(Me.LayCtrlTypDokladu, "LayCtrlTypDokladu")
        Me.LayCtrlTypDokladu.Location = New System.Drawing.Point(0, 96)
        Me.LayCtrlTypDokladu.Name = "LayCtrlTypDokladu"
        Me.LayCtrlTypDokladu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayCtrlTypDokladu.Size = New System.Drawing.Size(388, 24)
        Me.LayCtrlTypDokladu.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BLookUpEditMena
        Me.LayoutControlItem29.Location = New System.Drawing.Point(408, 96)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(161, 24)
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.ButtonEditKurz
        Me.LayoutControlItem42.Location = New System.Drawing.Point(569, 96)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem42.Size = New System.Drawing.Size(136, 24)
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(30, 13)
        Me.LayoutControlItem42.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditDobropis
        Me.LayoutControlItem20.Location = New System.Drawing.Point(705, 96)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(74, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVS
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(569, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(30, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditKV
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(408, 120)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BLookUpEditUcetFA
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 183)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(180, 24)
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(388, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLookUpEditICDPH
        Me.LayoutControlItem21.Location = New System.Drawing.Point(388, 57)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(322, 24)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(388, 96)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(20, 48)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(389, 159)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(389, 183)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 81)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 15)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(779, 15)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(0, 15)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(779, 15)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(779, 15)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditICO
        Me.LayoutControlItem3.Location = New System.Drawing.Point(388, 33)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(213, 24)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(601, 33)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(109, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(180, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(599, 33)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(180, 33)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 7)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.BTextEditCisloFA
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(171, 22)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(28, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImageOptions.Image = My.Resources.Resources.template_16x16
        Me.LayoutControlGroup9.ExpandButtonVisible = True
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem41, Me.LayoutControlItem4, Me.LayoutControlItem23, Me.EmptySpaceItem7, Me.SimpleLabelItem1, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.EmptySpaceItem8})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(779, 207)
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BLookUpEditVytvoril
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem35.Size = New System.Drawing.Size(183, 24)
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BLookUpEditZodpovedny
        Me.LayoutControlItem36.Location = New System.Drawing.Point(183, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem36.Size = New System.Drawing.Size(174, 24)
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BSearchLookUpPartner
        Me.LayoutControlItem37.Location = New System.Drawing.Point(357, 0)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem37.Size = New System.Drawing.Size(422, 24)
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BTextEditPopis
        Me.LayoutControlItem41.Location = New System.Drawing.Point(357, 24)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem41.Size = New System.Drawing.Size(422, 24)
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BImageComboDphVypocet
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(183, 24)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditCOP
        Me.LayoutControlItem23.Location = New System.Drawing.Point(183, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(174, 24)
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(779, 101)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 48)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(779, 28)
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BDateEditDphVykaz
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 76)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(183, 30)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BDateEditDphKV
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(183, 76)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(174, 30)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(357, 76)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(422, 30)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextEditZaklad
        Me.LayoutControlItem32.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 438)
        Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.MinSize = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem32.TextToControlDistance = 5
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BTextEditCelkom
        Me.LayoutControlItem33.Location = New System.Drawing.Point(163, 438)
        Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.MinSize = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(133, 32)
        Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(296, 438)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(221, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCMZaklad
        '
        Me.LayoutCMZaklad.Control = Me.BTextEditCMZaklad
        Me.LayoutCMZaklad.Location = New System.Drawing.Point(517, 438)
        Me.LayoutCMZaklad.MaxSize = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.MinSize = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.Name = "LayoutCMZaklad"
        Me.LayoutCMZaklad.Size = New System.Drawing.Size(154, 32)
        Me.LayoutCMZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutCMZaklad, "LayoutCMZaklad")
        Me.LayoutCMZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutCMZaklad.TextSize = New System.Drawing.Size(15, 13)
        Me.LayoutCMZaklad.TextToControlDistance = 5
        '
        'LayoutCMCelkom
        '
        Me.LayoutCMCelkom.Control = Me.BTextEditCMCelkom
        Me.LayoutCMCelkom.Location = New System.Drawing.Point(671, 438)
        Me.LayoutCMCelkom.MaxSize = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.MinSize = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.Name = "LayoutCMCelkom"
        Me.LayoutCMCelkom.Size = New System.Drawing.Size(136, 32)
        Me.LayoutCMCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMCelkom.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCMCelkom.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.XtraTabControl1
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 265)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(807, 173)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'SplitterItemPolozky
        '
        Me.SplitterItemPolozky.AllowHotTrack = True
        Me.SplitterItemPolozky.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItemPolozky.Location = New System.Drawing.Point(0, 260)
        Me.SplitterItemPolozky.Name = "SplitterItemPolozky"
        Me.SplitterItemPolozky.Size = New System.Drawing.Size(807, 5)
        '
        'BDateEdit3
        '
        resources.ApplyResources(Me.BDateEdit3, "BDateEdit3")
        Me.BDateEdit3.EnterIndex = 0
        Me.BDateEdit3.EnterMoveNextControl = True
        Me.BDateEdit3.EnterStop = False
        Me.BDateEdit3.HodnotaAutomatickyPamatat = False
        Me.BDateEdit3.Name = "BDateEdit3"
        Me.BDateEdit3.NoUpAndDown = False
        Me.BDateEdit3.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEdit3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEdit3.Properties.Mask.EditMask = resources.GetString("BDateEdit3.Properties.Mask.EditMask")
        Me.BDateEdit3.Properties.Mask.MaskType = CType(resources.GetObject("BDateEdit3.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEdit3.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEdit3.Properties.ShowWeekNumbers = True
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'EditPDFD
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IsMdiContainer = True
        Me.Name = "EditPDFD"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboDphVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVytvoril.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCMZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVlICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditBankovyUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDanPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDanPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUctPln.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDphVykaz.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDphVykaz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDphKV.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDphKV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPDFP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMZaklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCMCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItemPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit3.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
