Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDefiniciaZauctovania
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDefiniciaZauctovania))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPorCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDAL = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMD = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoHS = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoZdravPoist = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoD = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoMD = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.XtraTabPage1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.XtraTabPage2 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.XtraTabPage3 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BGridControlPol = New DevExpress.XtraGrid.GridControl()
        Me.BGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItemMD2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDAL2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemMD1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDAL1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPorCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoZdravPoist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.BGridControlPol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDAL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDAL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPorCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDAL)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMD)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoZdravPoist)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMD)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMD2, Me.LayoutControlItemDAL2})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(673, 488, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPorCislo
        '
        Me.BTextEditPorCislo.EnterIndex = 0
        Me.BTextEditPorCislo.EnterStop = False
        Me.BTextEditPorCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPorCislo, "BTextEditPorCislo")
        Me.BTextEditPorCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditPorCislo.Name = "BTextEditPorCislo"
        Me.BTextEditPorCislo.NoUpAndDown = True
        Me.BTextEditPorCislo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPorCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPorCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditDAL
        '
        Me.BTextEditDAL.EnterIndex = 0
        Me.BTextEditDAL.EnterStop = False
        Me.BTextEditDAL.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDAL, "BTextEditDAL")
        Me.BTextEditDAL.MenuManager = Me.BarManagerEdit
        Me.BTextEditDAL.Name = "BTextEditDAL"
        Me.BTextEditDAL.NoUpAndDown = True
        Me.BTextEditDAL.ReadOnlyKeepNormalColors = True
        Me.BTextEditDAL.StyleController = Me.BLayoutControl1
        '
        'BTextEditMD
        '
        Me.BTextEditMD.EnterIndex = 0
        Me.BTextEditMD.EnterStop = False
        Me.BTextEditMD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMD, "BTextEditMD")
        Me.BTextEditMD.MenuManager = Me.BarManagerEdit
        Me.BTextEditMD.Name = "BTextEditMD"
        Me.BTextEditMD.NoUpAndDown = True
        Me.BTextEditMD.ReadOnlyKeepNormalColors = True
        Me.BTextEditMD.StyleController = Me.BLayoutControl1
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
        'BLookUpEditXnoHS
        '
        Me.BLookUpEditXnoHS.DajLenPrezeranie = False
        Me.BLookUpEditXnoHS.DetailMember = Nothing
        Me.BLookUpEditXnoHS.EditValueObject = Nothing
        Me.BLookUpEditXnoHS.EnterIndex = 0
        Me.BLookUpEditXnoHS.EnterStop = False
        Me.BLookUpEditXnoHS.Funkcie = Nothing
        Me.BLookUpEditXnoHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoHS, "BLookUpEditXnoHS")
        Me.BLookUpEditXnoHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoHS.Name = "BLookUpEditXnoHS"
        Me.BLookUpEditXnoHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoHS.NoUpAndDown = True
        Me.BLookUpEditXnoHS.ParentObject = Nothing
        Me.BLookUpEditXnoHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoHS.VypniEditTlacitka = True
        Me.BLookUpEditXnoHS.VypniGridTlacitko = False
        Me.BLookUpEditXnoHS.VypniNovy = False
        Me.BLookUpEditXnoHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZdravPoist
        '
        Me.BLookUpEditXnoZdravPoist.DajLenPrezeranie = False
        Me.BLookUpEditXnoZdravPoist.DetailMember = Nothing
        Me.BLookUpEditXnoZdravPoist.EditValueObject = Nothing
        Me.BLookUpEditXnoZdravPoist.EnterIndex = 0
        Me.BLookUpEditXnoZdravPoist.EnterStop = False
        Me.BLookUpEditXnoZdravPoist.Funkcie = Nothing
        Me.BLookUpEditXnoZdravPoist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZdravPoist, "BLookUpEditXnoZdravPoist")
        Me.BLookUpEditXnoZdravPoist.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZdravPoist.Name = "BLookUpEditXnoZdravPoist"
        Me.BLookUpEditXnoZdravPoist.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZdravPoist.NoUpAndDown = True
        Me.BLookUpEditXnoZdravPoist.ParentObject = Nothing
        Me.BLookUpEditXnoZdravPoist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZdravPoist.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZdravPoist.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZdravPoist.VypniEditTlacitka = True
        Me.BLookUpEditXnoZdravPoist.VypniGridTlacitko = False
        Me.BLookUpEditXnoZdravPoist.VypniNovy = False
        Me.BLookUpEditXnoZdravPoist.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoD
        '
        Me.BLookUpEditXnoD.DajLenPrezeranie = False
        Me.BLookUpEditXnoD.DetailMember = Nothing
        Me.BLookUpEditXnoD.EditValueObject = Nothing
        Me.BLookUpEditXnoD.EnterIndex = 0
        Me.BLookUpEditXnoD.EnterStop = False
        Me.BLookUpEditXnoD.Funkcie = Nothing
        Me.BLookUpEditXnoD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoD, "BLookUpEditXnoD")
        Me.BLookUpEditXnoD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoD.Name = "BLookUpEditXnoD"
        Me.BLookUpEditXnoD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoD.NoUpAndDown = True
        Me.BLookUpEditXnoD.ParentObject = Nothing
        Me.BLookUpEditXnoD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoD.VypniEditTlacitka = True
        Me.BLookUpEditXnoD.VypniGridTlacitko = False
        Me.BLookUpEditXnoD.VypniNovy = False
        Me.BLookUpEditXnoD.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMD
        '
        Me.BLookUpEditXnoMD.DajLenPrezeranie = False
        Me.BLookUpEditXnoMD.DetailMember = Nothing
        Me.BLookUpEditXnoMD.EditValueObject = Nothing
        Me.BLookUpEditXnoMD.EnterIndex = 0
        Me.BLookUpEditXnoMD.EnterStop = False
        Me.BLookUpEditXnoMD.Funkcie = Nothing
        Me.BLookUpEditXnoMD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMD, "BLookUpEditXnoMD")
        Me.BLookUpEditXnoMD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMD.Name = "BLookUpEditXnoMD"
        Me.BLookUpEditXnoMD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMD.NoUpAndDown = True
        Me.BLookUpEditXnoMD.ParentObject = Nothing
        Me.BLookUpEditXnoMD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMD.VypniEditTlacitka = True
        Me.BLookUpEditXnoMD.VypniGridTlacitko = False
        Me.BLookUpEditXnoMD.VypniNovy = False
        Me.BLookUpEditXnoMD.VypniTriBodkyTlacitka = False
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        Me.BXtraTabControl1.TabStop = False
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.DataGridView1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.PageVisibleByUser = True
        Me.XtraTabPage1.PageVisibleOnFirstStart = True
        Me.XtraTabPage1.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        Me.XtraTabPage1.Visibility = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlLightLight
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.GridColor = System.Drawing.Color.White
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ShowCellErrors = False
        Me.DataGridView1.ShowCellToolTips = False
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.ShowRowErrors = False
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.DataGridView2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.PageVisibleByUser = True
        Me.XtraTabPage2.PageVisibleOnFirstStart = True
        Me.XtraTabPage2.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage2, "XtraTabPage2")
        Me.XtraTabPage2.Visibility = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        Me.DataGridView2.GridColor = System.Drawing.Color.White
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.ShowCellErrors = False
        Me.DataGridView2.ShowEditingIcon = False
        Me.DataGridView2.ShowRowErrors = False
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.BGridControlPol)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.PageVisibleByUser = True
        Me.XtraTabPage3.PageVisibleOnFirstStart = True
        Me.XtraTabPage3.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage3, "XtraTabPage3")
        Me.XtraTabPage3.Visibility = True
        '
        'BGridControlPol
        '
        resources.ApplyResources(Me.BGridControlPol, "BGridControlPol")
        Me.BGridControlPol.MainView = Me.BGridView1
        Me.BGridControlPol.MenuManager = Me.BarManagerEdit
        Me.BGridControlPol.Name = "BGridControlPol"
        Me.BGridControlPol.ShowOnlyPredefinedDetails = True
        Me.BGridControlPol.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridView1})
        '
        'BGridView1
        '
        Me.BGridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridView1.GridControl = Me.BGridControlPol
        Me.BGridView1.Name = "BGridView1"
        Me.BGridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridView1.OptionsBehavior.Editable = False
        Me.BGridView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridView1.OptionsSelection.MultiSelect = True
        Me.BGridView1.OptionsView.ColumnAutoWidth = False
        Me.BGridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridView1.OptionsView.ShowAutoFilterRow = True
        Me.BGridView1.OptionsView.ShowGroupPanel = False
        Me.BGridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'LayoutControlItemMD2
        '
        Me.LayoutControlItemMD2.Control = Me.BTextEditMD
        Me.LayoutControlItemMD2.Location = New System.Drawing.Point(172, 0)
        Me.LayoutControlItemMD2.Name = "LayoutControlItemMD2"
        Me.LayoutControlItemMD2.Size = New System.Drawing.Size(171, 30)
        resources.ApplyResources(Me.LayoutControlItemMD2, "LayoutControlItemMD2")
        Me.LayoutControlItemMD2.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItemDAL2
        '
        Me.LayoutControlItemDAL2.Control = Me.BTextEditDAL
        Me.LayoutControlItemDAL2.Location = New System.Drawing.Point(515, 0)
        Me.LayoutControlItemDAL2.Name = "LayoutControlItemDAL2"
        Me.LayoutControlItemDAL2.Size = New System.Drawing.Size(171, 30)
        resources.ApplyResources(Me.LayoutControlItemDAL2, "LayoutControlItemDAL2")
        Me.LayoutControlItemDAL2.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlGroup2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(692, 360)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BXtraTabControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(692, 216)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditPorCislo
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(173, 30)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(173, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(519, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXnoZdravPoist
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 246)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(346, 30)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(101, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoHS
        Me.LayoutControlItem5.Location = New System.Drawing.Point(346, 246)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(192, 30)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMD1, Me.LayoutControlItemDAL1, Me.LayoutControlItem6, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 276)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(692, 84)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItemMD1
        '
        Me.LayoutControlItemMD1.Control = Me.BLookUpEditXnoMD
        Me.LayoutControlItemMD1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemMD1.Name = "LayoutControlItemMD1"
        Me.LayoutControlItemMD1.Size = New System.Drawing.Size(172, 30)
        resources.ApplyResources(Me.LayoutControlItemMD1, "LayoutControlItemMD1")
        Me.LayoutControlItemMD1.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItemDAL1
        '
        Me.LayoutControlItemDAL1.Control = Me.BLookUpEditXnoD
        Me.LayoutControlItemDAL1.Location = New System.Drawing.Point(172, 0)
        Me.LayoutControlItemDAL1.Name = "LayoutControlItemDAL1"
        Me.LayoutControlItemDAL1.Size = New System.Drawing.Size(171, 30)
        resources.ApplyResources(Me.LayoutControlItemDAL1, "LayoutControlItemDAL1")
        Me.LayoutControlItemDAL1.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditPoznamka
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(686, 30)
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(343, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(343, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(538, 246)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(154, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDefiniciaZauctovania
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IsMdiContainer = True
        Me.Name = "EditDefiniciaZauctovania"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPorCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoZdravPoist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.BGridControlPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDAL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDAL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents XtraTabPage1 As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage2 As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents XtraTabPage3 As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoD As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoMD As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemMD1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDAL1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents BLookUpEditXnoHS As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoZdravPoist As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDAL As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMD As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMD2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDAL2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPorCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridControlPol As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
