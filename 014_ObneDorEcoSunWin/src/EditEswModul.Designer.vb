<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditEswModul
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditICO As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloZmluvy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditLan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZam As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditPodpora As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditVyradeny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditUctovna As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPouzitCenu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditManualneUP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditCenaUP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditPercUp As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BMemoEditPoznamka As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditPopisVyradenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditVyradeny As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditNadobudnutie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditSkupina As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkratka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditKartaUP As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditKvartal As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNegenerovatUP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditEswModul))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNegenerovatUP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BImageComboBoxEditKvartal = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSearchLookUpEditKartaUP = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditVyradeny = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditPodpora = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditLan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditICO = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloZmluvy = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditZam = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditUP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyradeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditUctovna = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPouzitCenu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditManualneUP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCenaUP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPercUp = New ObneDor.Fw.Win.bCalcEdit()
        Me.BMemoEditPoznamka = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditPopisVyradenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditNadobudnutie = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditSkratka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEnumDovodVyradenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemTypPartnera = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNegenerovatUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditKvartal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKartaUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyradeny.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyradeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodpora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditLan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyradeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUctovna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPouzitCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditManualneUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCenaUP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisVyradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditNadobudnutie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditNadobudnutie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkratka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEnumDovodVyradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypPartnera, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNegenerovatUP)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditKvartal)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditKartaUP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVyradeny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodpora)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditLan)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloZmluvy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZam)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyradeny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUctovna)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPouzitCenu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditManualneUP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCenaUP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercUp)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisVyradenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditNadobudnutie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkratka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEnumDovodVyradenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem5, Me.BLayoutControlItem8, Me.LayoutControlItem6, Me.BLayoutControlItem9})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(281, 535, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditNegenerovatUP
        '
        Me.BCheckEditNegenerovatUP.EnterIndex = 0
        Me.BCheckEditNegenerovatUP.EnterStop = False
        Me.BCheckEditNegenerovatUP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNegenerovatUP, "BCheckEditNegenerovatUP")
        Me.BCheckEditNegenerovatUP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNegenerovatUP.Name = "BCheckEditNegenerovatUP"
        Me.BCheckEditNegenerovatUP.Properties.Caption = resources.GetString("BCheckEditNegenerovatUP.Properties.Caption")
        Me.BCheckEditNegenerovatUP.StyleController = Me.BLayoutControl1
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
        Me.BSearchLookUpEditOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BImageComboBoxEditKvartal
        '
        Me.BImageComboBoxEditKvartal.EnterIndex = 0
        Me.BImageComboBoxEditKvartal.EnterStop = False
        Me.BImageComboBoxEditKvartal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKvartal, "BImageComboBoxEditKvartal")
        Me.BImageComboBoxEditKvartal.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditKvartal.Name = "BImageComboBoxEditKvartal"
        Me.BImageComboBoxEditKvartal.NoUpAndDown = True
        Me.BImageComboBoxEditKvartal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKvartal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKvartal.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditKartaUP
        '
        Me.BSearchLookUpEditKartaUP.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKartaUP.DajLenPrezeranie = False
        Me.BSearchLookUpEditKartaUP.DetailMember = Nothing
        Me.BSearchLookUpEditKartaUP.EditValueObject = Nothing
        Me.BSearchLookUpEditKartaUP.EnterIndex = 0
        Me.BSearchLookUpEditKartaUP.EnterMoveNextControl = True
        Me.BSearchLookUpEditKartaUP.EnterStop = False
        Me.BSearchLookUpEditKartaUP.Funkcie = Nothing
        Me.BSearchLookUpEditKartaUP.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKartaUP.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditKartaUP, "BSearchLookUpEditKartaUP")
        Me.BSearchLookUpEditKartaUP.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditKartaUP.Name = "BSearchLookUpEditKartaUP"
        Me.BSearchLookUpEditKartaUP.NoUpAndDown = True
        Me.BSearchLookUpEditKartaUP.OknoZVonka = False
        Me.BSearchLookUpEditKartaUP.ParentObject = Nothing
        Me.BSearchLookUpEditKartaUP.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditKartaUP.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKartaUP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKartaUP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKartaUP.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKartaUP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditKartaUP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditKartaUP.Properties.NullText = resources.GetString("BSearchLookUpEditKartaUP.Properties.NullText")
        Me.BSearchLookUpEditKartaUP.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditKartaUP.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditKartaUP.View = Nothing
        Me.BSearchLookUpEditKartaUP.VypniEditTlacitka = False
        Me.BSearchLookUpEditKartaUP.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKartaUP.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditSkupina
        '
        Me.BLookUpEditSkupina.DajLenPrezeranie = False
        Me.BLookUpEditSkupina.EditValueObject = Nothing
        Me.BLookUpEditSkupina.EnterIndex = 0
        Me.BLookUpEditSkupina.EnterStop = False
        Me.BLookUpEditSkupina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSkupina, "BLookUpEditSkupina")
        Me.BLookUpEditSkupina.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditSkupina.Name = "BLookUpEditSkupina"
        Me.BLookUpEditSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSkupina.NoUpAndDown = True
        Me.BLookUpEditSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSkupina.VypniTriBodkyTlacitka = False
        '
        'BDateEditVyradeny
        '
        resources.ApplyResources(Me.BDateEditVyradeny, "BDateEditVyradeny")
        Me.BDateEditVyradeny.EnterIndex = 0
        Me.BDateEditVyradeny.EnterStop = False
        Me.BDateEditVyradeny.HodnotaAutomatickyPamatat = False
        Me.BDateEditVyradeny.MenuManager = Me.BarManagerEdit
        Me.BDateEditVyradeny.Name = "BDateEditVyradeny"
        Me.BDateEditVyradeny.NoUpAndDown = True
        Me.BDateEditVyradeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVyradeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVyradeny.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVyradeny.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVyradeny.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVyradeny.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVyradeny.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPodpora
        '
        Me.BCheckEditPodpora.EnterIndex = 0
        Me.BCheckEditPodpora.EnterStop = False
        Me.BCheckEditPodpora.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPodpora, "BCheckEditPodpora")
        Me.BCheckEditPodpora.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPodpora.Name = "BCheckEditPodpora"
        Me.BCheckEditPodpora.Properties.Caption = resources.GetString("BCheckEditPodpora.Properties.Caption")
        Me.BCheckEditPodpora.StyleController = Me.BLayoutControl1
        '
        'BCalcEditLan
        '
        resources.ApplyResources(Me.BCalcEditLan, "BCalcEditLan")
        Me.BCalcEditLan.EnterIndex = 0
        Me.BCalcEditLan.EnterStop = False
        Me.BCalcEditLan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditLan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditLan.Name = "BCalcEditLan"
        Me.BCalcEditLan.NemenitDisabledColor = False
        Me.BCalcEditLan.NezobrazovatKalkulacku = True
        Me.BCalcEditLan.NezobrazovatNulu = False
        Me.BCalcEditLan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditLan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditLan.StyleController = Me.BLayoutControl1
        Me.BCalcEditLan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditICO
        '
        Me.BTextEditICO.EnterIndex = 0
        Me.BTextEditICO.EnterMoveNextControl = True
        Me.BTextEditICO.EnterStop = False
        Me.BTextEditICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICO, "BTextEditICO")
        Me.BTextEditICO.Name = "BTextEditICO"
        Me.BTextEditICO.NoUpAndDown = True
        Me.BTextEditICO.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditICO.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditICO.Properties.ReadOnly = True
        Me.BTextEditICO.ReadOnlyKeepNormalColors = True
        Me.BTextEditICO.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloZmluvy
        '
        Me.BTextEditCisloZmluvy.EnterIndex = 0
        Me.BTextEditCisloZmluvy.EnterMoveNextControl = True
        Me.BTextEditCisloZmluvy.EnterStop = False
        Me.BTextEditCisloZmluvy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloZmluvy, "BTextEditCisloZmluvy")
        Me.BTextEditCisloZmluvy.Name = "BTextEditCisloZmluvy"
        Me.BTextEditCisloZmluvy.NoUpAndDown = True
        Me.BTextEditCisloZmluvy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloZmluvy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloZmluvy.Properties.ReadOnly = True
        Me.BTextEditCisloZmluvy.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloZmluvy.StyleController = Me.BLayoutControl1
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
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BCalcEditZam
        '
        resources.ApplyResources(Me.BCalcEditZam, "BCalcEditZam")
        Me.BCalcEditZam.EnterIndex = 0
        Me.BCalcEditZam.EnterStop = False
        Me.BCalcEditZam.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZam.Name = "BCalcEditZam"
        Me.BCalcEditZam.NemenitDisabledColor = False
        Me.BCalcEditZam.NezobrazovatKalkulacku = True
        Me.BCalcEditZam.NezobrazovatNulu = False
        Me.BCalcEditZam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZam.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZam.StyleController = Me.BLayoutControl1
        Me.BCalcEditZam.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditUP
        '
        Me.BCheckEditUP.EnterIndex = 0
        Me.BCheckEditUP.EnterStop = False
        Me.BCheckEditUP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUP, "BCheckEditUP")
        Me.BCheckEditUP.Name = "BCheckEditUP"
        Me.BCheckEditUP.Properties.Caption = resources.GetString("BCheckEditUP.Properties.Caption")
        Me.BCheckEditUP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyradeny
        '
        Me.BCheckEditVyradeny.EnterIndex = 0
        Me.BCheckEditVyradeny.EnterStop = False
        Me.BCheckEditVyradeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyradeny, "BCheckEditVyradeny")
        Me.BCheckEditVyradeny.Name = "BCheckEditVyradeny"
        Me.BCheckEditVyradeny.Properties.Caption = resources.GetString("BCheckEditVyradeny.Properties.Caption")
        Me.BCheckEditVyradeny.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUctovna
        '
        Me.BCheckEditUctovna.EnterIndex = 0
        Me.BCheckEditUctovna.EnterStop = False
        Me.BCheckEditUctovna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUctovna, "BCheckEditUctovna")
        Me.BCheckEditUctovna.Name = "BCheckEditUctovna"
        Me.BCheckEditUctovna.Properties.Caption = resources.GetString("BCheckEditUctovna.Properties.Caption")
        Me.BCheckEditUctovna.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPouzitCenu
        '
        Me.BCheckEditPouzitCenu.EnterIndex = 0
        Me.BCheckEditPouzitCenu.EnterStop = False
        Me.BCheckEditPouzitCenu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPouzitCenu, "BCheckEditPouzitCenu")
        Me.BCheckEditPouzitCenu.Name = "BCheckEditPouzitCenu"
        Me.BCheckEditPouzitCenu.Properties.Caption = resources.GetString("BCheckEditPouzitCenu.Properties.Caption")
        Me.BCheckEditPouzitCenu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditManualneUP
        '
        Me.BCheckEditManualneUP.EnterIndex = 0
        Me.BCheckEditManualneUP.EnterStop = False
        Me.BCheckEditManualneUP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditManualneUP, "BCheckEditManualneUP")
        Me.BCheckEditManualneUP.Name = "BCheckEditManualneUP"
        Me.BCheckEditManualneUP.Properties.Caption = resources.GetString("BCheckEditManualneUP.Properties.Caption")
        Me.BCheckEditManualneUP.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCena
        '
        resources.ApplyResources(Me.BCalcEditCena, "BCalcEditCena")
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = True
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaUP
        '
        resources.ApplyResources(Me.BCalcEditCenaUP, "BCalcEditCenaUP")
        Me.BCalcEditCenaUP.EnterIndex = 0
        Me.BCalcEditCenaUP.EnterStop = False
        Me.BCalcEditCenaUP.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaUP.Name = "BCalcEditCenaUP"
        Me.BCalcEditCenaUP.NemenitDisabledColor = False
        Me.BCalcEditCenaUP.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaUP.NezobrazovatNulu = False
        Me.BCalcEditCenaUP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCenaUP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCenaUP.StyleController = Me.BLayoutControl1
        Me.BCalcEditCenaUP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPercUp
        '
        resources.ApplyResources(Me.BCalcEditPercUp, "BCalcEditPercUp")
        Me.BCalcEditPercUp.EnterIndex = 0
        Me.BCalcEditPercUp.EnterStop = False
        Me.BCalcEditPercUp.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPercUp.Name = "BCalcEditPercUp"
        Me.BCalcEditPercUp.NemenitDisabledColor = False
        Me.BCalcEditPercUp.NezobrazovatKalkulacku = True
        Me.BCalcEditPercUp.NezobrazovatNulu = False
        Me.BCalcEditPercUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercUp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercUp.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercUp.ZobrazovatNulyZaDesCiarkou = False
        '
        'BMemoEditPoznamka
        '
        resources.ApplyResources(Me.BMemoEditPoznamka, "BMemoEditPoznamka")
        Me.BMemoEditPoznamka.Name = "BMemoEditPoznamka"
        Me.BMemoEditPoznamka.NoUpAndDown = False
        Me.BMemoEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopisVyradenia
        '
        Me.BTextEditPopisVyradenia.EnterIndex = 0
        Me.BTextEditPopisVyradenia.EnterMoveNextControl = True
        Me.BTextEditPopisVyradenia.EnterStop = False
        Me.BTextEditPopisVyradenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisVyradenia, "BTextEditPopisVyradenia")
        Me.BTextEditPopisVyradenia.Name = "BTextEditPopisVyradenia"
        Me.BTextEditPopisVyradenia.NoUpAndDown = True
        Me.BTextEditPopisVyradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopisVyradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisVyradenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisVyradenia.StyleController = Me.BLayoutControl1
        '
        'BDateEditNadobudnutie
        '
        resources.ApplyResources(Me.BDateEditNadobudnutie, "BDateEditNadobudnutie")
        Me.BDateEditNadobudnutie.EnterIndex = 0
        Me.BDateEditNadobudnutie.EnterStop = False
        Me.BDateEditNadobudnutie.HodnotaAutomatickyPamatat = False
        Me.BDateEditNadobudnutie.Name = "BDateEditNadobudnutie"
        Me.BDateEditNadobudnutie.NoUpAndDown = True
        Me.BDateEditNadobudnutie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditNadobudnutie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditNadobudnutie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditNadobudnutie.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditNadobudnutie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditNadobudnutie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditNadobudnutie.StyleController = Me.BLayoutControl1
        '
        'BTextEditSkratka
        '
        Me.BTextEditSkratka.EnterIndex = 0
        Me.BTextEditSkratka.EnterMoveNextControl = True
        Me.BTextEditSkratka.EnterStop = False
        Me.BTextEditSkratka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkratka, "BTextEditSkratka")
        Me.BTextEditSkratka.Name = "BTextEditSkratka"
        Me.BTextEditSkratka.NoUpAndDown = True
        Me.BTextEditSkratka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSkratka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkratka.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkratka.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditUP
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(456, 140)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(95, 24)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditPouzitCenu
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(135, 140)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(115, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditSkratka
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(392, 58)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(159, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditManualneUP
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(320, 140)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(91, 24)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(595, 405)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(575, 385)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem7, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.EmptySpaceItem2, Me.BLayoutControlItem13, Me.BLayoutControlItem6, Me.EmptySpaceItem3, Me.LayoutControlItem3, Me.BLayoutControlItem1, Me.EmptySpaceItem4, Me.BLayoutControlItem14, Me.LayoutControlItem5, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.LayoutControlItem2, Me.BLayoutControlItem12, Me.BLayoutControlItem16, Me.EmptySpaceItem9, Me.BLayoutControlItem4, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem15, Me.EmptySpaceItem1, Me.BLayoutControlItem19, Me.LayoutControlItemTypPartnera})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(551, 338)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditICO
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(339, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditLan
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(160, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditZam
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(160, 82)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(125, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditUctovna
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(285, 82)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(111, 24)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditCena
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(160, 24)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditCenaUP
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(160, 140)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(160, 24)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(160, 116)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(391, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BMemoEditPoznamka
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 246)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(551, 92)
        Me.BLayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditVyradeny
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 198)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(79, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 188)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(551, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditPopisVyradenia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 222)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(551, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditVyradeny
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(79, 198)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(191, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(484, 198)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(67, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BDateEditNadobudnutie
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(199, 24)
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(392, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(551, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(551, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(199, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(140, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(427, 140)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(57, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditCisloZmluvy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(339, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCalcEditPercUp
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(160, 24)
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BSearchLookUpEditKartaUP
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 164)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(320, 24)
        resources.ApplyResources(Me.BLayoutControlItem16, "BLayoutControlItem16")
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(426, 164)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(125, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditPodpora
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(484, 140)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(67, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BImageComboBoxEditKvartal
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(320, 164)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(106, 24)
        resources.ApplyResources(Me.BLayoutControlItem17, "BLayoutControlItem17")
        Me.BLayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(34, 13)
        Me.BLayoutControlItem17.TextToControlDistance = 5
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BSearchLookUpEditOrganizacia
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(339, 24)
        resources.ApplyResources(Me.BLayoutControlItem18, "BLayoutControlItem18")
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BLookUpEditSkupina
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(392, 58)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(159, 24)
        resources.ApplyResources(Me.BLayoutControlItem15, "BLayoutControlItem15")
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(396, 82)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(155, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCheckEditNegenerovatUP
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(320, 140)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(107, 24)
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BLookUpEnumDovodVyradenia
        '
        Me.BLookUpEnumDovodVyradenia.EnterIndex = 0
        Me.BLookUpEnumDovodVyradenia.EnterMoveNextControl = True
        Me.BLookUpEnumDovodVyradenia.EnterStop = False
        Me.BLookUpEnumDovodVyradenia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEnumDovodVyradenia, "BLookUpEnumDovodVyradenia")
        Me.BLookUpEnumDovodVyradenia.Name = "BLookUpEnumDovodVyradenia"
        Me.BLookUpEnumDovodVyradenia.NoUpAndDown = True
        Me.BLookUpEnumDovodVyradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEnumDovodVyradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEnumDovodVyradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEnumDovodVyradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEnumTypPartnera.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEnumDovodVyradenia.Properties.NullText = resources.GetString("BLookUpEnumTypPartnera.Properties.NullText")
        Me.BLookUpEnumDovodVyradenia.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemTypPartnera
        '
        Me.LayoutControlItemTypPartnera.Control = Me.BLookUpEnumDovodVyradenia
        resources.ApplyResources(Me.LayoutControlItemTypPartnera, "LayoutControlItemTypPartnera")
        Me.LayoutControlItemTypPartnera.Location = New System.Drawing.Point(270, 198)
        Me.LayoutControlItemTypPartnera.Name = "LayoutControlItemTypPartnera"
        Me.LayoutControlItemTypPartnera.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItemTypPartnera.TextSize = New System.Drawing.Size(56, 13)
        '
        'EditEswModul
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditEswModul"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNegenerovatUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditKvartal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKartaUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyradeny.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyradeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodpora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditLan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyradeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUctovna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPouzitCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditManualneUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCenaUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisVyradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditNadobudnutie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditNadobudnutie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkratka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEnumDovodVyradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypPartnera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLookUpEnumDovodVyradenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTypPartnera As DevExpress.XtraLayout.LayoutControlItem
End Class
