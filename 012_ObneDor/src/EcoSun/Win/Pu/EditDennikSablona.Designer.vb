Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDennikSablona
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDennikSablona))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditDen = New ObneDor.Fw.Win.bSpinEdit()
        Me.btnZrusitDPH = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridDPH1 = New ObneDor.EcoSun.Win.uPanelGridDPH()
        Me.UcPolozkyTlacitka1 = New ObneDor.Fw.Win.ucPolozkyTlacitka()
        Me.UPanelGridPol = New ObneDor.Fw.Win.uPanelGrid()
        Me.BCalcEditDL = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcZakazka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcet = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSpinEditPolozka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditDokladMD = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditDokladDL = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BCalcEditDokladRozdiel = New ObneDor.Fw.Win.bCalcEditBold()
        Me.BSearchLookUpOrg = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.btnDPH = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroupPolozky = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditDen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDokladMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDokladDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDokladRozdiel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditDen)
        Me.BLayoutControl1.Controls.Add(Me.btnZrusitDPH)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDPH1)
        Me.BLayoutControl1.Controls.Add(Me.UcPolozkyTlacitka1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPol)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDL)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMD)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcet)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDokladMD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDokladDL)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDokladRozdiel)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpOrg)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.btnDPH)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(950, 254, 250, 250)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.MenuManager = Me.BarManagerEdit
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        '
        'BSpinEditDen
        '
        resources.ApplyResources(Me.BSpinEditDen, "BSpinEditDen")
        Me.BSpinEditDen.MenuManager = Me.BarManagerEdit
        Me.BSpinEditDen.Name = "BSpinEditDen"
        Me.BSpinEditDen.NoUpAndDown = True
        Me.BSpinEditDen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditDen.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditDen.Properties.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.BSpinEditDen.StyleController = Me.BLayoutControl1
        '
        'btnZrusitDPH
        '
        Me.btnZrusitDPH.EnterIndex = 0
        Me.btnZrusitDPH.EnterMoveNextControl = False
        Me.btnZrusitDPH.EnterStop = False
        Me.btnZrusitDPH.Image = Global.ObneDor.My.Resources.Resources.delete_16x16
        resources.ApplyResources(Me.btnZrusitDPH, "btnZrusitDPH")
        Me.btnZrusitDPH.Name = "btnZrusitDPH"
        Me.btnZrusitDPH.StyleController = Me.BLayoutControl1
        '
        'UPanelGridDPH1
        '
        Me.UPanelGridDPH1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDPH1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDPH1.ChangeColumnsDict = Nothing
        Me.UPanelGridDPH1.DataObjectType = Nothing
        Me.UPanelGridDPH1.DataSource = Nothing
        Me.UPanelGridDPH1.DataTypeCollection = Nothing
        Me.UPanelGridDPH1.DC_Postfix = ""
        Me.UPanelGridDPH1.filteringUIContext = Nothing
        Me.UPanelGridDPH1.FormatColumnsDict = Nothing
        Me.UPanelGridDPH1.GridID = Nothing
        Me.UPanelGridDPH1.GridStatusBar = DevExpress.XtraGrid.Views.Base.ShowStatusBarMode.Default
        Me.UPanelGridDPH1.IsLinqDatasource = False
        Me.UPanelGridDPH1.jePrezeraciMod = False
        Me.UPanelGridDPH1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDPH1, "UPanelGridDPH1")
        Me.UPanelGridDPH1.MaSumary = False
        Me.UPanelGridDPH1.Name = "UPanelGridDPH1"
        Me.UPanelGridDPH1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDPH1.NechcemNacitavatPohlady = False
        Me.UPanelGridDPH1.NechcemSpravuFiltrov = False
        Me.UPanelGridDPH1.NotSaveRestore = False
        Me.UPanelGridDPH1.oAplikaciaData = Nothing
        Me.UPanelGridDPH1.oAplikaciaWin = Nothing
        Me.UPanelGridDPH1.ObdobiePanelu = Nothing
        Me.UPanelGridDPH1.ParentPanel = Nothing
        Me.UPanelGridDPH1.PivotForm = Nothing
        Me.UPanelGridDPH1.PovolDragDropNaPaneli = False
        Me.UPanelGridDPH1.PriamaTlac = False
        Me.UPanelGridDPH1.QuickSearchEnabled = False
        Me.UPanelGridDPH1.RiadkovaEditacia = False
        Me.UPanelGridDPH1.RokVisible = False
        Me.UPanelGridDPH1.SchovavatTooBar = False
        Me.UPanelGridDPH1.SchovavatZalozku = False
        Me.UPanelGridDPH1.StlpcePostFix = Nothing
        Me.UPanelGridDPH1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDPH1.Uow = Nothing
        Me.UPanelGridDPH1.UseQuickSearch = True
        Me.UPanelGridDPH1.ZakazKopia = False
        Me.UPanelGridDPH1.ZobrazitBarNadpis = True
        '
        'UcPolozkyTlacitka1
        '
        resources.ApplyResources(Me.UcPolozkyTlacitka1, "UcPolozkyTlacitka1")
        Me.UcPolozkyTlacitka1.Name = "UcPolozkyTlacitka1"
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
        Me.UPanelGridPol.filteringUIContext = Nothing
        Me.UPanelGridPol.FormatColumnsDict = Nothing
        Me.UPanelGridPol.GridID = Nothing
        Me.UPanelGridPol.GridStatusBar = DevExpress.XtraGrid.Views.Base.ShowStatusBarMode.Default
        Me.UPanelGridPol.IsLinqDatasource = False
        Me.UPanelGridPol.jePrezeraciMod = False
        Me.UPanelGridPol.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPol, "UPanelGridPol")
        Me.UPanelGridPol.MaSumary = False
        Me.UPanelGridPol.Name = "UPanelGridPol"
        Me.UPanelGridPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPol.NechcemNacitavatPohlady = False
        Me.UPanelGridPol.NechcemSpravuFiltrov = False
        Me.UPanelGridPol.NotSaveRestore = False
        Me.UPanelGridPol.oAplikaciaData = Nothing
        Me.UPanelGridPol.oAplikaciaWin = Nothing
        Me.UPanelGridPol.ObdobiePanelu = Nothing
        Me.UPanelGridPol.ParentPanel = Nothing
        Me.UPanelGridPol.PivotForm = Nothing
        Me.UPanelGridPol.PovolDragDropNaPaneli = False
        Me.UPanelGridPol.PriamaTlac = False
        Me.UPanelGridPol.QuickSearchEnabled = False
        Me.UPanelGridPol.RiadkovaEditacia = False
        Me.UPanelGridPol.RokVisible = False
        Me.UPanelGridPol.SchovavatTooBar = False
        Me.UPanelGridPol.SchovavatZalozku = False
        Me.UPanelGridPol.StlpcePostFix = Nothing
        Me.UPanelGridPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridPol.Uow = Nothing
        Me.UPanelGridPol.UseQuickSearch = True
        Me.UPanelGridPol.ZakazKopia = False
        Me.UPanelGridPol.ZobrazitBarNadpis = True
        '
        'BCalcEditDL
        '
        Me.BCalcEditDL.EnterIndex = 0
        Me.BCalcEditDL.EnterMoveNextControl = True
        Me.BCalcEditDL.EnterStop = False
        Me.BCalcEditDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDL, "BCalcEditDL")
        Me.BCalcEditDL.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDL.Name = "BCalcEditDL"
        Me.BCalcEditDL.NemenitDisabledColor = False
        Me.BCalcEditDL.NezobrazovatKalkulacku = True
        Me.BCalcEditDL.NezobrazovatNulu = False
        Me.BCalcEditDL.StyleController = Me.BLayoutControl1
        Me.BCalcEditDL.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMD
        '
        Me.BCalcEditMD.EnterIndex = 0
        Me.BCalcEditMD.EnterMoveNextControl = True
        Me.BCalcEditMD.EnterStop = False
        Me.BCalcEditMD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMD, "BCalcEditMD")
        Me.BCalcEditMD.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMD.Name = "BCalcEditMD"
        Me.BCalcEditMD.NemenitDisabledColor = False
        Me.BCalcEditMD.NezobrazovatKalkulacku = True
        Me.BCalcEditMD.NezobrazovatNulu = False
        Me.BCalcEditMD.StyleController = Me.BLayoutControl1
        Me.BCalcEditMD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoznamka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPoznamka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcZakazka
        '
        Me.BLookUpEditXpcZakazka.CriteriaIgnorovat = False
        Me.BLookUpEditXpcZakazka.DajLenPrezeranie = False
        Me.BLookUpEditXpcZakazka.DetailMember = Nothing
        Me.BLookUpEditXpcZakazka.EditValueObject = Nothing
        Me.BLookUpEditXpcZakazka.EnterIndex = 0
        Me.BLookUpEditXpcZakazka.EnterMoveNextControl = True
        Me.BLookUpEditXpcZakazka.EnterStop = False
        Me.BLookUpEditXpcZakazka.Funkcie = Nothing
        Me.BLookUpEditXpcZakazka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcZakazka, "BLookUpEditXpcZakazka")
        Me.BLookUpEditXpcZakazka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZakazka.Name = "BLookUpEditXpcZakazka"
        Me.BLookUpEditXpcZakazka.NoUpAndDown = True
        Me.BLookUpEditXpcZakazka.OknoZVonka = False
        Me.BLookUpEditXpcZakazka.ParentObject = Nothing
        Me.BLookUpEditXpcZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcZakazka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZakazka.Properties.NullText = resources.GetString("BLookUpEditXpcZakazka.Properties.NullText")
        Me.BLookUpEditXpcZakazka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZakazka.View = Nothing
        Me.BLookUpEditXpcZakazka.VypniEditTlacitka = False
        Me.BLookUpEditXpcZakazka.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcZakazka.ZapniPictureButtons = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcet
        '
        Me.BLookUpEditXpcUcet.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcet.EditValueObject = Nothing
        Me.BLookUpEditXpcUcet.EnterIndex = 0
        Me.BLookUpEditXpcUcet.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcet.EnterStop = False
        Me.BLookUpEditXpcUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcet, "BLookUpEditXpcUcet")
        Me.BLookUpEditXpcUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcUcet.Name = "BLookUpEditXpcUcet"
        Me.BLookUpEditXpcUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcet.NoUpAndDown = True
        Me.BLookUpEditXpcUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUcet.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcUcet.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcet.Properties.NullText = resources.GetString("BLookUpEditXpcUcet.Properties.NullText")
        Me.BLookUpEditXpcUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcet.VypniTriBodkyTlacitka = False
        '
        'BSpinEditPolozka
        '
        resources.ApplyResources(Me.BSpinEditPolozka, "BSpinEditPolozka")
        Me.BSpinEditPolozka.EnterIndex = 0
        Me.BSpinEditPolozka.EnterMoveNextControl = True
        Me.BSpinEditPolozka.EnterStop = False
        Me.BSpinEditPolozka.HodnotaAutomatickyPamatat = False
        Me.BSpinEditPolozka.MenuManager = Me.BarManagerEdit
        Me.BSpinEditPolozka.Name = "BSpinEditPolozka"
        Me.BSpinEditPolozka.NemenitDisabledColor = False
        Me.BSpinEditPolozka.NezobrazovatKalkulacku = True
        Me.BSpinEditPolozka.NezobrazovatNulu = False
        Me.BSpinEditPolozka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPolozka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BSpinEditPolozka.Properties.Buttons1"), CType(resources.GetObject("BSpinEditPolozka.Properties.Buttons2"), Integer), CType(resources.GetObject("BSpinEditPolozka.Properties.Buttons3"), Boolean), CType(resources.GetObject("BSpinEditPolozka.Properties.Buttons4"), Boolean), CType(resources.GetObject("BSpinEditPolozka.Properties.Buttons5"), Boolean), CType(resources.GetObject("BSpinEditPolozka.Properties.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BSpinEditPolozka.Properties.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("BSpinEditPolozka.Properties.Buttons8"), resources.GetObject("BSpinEditPolozka.Properties.Buttons9"), CType(resources.GetObject("BSpinEditPolozka.Properties.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BSpinEditPolozka.Properties.Buttons11"), Boolean))})
        Me.BSpinEditPolozka.StyleController = Me.BLayoutControl1
        Me.BSpinEditPolozka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcDruh
        '
        Me.BLookUpEditXpcDruh.DajLenPrezeranie = False
        Me.BLookUpEditXpcDruh.EditValueObject = Nothing
        Me.BLookUpEditXpcDruh.EnterIndex = 0
        Me.BLookUpEditXpcDruh.EnterMoveNextControl = True
        Me.BLookUpEditXpcDruh.EnterStop = False
        Me.BLookUpEditXpcDruh.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcDruh, "BLookUpEditXpcDruh")
        Me.BLookUpEditXpcDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDruh.Name = "BLookUpEditXpcDruh"
        Me.BLookUpEditXpcDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruh.NoUpAndDown = True
        Me.BLookUpEditXpcDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruh.Properties.NullText = resources.GetString("BLookUpEditXpcDruh.Properties.NullText")
        Me.BLookUpEditXpcDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruh.VypniTriBodkyTlacitka = False
        '
        'BCalcEditDokladMD
        '
        Me.BCalcEditDokladMD.EnterIndex = 0
        Me.BCalcEditDokladMD.EnterMoveNextControl = True
        Me.BCalcEditDokladMD.EnterStop = False
        Me.BCalcEditDokladMD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDokladMD, "BCalcEditDokladMD")
        Me.BCalcEditDokladMD.Name = "BCalcEditDokladMD"
        Me.BCalcEditDokladMD.NemenitDisabledColor = False
        Me.BCalcEditDokladMD.NezobrazovatKalkulacku = True
        Me.BCalcEditDokladMD.NezobrazovatNulu = False
        Me.BCalcEditDokladMD.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDokladMD.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDokladMD.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDokladMD.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDokladMD.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDokladMD.Properties.Mask.EditMask = resources.GetString("BCalcEditDokladMD.Properties.Mask.EditMask")
        Me.BCalcEditDokladMD.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDokladMD.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDokladMD.Properties.ReadOnly = True
        Me.BCalcEditDokladMD.StyleController = Me.BLayoutControl1
        Me.BCalcEditDokladMD.TabStop = False
        Me.BCalcEditDokladMD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDokladDL
        '
        Me.BCalcEditDokladDL.EnterIndex = 0
        Me.BCalcEditDokladDL.EnterMoveNextControl = True
        Me.BCalcEditDokladDL.EnterStop = False
        Me.BCalcEditDokladDL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDokladDL, "BCalcEditDokladDL")
        Me.BCalcEditDokladDL.Name = "BCalcEditDokladDL"
        Me.BCalcEditDokladDL.NemenitDisabledColor = False
        Me.BCalcEditDokladDL.NezobrazovatKalkulacku = True
        Me.BCalcEditDokladDL.NezobrazovatNulu = False
        Me.BCalcEditDokladDL.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDokladDL.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDokladDL.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDokladDL.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDokladDL.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDokladDL.Properties.Mask.EditMask = resources.GetString("BCalcEditDokladDL.Properties.Mask.EditMask")
        Me.BCalcEditDokladDL.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDokladDL.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDokladDL.Properties.ReadOnly = True
        Me.BCalcEditDokladDL.StyleController = Me.BLayoutControl1
        Me.BCalcEditDokladDL.TabStop = False
        Me.BCalcEditDokladDL.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDokladRozdiel
        '
        Me.BCalcEditDokladRozdiel.EnterIndex = 0
        Me.BCalcEditDokladRozdiel.EnterMoveNextControl = True
        Me.BCalcEditDokladRozdiel.EnterStop = False
        Me.BCalcEditDokladRozdiel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDokladRozdiel, "BCalcEditDokladRozdiel")
        Me.BCalcEditDokladRozdiel.Name = "BCalcEditDokladRozdiel"
        Me.BCalcEditDokladRozdiel.NemenitDisabledColor = False
        Me.BCalcEditDokladRozdiel.NezobrazovatKalkulacku = True
        Me.BCalcEditDokladRozdiel.NezobrazovatNulu = False
        Me.BCalcEditDokladRozdiel.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDokladRozdiel.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDokladRozdiel.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDokladRozdiel.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDokladRozdiel.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDokladRozdiel.Properties.Mask.EditMask = resources.GetString("BCalcEditDokladRozdiel.Properties.Mask.EditMask")
        Me.BCalcEditDokladRozdiel.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDokladRozdiel.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDokladRozdiel.Properties.ReadOnly = True
        Me.BCalcEditDokladRozdiel.StyleController = Me.BLayoutControl1
        Me.BCalcEditDokladRozdiel.TabStop = False
        Me.BCalcEditDokladRozdiel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpOrg
        '
        Me.BSearchLookUpOrg.CriteriaIgnorovat = False
        Me.BSearchLookUpOrg.DajLenPrezeranie = False
        Me.BSearchLookUpOrg.DetailMember = Nothing
        Me.BSearchLookUpOrg.EditValueObject = Nothing
        Me.BSearchLookUpOrg.EnterIndex = 0
        Me.BSearchLookUpOrg.EnterMoveNextControl = True
        Me.BSearchLookUpOrg.EnterStop = False
        Me.BSearchLookUpOrg.Funkcie = Nothing
        Me.BSearchLookUpOrg.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpOrg.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpOrg, "BSearchLookUpOrg")
        Me.BSearchLookUpOrg.Name = "BSearchLookUpOrg"
        Me.BSearchLookUpOrg.NoUpAndDown = True
        Me.BSearchLookUpOrg.OknoZVonka = False
        Me.BSearchLookUpOrg.ParentObject = Nothing
        Me.BSearchLookUpOrg.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpOrg.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpOrg.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpOrg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpOrg.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpOrg.Properties.NullText = resources.GetString("BSearchLookUpOrg.Properties.NullText")
        Me.BSearchLookUpOrg.Properties.View = Me.GridView1
        Me.BSearchLookUpOrg.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpOrg.View = Nothing
        Me.BSearchLookUpOrg.VypniEditTlacitka = False
        Me.BSearchLookUpOrg.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpOrg.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'btnDPH
        '
        Me.btnDPH.EnterIndex = 0
        Me.btnDPH.EnterMoveNextControl = True
        Me.btnDPH.EnterStop = False
        Me.btnDPH.Image = Global.ObneDor.My.Resources.Resources.DphDoklad
        resources.ApplyResources(Me.btnDPH, "btnDPH")
        Me.btnDPH.Name = "btnDPH"
        Me.btnDPH.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.LayoutControlItem29, Me.TabbedControlGroup1, Me.LayoutControlItem9, Me.LayoutControlItem24, Me.LayoutControlItem26, Me.LayoutControlItem5, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.EmptySpaceItem3, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SimpleSeparator1, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem11, Me.LayoutControlItem18, Me.EmptySpaceItem2, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(684, 467)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditDokladMD
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 417)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BCalcEditDokladDL
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(160, 417)
        Me.LayoutControlItem29.MaxSize = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem29.MinSize = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 5, 5)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(53, 13)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 173)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupPolozky
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(664, 244)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupPolozky, Me.LayoutControlGroup2})
        '
        'LayoutControlGroupPolozky
        '
        Me.LayoutControlGroupPolozky.CaptionImage = Global.ObneDor.My.Resources.Resources.pol
        Me.LayoutControlGroupPolozky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroupPolozky.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPolozky.Name = "LayoutControlGroupPolozky"
        Me.LayoutControlGroupPolozky.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPolozky.Size = New System.Drawing.Size(640, 195)
        resources.ApplyResources(Me.LayoutControlGroupPolozky, "LayoutControlGroupPolozky")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridPol
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(640, 195)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = Global.ObneDor.My.Resources.Resources.DphDoklad
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(640, 195)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridDPH1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(640, 195)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSpinEditPolozka
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(151, 36)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(136, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditMD
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(141, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCalcEditDL
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(151, 60)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(136, 24)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UcPolozkyTlacitka1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 134)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 39)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(110, 39)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(664, 39)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXpcUcet
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(297, 36)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(112, 24)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(419, 36)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(90, 24)
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(13, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLookUpEditXpcZakazka
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(519, 36)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(39, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(320, 417)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(185, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditDokladRozdiel
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(505, 417)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(159, 30)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(159, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 5)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcDruh
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(141, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(509, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(53, 13)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 34)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(664, 2)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnDPH
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(519, 84)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(117, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnZrusitDPH
        Me.LayoutControlItem7.Location = New System.Drawing.Point(636, 84)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(28, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSpinEditDen
        Me.LayoutControlItem10.Location = New System.Drawing.Point(519, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(145, 24)
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(65, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditVS
        Me.LayoutControlItem12.Location = New System.Drawing.Point(419, 84)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(90, 26)
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpOrg
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(409, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditPoznamka
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 110)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(664, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(53, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(297, 60)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(367, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(664, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(141, 36)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(287, 36)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(409, 36)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(509, 36)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(409, 84)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(509, 84)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(509, 0)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDennikSablona
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDennikSablona"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditDen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDokladMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDokladDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDokladRozdiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcDruh As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLabelControl4 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditXpcZakazka As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLookUpEditXpcHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditXpcUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BSpinEditPolozka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDL As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMD As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditDokladMD As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDokladDL As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPol As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UcPolozkyTlacitka1 As ObneDor.Fw.Win.ucPolozkyTlacitka
    Friend WithEvents BCalcEditDokladRozdiel As ObneDor.Fw.Win.bCalcEditBold
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroupPolozky As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpOrg As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents UPanelGridDPH1 As ObneDor.EcoSun.Win.uPanelGridDPH
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnDPH As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnZrusitDPH As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditDen As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVS As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
