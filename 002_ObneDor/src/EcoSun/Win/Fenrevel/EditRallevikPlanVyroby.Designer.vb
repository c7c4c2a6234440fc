Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditRallevikPlanVyroby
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRallevikPlanVyroby))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPCPrioritaOznacene = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BTextEditSklad = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVE12 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE09 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE08 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE11 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE10 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan12 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan11 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan10 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan09 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan08 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE06 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE03 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE02 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE05 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE04 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan06 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan04 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan05 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan03 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan02 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE07 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVE01 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan07 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPlan01 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZostavajuciPlan = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditLinqKarta = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditPriorita = New ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC()
        Me.BCheckEditNebrat = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPriorita = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZostavajuciPlan = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPrioritaOznacene = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPCPrioritaOznacene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVE01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlan01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZostavajuciPlan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNebrat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPriorita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZostavajuciPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrioritaOznacene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 342)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(563, 42)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPCPrioritaOznacene)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE12)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE09)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE08)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE11)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE10)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan12)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan11)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan10)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan09)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan08)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE06)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE03)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE02)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE05)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE04)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan06)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan04)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan05)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan03)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan02)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE07)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVE01)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan07)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlan01)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZostavajuciPlan)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqKarta)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPriorita)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNebrat)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 25)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(563, 317)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditPCPrioritaOznacene
        '
        Me.BCalcEditPCPrioritaOznacene.EnterIndex = 0
        Me.BCalcEditPCPrioritaOznacene.EnterStop = False
        Me.BCalcEditPCPrioritaOznacene.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPCPrioritaOznacene.Location = New System.Drawing.Point(300, 92)
        Me.BCalcEditPCPrioritaOznacene.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPCPrioritaOznacene.Name = "BCalcEditPCPrioritaOznacene"
        Me.BCalcEditPCPrioritaOznacene.NemenitDisabledColor = False
        Me.BCalcEditPCPrioritaOznacene.NezobrazovatKalkulacku = True
        Me.BCalcEditPCPrioritaOznacene.NezobrazovatNulu = False
        Me.BCalcEditPCPrioritaOznacene.Size = New System.Drawing.Size(60, 20)
        Me.BCalcEditPCPrioritaOznacene.StyleController = Me.BLayoutControl1
        Me.BCalcEditPCPrioritaOznacene.TabIndex = 179
        Me.BCalcEditPCPrioritaOznacene.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditSklad
        '
        Me.BTextEditSklad.EnterIndex = 0
        Me.BTextEditSklad.EnterStop = False
        Me.BTextEditSklad.HodnotaAutomatickyPamatat = True
        Me.BTextEditSklad.Location = New System.Drawing.Point(56, 12)
        Me.BTextEditSklad.MenuManager = Me.BarManagerEdit
        Me.BTextEditSklad.Name = "BTextEditSklad"
        Me.BTextEditSklad.NoUpAndDown = True
        Me.BTextEditSklad.ReadOnlyKeepNormalColors = True
        Me.BTextEditSklad.Size = New System.Drawing.Size(91, 20)
        Me.BTextEditSklad.StyleController = Me.BLayoutControl1
        Me.BTextEditSklad.TabIndex = 177
        '
        'BCalcEditVE12
        '
        Me.BCalcEditVE12.EnterIndex = 0
        Me.BCalcEditVE12.EnterStop = False
        Me.BCalcEditVE12.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE12.Location = New System.Drawing.Point(469, 263)
        Me.BCalcEditVE12.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE12.Name = "BCalcEditVE12"
        Me.BCalcEditVE12.NemenitDisabledColor = False
        Me.BCalcEditVE12.NezobrazovatKalkulacku = True
        Me.BCalcEditVE12.NezobrazovatNulu = False
        Me.BCalcEditVE12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE12.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditVE12.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE12.TabIndex = 176
        Me.BCalcEditVE12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE09
        '
        Me.BCalcEditVE09.EnterIndex = 0
        Me.BCalcEditVE09.EnterStop = False
        Me.BCalcEditVE09.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE09.Location = New System.Drawing.Point(469, 191)
        Me.BCalcEditVE09.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE09.Name = "BCalcEditVE09"
        Me.BCalcEditVE09.NemenitDisabledColor = False
        Me.BCalcEditVE09.NezobrazovatKalkulacku = True
        Me.BCalcEditVE09.NezobrazovatNulu = False
        Me.BCalcEditVE09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE09.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditVE09.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE09.TabIndex = 175
        Me.BCalcEditVE09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE08
        '
        Me.BCalcEditVE08.EnterIndex = 0
        Me.BCalcEditVE08.EnterStop = False
        Me.BCalcEditVE08.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE08.Location = New System.Drawing.Point(469, 167)
        Me.BCalcEditVE08.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE08.Name = "BCalcEditVE08"
        Me.BCalcEditVE08.NemenitDisabledColor = False
        Me.BCalcEditVE08.NezobrazovatKalkulacku = True
        Me.BCalcEditVE08.NezobrazovatNulu = False
        Me.BCalcEditVE08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE08.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditVE08.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE08.TabIndex = 174
        Me.BCalcEditVE08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE11
        '
        Me.BCalcEditVE11.EnterIndex = 0
        Me.BCalcEditVE11.EnterStop = False
        Me.BCalcEditVE11.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE11.Location = New System.Drawing.Point(469, 239)
        Me.BCalcEditVE11.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE11.Name = "BCalcEditVE11"
        Me.BCalcEditVE11.NemenitDisabledColor = False
        Me.BCalcEditVE11.NezobrazovatKalkulacku = True
        Me.BCalcEditVE11.NezobrazovatNulu = False
        Me.BCalcEditVE11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE11.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditVE11.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE11.TabIndex = 173
        Me.BCalcEditVE11.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE10
        '
        Me.BCalcEditVE10.EnterIndex = 0
        Me.BCalcEditVE10.EnterStop = False
        Me.BCalcEditVE10.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE10.Location = New System.Drawing.Point(469, 215)
        Me.BCalcEditVE10.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE10.Name = "BCalcEditVE10"
        Me.BCalcEditVE10.NemenitDisabledColor = False
        Me.BCalcEditVE10.NezobrazovatKalkulacku = True
        Me.BCalcEditVE10.NezobrazovatNulu = False
        Me.BCalcEditVE10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE10.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditVE10.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE10.TabIndex = 172
        Me.BCalcEditVE10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan12
        '
        Me.BCalcEditPlan12.EnterIndex = 0
        Me.BCalcEditPlan12.EnterStop = False
        Me.BCalcEditPlan12.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan12.Location = New System.Drawing.Point(340, 263)
        Me.BCalcEditPlan12.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan12.Name = "BCalcEditPlan12"
        Me.BCalcEditPlan12.NemenitDisabledColor = False
        Me.BCalcEditPlan12.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan12.NezobrazovatNulu = False
        Me.BCalcEditPlan12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan12.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditPlan12.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan12.TabIndex = 171
        Me.BCalcEditPlan12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan11
        '
        Me.BCalcEditPlan11.EnterIndex = 0
        Me.BCalcEditPlan11.EnterStop = False
        Me.BCalcEditPlan11.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan11.Location = New System.Drawing.Point(340, 239)
        Me.BCalcEditPlan11.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan11.Name = "BCalcEditPlan11"
        Me.BCalcEditPlan11.NemenitDisabledColor = False
        Me.BCalcEditPlan11.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan11.NezobrazovatNulu = False
        Me.BCalcEditPlan11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan11.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditPlan11.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan11.TabIndex = 170
        Me.BCalcEditPlan11.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan10
        '
        Me.BCalcEditPlan10.EnterIndex = 0
        Me.BCalcEditPlan10.EnterStop = False
        Me.BCalcEditPlan10.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan10.Location = New System.Drawing.Point(340, 215)
        Me.BCalcEditPlan10.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan10.Name = "BCalcEditPlan10"
        Me.BCalcEditPlan10.NemenitDisabledColor = False
        Me.BCalcEditPlan10.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan10.NezobrazovatNulu = False
        Me.BCalcEditPlan10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan10.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditPlan10.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan10.TabIndex = 169
        Me.BCalcEditPlan10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan09
        '
        Me.BCalcEditPlan09.EnterIndex = 0
        Me.BCalcEditPlan09.EnterStop = False
        Me.BCalcEditPlan09.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan09.Location = New System.Drawing.Point(340, 191)
        Me.BCalcEditPlan09.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan09.Name = "BCalcEditPlan09"
        Me.BCalcEditPlan09.NemenitDisabledColor = False
        Me.BCalcEditPlan09.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan09.NezobrazovatNulu = False
        Me.BCalcEditPlan09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan09.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditPlan09.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan09.TabIndex = 168
        Me.BCalcEditPlan09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan08
        '
        Me.BCalcEditPlan08.EnterIndex = 0
        Me.BCalcEditPlan08.EnterStop = False
        Me.BCalcEditPlan08.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan08.Location = New System.Drawing.Point(340, 167)
        Me.BCalcEditPlan08.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan08.Name = "BCalcEditPlan08"
        Me.BCalcEditPlan08.NemenitDisabledColor = False
        Me.BCalcEditPlan08.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan08.NezobrazovatNulu = False
        Me.BCalcEditPlan08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan08.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditPlan08.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan08.TabIndex = 167
        Me.BCalcEditPlan08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE06
        '
        Me.BCalcEditVE06.EnterIndex = 0
        Me.BCalcEditVE06.EnterStop = False
        Me.BCalcEditVE06.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE06.Location = New System.Drawing.Point(188, 263)
        Me.BCalcEditVE06.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE06.Name = "BCalcEditVE06"
        Me.BCalcEditVE06.NemenitDisabledColor = False
        Me.BCalcEditVE06.NezobrazovatKalkulacku = True
        Me.BCalcEditVE06.NezobrazovatNulu = False
        Me.BCalcEditVE06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE06.Size = New System.Drawing.Size(83, 20)
        Me.BCalcEditVE06.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE06.TabIndex = 166
        Me.BCalcEditVE06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE03
        '
        Me.BCalcEditVE03.EnterIndex = 0
        Me.BCalcEditVE03.EnterStop = False
        Me.BCalcEditVE03.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE03.Location = New System.Drawing.Point(188, 191)
        Me.BCalcEditVE03.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE03.Name = "BCalcEditVE03"
        Me.BCalcEditVE03.NemenitDisabledColor = False
        Me.BCalcEditVE03.NezobrazovatKalkulacku = True
        Me.BCalcEditVE03.NezobrazovatNulu = False
        Me.BCalcEditVE03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE03.Size = New System.Drawing.Size(83, 20)
        Me.BCalcEditVE03.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE03.TabIndex = 165
        Me.BCalcEditVE03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE02
        '
        Me.BCalcEditVE02.EnterIndex = 0
        Me.BCalcEditVE02.EnterStop = False
        Me.BCalcEditVE02.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE02.Location = New System.Drawing.Point(188, 167)
        Me.BCalcEditVE02.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE02.Name = "BCalcEditVE02"
        Me.BCalcEditVE02.NemenitDisabledColor = False
        Me.BCalcEditVE02.NezobrazovatKalkulacku = True
        Me.BCalcEditVE02.NezobrazovatNulu = False
        Me.BCalcEditVE02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE02.Size = New System.Drawing.Size(83, 20)
        Me.BCalcEditVE02.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE02.TabIndex = 164
        Me.BCalcEditVE02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE05
        '
        Me.BCalcEditVE05.EnterIndex = 0
        Me.BCalcEditVE05.EnterStop = False
        Me.BCalcEditVE05.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE05.Location = New System.Drawing.Point(188, 239)
        Me.BCalcEditVE05.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE05.Name = "BCalcEditVE05"
        Me.BCalcEditVE05.NemenitDisabledColor = False
        Me.BCalcEditVE05.NezobrazovatKalkulacku = True
        Me.BCalcEditVE05.NezobrazovatNulu = False
        Me.BCalcEditVE05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE05.Size = New System.Drawing.Size(83, 20)
        Me.BCalcEditVE05.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE05.TabIndex = 163
        Me.BCalcEditVE05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE04
        '
        Me.BCalcEditVE04.EnterIndex = 0
        Me.BCalcEditVE04.EnterStop = False
        Me.BCalcEditVE04.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE04.Location = New System.Drawing.Point(188, 215)
        Me.BCalcEditVE04.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE04.Name = "BCalcEditVE04"
        Me.BCalcEditVE04.NemenitDisabledColor = False
        Me.BCalcEditVE04.NezobrazovatKalkulacku = True
        Me.BCalcEditVE04.NezobrazovatNulu = False
        Me.BCalcEditVE04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE04.Size = New System.Drawing.Size(83, 20)
        Me.BCalcEditVE04.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE04.TabIndex = 162
        Me.BCalcEditVE04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan06
        '
        Me.BCalcEditPlan06.EnterIndex = 0
        Me.BCalcEditPlan06.EnterStop = False
        Me.BCalcEditPlan06.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan06.Location = New System.Drawing.Point(56, 263)
        Me.BCalcEditPlan06.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan06.Name = "BCalcEditPlan06"
        Me.BCalcEditPlan06.NemenitDisabledColor = False
        Me.BCalcEditPlan06.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan06.NezobrazovatNulu = False
        Me.BCalcEditPlan06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan06.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditPlan06.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan06.TabIndex = 161
        Me.BCalcEditPlan06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan04
        '
        Me.BCalcEditPlan04.EnterIndex = 0
        Me.BCalcEditPlan04.EnterStop = False
        Me.BCalcEditPlan04.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan04.Location = New System.Drawing.Point(56, 215)
        Me.BCalcEditPlan04.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan04.Name = "BCalcEditPlan04"
        Me.BCalcEditPlan04.NemenitDisabledColor = False
        Me.BCalcEditPlan04.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan04.NezobrazovatNulu = False
        Me.BCalcEditPlan04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan04.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditPlan04.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan04.TabIndex = 160
        Me.BCalcEditPlan04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan05
        '
        Me.BCalcEditPlan05.EnterIndex = 0
        Me.BCalcEditPlan05.EnterStop = False
        Me.BCalcEditPlan05.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan05.Location = New System.Drawing.Point(56, 239)
        Me.BCalcEditPlan05.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan05.Name = "BCalcEditPlan05"
        Me.BCalcEditPlan05.NemenitDisabledColor = False
        Me.BCalcEditPlan05.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan05.NezobrazovatNulu = False
        Me.BCalcEditPlan05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan05.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditPlan05.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan05.TabIndex = 159
        Me.BCalcEditPlan05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan03
        '
        Me.BCalcEditPlan03.EnterIndex = 0
        Me.BCalcEditPlan03.EnterStop = False
        Me.BCalcEditPlan03.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan03.Location = New System.Drawing.Point(56, 191)
        Me.BCalcEditPlan03.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan03.Name = "BCalcEditPlan03"
        Me.BCalcEditPlan03.NemenitDisabledColor = False
        Me.BCalcEditPlan03.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan03.NezobrazovatNulu = False
        Me.BCalcEditPlan03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan03.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditPlan03.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan03.TabIndex = 158
        Me.BCalcEditPlan03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan02
        '
        Me.BCalcEditPlan02.EnterIndex = 0
        Me.BCalcEditPlan02.EnterStop = False
        Me.BCalcEditPlan02.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan02.Location = New System.Drawing.Point(56, 167)
        Me.BCalcEditPlan02.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan02.Name = "BCalcEditPlan02"
        Me.BCalcEditPlan02.NemenitDisabledColor = False
        Me.BCalcEditPlan02.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan02.NezobrazovatNulu = False
        Me.BCalcEditPlan02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan02.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditPlan02.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan02.TabIndex = 157
        Me.BCalcEditPlan02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE07
        '
        Me.BCalcEditVE07.EnterIndex = 0
        Me.BCalcEditVE07.EnterStop = False
        Me.BCalcEditVE07.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE07.Location = New System.Drawing.Point(469, 143)
        Me.BCalcEditVE07.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE07.Name = "BCalcEditVE07"
        Me.BCalcEditVE07.NemenitDisabledColor = False
        Me.BCalcEditVE07.NezobrazovatKalkulacku = True
        Me.BCalcEditVE07.NezobrazovatNulu = False
        Me.BCalcEditVE07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE07.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditVE07.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE07.TabIndex = 156
        Me.BCalcEditVE07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVE01
        '
        Me.BCalcEditVE01.EnterIndex = 0
        Me.BCalcEditVE01.EnterStop = False
        Me.BCalcEditVE01.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVE01.Location = New System.Drawing.Point(188, 143)
        Me.BCalcEditVE01.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVE01.Name = "BCalcEditVE01"
        Me.BCalcEditVE01.NemenitDisabledColor = False
        Me.BCalcEditVE01.NezobrazovatKalkulacku = True
        Me.BCalcEditVE01.NezobrazovatNulu = False
        Me.BCalcEditVE01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVE01.Size = New System.Drawing.Size(83, 20)
        Me.BCalcEditVE01.StyleController = Me.BLayoutControl1
        Me.BCalcEditVE01.TabIndex = 155
        Me.BCalcEditVE01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan07
        '
        Me.BCalcEditPlan07.EnterIndex = 0
        Me.BCalcEditPlan07.EnterStop = False
        Me.BCalcEditPlan07.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan07.Location = New System.Drawing.Point(340, 143)
        Me.BCalcEditPlan07.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan07.Name = "BCalcEditPlan07"
        Me.BCalcEditPlan07.NemenitDisabledColor = False
        Me.BCalcEditPlan07.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan07.NezobrazovatNulu = False
        Me.BCalcEditPlan07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan07.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditPlan07.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan07.TabIndex = 154
        Me.BCalcEditPlan07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPlan01
        '
        Me.BCalcEditPlan01.EnterIndex = 0
        Me.BCalcEditPlan01.EnterStop = False
        Me.BCalcEditPlan01.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlan01.Location = New System.Drawing.Point(56, 143)
        Me.BCalcEditPlan01.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlan01.Name = "BCalcEditPlan01"
        Me.BCalcEditPlan01.NemenitDisabledColor = False
        Me.BCalcEditPlan01.NezobrazovatKalkulacku = True
        Me.BCalcEditPlan01.NezobrazovatNulu = False
        Me.BCalcEditPlan01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlan01.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditPlan01.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlan01.TabIndex = 152
        Me.BCalcEditPlan01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZostavajuciPlan
        '
        Me.BCalcEditZostavajuciPlan.EnterIndex = 0
        Me.BCalcEditZostavajuciPlan.EnterStop = False
        Me.BCalcEditZostavajuciPlan.HodnotaAutomatickyPamatat = False
        Me.BCalcEditZostavajuciPlan.Location = New System.Drawing.Point(466, 92)
        Me.BCalcEditZostavajuciPlan.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZostavajuciPlan.Name = "BCalcEditZostavajuciPlan"
        Me.BCalcEditZostavajuciPlan.NemenitDisabledColor = False
        Me.BCalcEditZostavajuciPlan.NezobrazovatKalkulacku = True
        Me.BCalcEditZostavajuciPlan.NezobrazovatNulu = False
        Me.BCalcEditZostavajuciPlan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditZostavajuciPlan.Size = New System.Drawing.Size(70, 20)
        Me.BCalcEditZostavajuciPlan.StyleController = Me.BLayoutControl1
        Me.BCalcEditZostavajuciPlan.TabIndex = 151
        Me.BCalcEditZostavajuciPlan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditLinqKarta
        '
        Me.BSearchLookUpEditLinqKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqKarta.DetailMember = Nothing
        Me.BSearchLookUpEditLinqKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqKarta.EnterIndex = 0
        Me.BSearchLookUpEditLinqKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqKarta.EnterStop = False
        Me.BSearchLookUpEditLinqKarta.Funkcie = Nothing
        Me.BSearchLookUpEditLinqKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqKarta.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqKarta.Location = New System.Drawing.Point(56, 36)
        Me.BSearchLookUpEditLinqKarta.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqKarta.Name = "BSearchLookUpEditLinqKarta"
        Me.BSearchLookUpEditLinqKarta.NoUpAndDown = True
        Me.BSearchLookUpEditLinqKarta.OknoZVonka = False
        Me.BSearchLookUpEditLinqKarta.ParentObject = Nothing
        Me.BSearchLookUpEditLinqKarta.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqKarta.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqKarta.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqKarta.Size = New System.Drawing.Size(495, 20)
        Me.BSearchLookUpEditLinqKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqKarta.TabIndex = 150
        Me.BSearchLookUpEditLinqKarta.View = Nothing
        Me.BSearchLookUpEditLinqKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqKarta.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditPriorita
        '
        Me.BCalcEditPriorita.EnterIndex = 0
        Me.BCalcEditPriorita.EnterMoveNextControl = True
        Me.BCalcEditPriorita.EnterStop = False
        Me.BCalcEditPriorita.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPriorita.Location = New System.Drawing.Point(133, 92)
        Me.BCalcEditPriorita.Name = "BCalcEditPriorita"
        Me.BCalcEditPriorita.NemenitDisabledColor = False
        Me.BCalcEditPriorita.NezobrazovatKalkulacku = True
        Me.BCalcEditPriorita.NezobrazovatNulu = True
        Me.BCalcEditPriorita.Size = New System.Drawing.Size(60, 20)
        Me.BCalcEditPriorita.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriorita.TabIndex = 148
        Me.BCalcEditPriorita.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditNebrat
        '
        Me.BCheckEditNebrat.EnterIndex = 0
        Me.BCheckEditNebrat.EnterStop = False
        Me.BCheckEditNebrat.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNebrat.Location = New System.Drawing.Point(12, 92)
        Me.BCheckEditNebrat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNebrat.Name = "BCheckEditNebrat"
        Me.BCheckEditNebrat.Properties.Caption = "Nebrať"
        Me.BCheckEditNebrat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BCheckEditNebrat.Size = New System.Drawing.Size(58, 20)
        Me.BCheckEditNebrat.StyleController = Me.BLayoutControl1
        Me.BCheckEditNebrat.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemKarta, Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem9, Me.BLayoutControlItem8, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem21, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.BLayoutControlItem24, Me.BLayoutControlItem25, Me.BEmptySpaceItem1, Me.SimpleSeparator1, Me.BEmptySpaceItem4, Me.SimpleSeparator2, Me.BEmptySpaceItem6, Me.BEmptySpaceItem3, Me.BEmptySpaceItem5, Me.BLayoutControlItemPriorita, Me.BLayoutControlItemZostavajuciPlan, Me.BEmptySpaceItem2, Me.BEmptySpaceItem8, Me.BEmptySpaceItem7, Me.SimpleSeparator3, Me.BLayoutControlItem26, Me.BEmptySpaceItem10, Me.BEmptySpaceItem9, Me.BEmptySpaceItem11, Me.layPrioritaOznacene})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(563, 317)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemKarta
        '
        Me.BLayoutControlItemKarta.Control = Me.BSearchLookUpEditLinqKarta
        Me.BLayoutControlItemKarta.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemKarta.Name = "BLayoutControlItemKarta"
        Me.BLayoutControlItemKarta.Size = New System.Drawing.Size(543, 24)
        Me.BLayoutControlItemKarta.Text = "Karta:"
        Me.BLayoutControlItemKarta.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNebrat
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 80)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(62, 24)
        Me.BLayoutControlItem1.Text = "Nebrať"
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 104)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(543, 10)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditPlan01
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 131)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(132, 24)
        Me.BLayoutControlItem2.Text = "Plán 01:"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditPlan07
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(284, 131)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem4.Text = "Plán 07:"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditVE01
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(132, 131)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem3.Text = "VE 01:"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditVE07
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(413, 131)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(130, 24)
        Me.BLayoutControlItem5.Text = "VE 07:"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditPlan02
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 155)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(132, 24)
        Me.BLayoutControlItem6.Text = "Plán 02:"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditPlan03
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 179)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(132, 24)
        Me.BLayoutControlItem7.Text = "Plán 03:"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditPlan04
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 203)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(132, 24)
        Me.BLayoutControlItem9.Text = "Plán 04:"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditPlan05
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 227)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(132, 24)
        Me.BLayoutControlItem8.Text = "Plán 05:"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditPlan06
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 251)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(132, 24)
        Me.BLayoutControlItem10.Text = "Plán 06:"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditVE04
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(132, 203)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem11.Text = "VE 04:"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCalcEditVE05
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(132, 227)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem12.Text = "VE 05:"
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCalcEditVE02
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(132, 155)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem13.Text = "VE 02:"
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCalcEditVE03
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(132, 179)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem14.Text = "VE 03:"
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCalcEditVE06
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(132, 251)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(131, 24)
        Me.BLayoutControlItem15.Text = "VE 06:"
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCalcEditPlan08
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(284, 155)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem16.Text = "Plán 08:"
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCalcEditPlan09
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(284, 179)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem17.Text = "Plán 09:"
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCalcEditPlan10
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(284, 203)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem18.Text = "Plán 10:"
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCalcEditPlan11
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(284, 227)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem19.Text = "Plán 11:"
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BCalcEditPlan12
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(284, 251)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItem20.Text = "Plán 12:"
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BCalcEditVE10
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(413, 203)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(130, 24)
        Me.BLayoutControlItem21.Text = "VE 10:"
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BCalcEditVE11
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(413, 227)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(130, 24)
        Me.BLayoutControlItem22.Text = "VE 11:"
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.BCalcEditVE08
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(413, 155)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(130, 24)
        Me.BLayoutControlItem23.Text = "VE 08:"
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BCalcEditVE09
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(413, 179)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(130, 24)
        Me.BLayoutControlItem24.Text = "VE 09:"
        Me.BLayoutControlItem24.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BCalcEditVE12
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(413, 251)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(130, 24)
        Me.BLayoutControlItem25.Text = "VE 12:"
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(39, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 115)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(543, 16)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 114)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(543, 1)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(274, 131)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(10, 144)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.Location = New System.Drawing.Point(273, 131)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(1, 144)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(263, 131)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(10, 144)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 70)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(543, 10)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(543, 21)
        '
        'BLayoutControlItemPriorita
        '
        Me.BLayoutControlItemPriorita.Control = Me.BCalcEditPriorita
        Me.BLayoutControlItemPriorita.Location = New System.Drawing.Point(77, 80)
        Me.BLayoutControlItemPriorita.Name = "BLayoutControlItemPriorita"
        Me.BLayoutControlItemPriorita.Size = New System.Drawing.Size(108, 24)
        Me.BLayoutControlItemPriorita.Text = "Priorita:"
        Me.BLayoutControlItemPriorita.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItemZostavajuciPlan
        '
        Me.BLayoutControlItemZostavajuciPlan.Control = Me.BCalcEditZostavajuciPlan
        Me.BLayoutControlItemZostavajuciPlan.Location = New System.Drawing.Point(367, 80)
        Me.BLayoutControlItemZostavajuciPlan.Name = "BLayoutControlItemZostavajuciPlan"
        Me.BLayoutControlItemZostavajuciPlan.Size = New System.Drawing.Size(161, 24)
        Me.BLayoutControlItemZostavajuciPlan.Text = "Zostávajúci plán:"
        Me.BLayoutControlItemZostavajuciPlan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemZostavajuciPlan.TextSize = New System.Drawing.Size(82, 13)
        Me.BLayoutControlItemZostavajuciPlan.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(62, 80)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(15, 24)
        '
        'BEmptySpaceItem8
        '
        Me.BEmptySpaceItem8.Location = New System.Drawing.Point(0, 275)
        Me.BEmptySpaceItem8.Name = "BEmptySpaceItem8"
        Me.BEmptySpaceItem8.Size = New System.Drawing.Size(543, 22)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(185, 80)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(15, 24)
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 69)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(543, 1)
        '
        'BLayoutControlItem26
        '
        Me.BLayoutControlItem26.Control = Me.BTextEditSklad
        Me.BLayoutControlItem26.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
        Me.BLayoutControlItem26.Size = New System.Drawing.Size(139, 24)
        Me.BLayoutControlItem26.Text = "Sklad"
        Me.BLayoutControlItem26.TextSize = New System.Drawing.Size(39, 13)
        '
        'BEmptySpaceItem10
        '
        Me.BEmptySpaceItem10.Location = New System.Drawing.Point(139, 0)
        Me.BEmptySpaceItem10.Name = "BEmptySpaceItem10"
        Me.BEmptySpaceItem10.Size = New System.Drawing.Size(404, 24)
        '
        'BEmptySpaceItem9
        '
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(352, 80)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(15, 24)
        '
        'BEmptySpaceItem11
        '
        Me.BEmptySpaceItem11.Location = New System.Drawing.Point(528, 80)
        Me.BEmptySpaceItem11.Name = "BEmptySpaceItem11"
        Me.BEmptySpaceItem11.Size = New System.Drawing.Size(15, 24)
        '
        'layPrioritaOznacene
        '
        Me.layPrioritaOznacene.Control = Me.BCalcEditPCPrioritaOznacene
        Me.layPrioritaOznacene.Location = New System.Drawing.Point(200, 80)
        Me.layPrioritaOznacene.Name = "layPrioritaOznacene"
        Me.layPrioritaOznacene.Size = New System.Drawing.Size(152, 24)
        Me.layPrioritaOznacene.Text = "Priorita označené"
        Me.layPrioritaOznacene.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layPrioritaOznacene.TextSize = New System.Drawing.Size(83, 13)
        Me.layPrioritaOznacene.TextToControlDistance = 5
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.MdiParent = Me
        '
        'EditRallevikPlanVyroby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(563, 384)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Image = Global.ObneDor.My.Resources.Resources.Notepad
        Me.IsMdiContainer = True
        Me.Name = "EditRallevikPlanVyroby"
        Me.Text = "Plán výroby k vybranej karte"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPCPrioritaOznacene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVE01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlan01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZostavajuciPlan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNebrat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPriorita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZostavajuciPlan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrioritaOznacene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNebrat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    Friend WithEvents BCalcEditPriorita As ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC
    Friend WithEvents BLayoutControlItemPriorita As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqKarta As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemKarta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZostavajuciPlan As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemZostavajuciPlan As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPlan07 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan01 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVE12 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE09 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE08 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE11 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE10 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan12 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan11 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan10 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan09 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan08 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE06 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE03 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE02 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE05 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE04 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan06 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan04 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan05 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan03 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPlan02 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE07 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVE01 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BTextEditSklad As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditPCPrioritaOznacene As ObneDor.EcoSun.Win.Fenrevel.bCalcEditPC
    Friend WithEvents BEmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layPrioritaOznacene As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
