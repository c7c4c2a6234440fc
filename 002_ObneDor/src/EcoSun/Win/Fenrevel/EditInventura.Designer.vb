Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditInventura
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDoklad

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditInventura))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLookUpEditXpcTovSkupina = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditCisloInv = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatInv = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemZodpovedny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BCheckEditNezobrazitSkener = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcTovSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatInv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezobrazitSkener.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 362)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(619, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazitSkener)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTovSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloInv)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatInv)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(619, 338)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZodpovedny.Location = New System.Drawing.Point(340, 94)
        Me.BLookUpEditZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZodpovedny.Size = New System.Drawing.Size(118, 20)
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.TabIndex = 25
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 152)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.Size = New System.Drawing.Size(595, 174)
        Me.XtraTabControl1.TabIndex = 24
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        Me.TabPagePolozky.Size = New System.Drawing.Size(593, 146)
        Me.TabPagePolozky.Text = "Položky"
        Me.TabPagePolozky.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.TabPagePoznamka.Size = New System.Drawing.Size(593, 170)
        Me.TabPagePoznamka.Text = "Poznámka"
        Me.TabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.TabPagePrilohy.Size = New System.Drawing.Size(593, 170)
        Me.TabPagePrilohy.Text = "Prílohy"
        Me.TabPagePrilohy.Visibility = True
        '
        'TabPageTexty
        '
        Me.TabPageTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTexty.Name = "TabPageTexty"
        Me.TabPageTexty.PageVisibleByUser = True
        Me.TabPageTexty.PageVisibleOnFirstStart = True
        Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
        Me.TabPageTexty.Size = New System.Drawing.Size(593, 170)
        Me.TabPageTexty.Text = "Texty"
        Me.TabPageTexty.Visibility = True
        '
        'BLookUpEditXpcTovSkupina
        '
        Me.BLookUpEditXpcTovSkupina.DajLenPrezeranie = False
        Me.BLookUpEditXpcTovSkupina.EditValueObject = Nothing
        Me.BLookUpEditXpcTovSkupina.EnterIndex = 0
        Me.BLookUpEditXpcTovSkupina.EnterStop = False
        Me.BLookUpEditXpcTovSkupina.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcTovSkupina.Location = New System.Drawing.Point(88, 94)
        Me.BLookUpEditXpcTovSkupina.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcTovSkupina.Name = "BLookUpEditXpcTovSkupina"
        Me.BLookUpEditXpcTovSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTovSkupina.NoUpAndDown = True
        Me.BLookUpEditXpcTovSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcTovSkupina.Size = New System.Drawing.Size(162, 20)
        Me.BLookUpEditXpcTovSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTovSkupina.TabIndex = 11
        Me.BLookUpEditXpcTovSkupina.VypniTriBodkyTlacitka = False
        '
        'BTextEditCisloInv
        '
        Me.BTextEditCisloInv.EnterIndex = 0
        Me.BTextEditCisloInv.EnterStop = False
        Me.BTextEditCisloInv.HodnotaAutomatickyPamatat = True
        Me.BTextEditCisloInv.Location = New System.Drawing.Point(340, 12)
        Me.BTextEditCisloInv.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloInv.Name = "BTextEditCisloInv"
        Me.BTextEditCisloInv.NoUpAndDown = True
        Me.BTextEditCisloInv.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloInv.Size = New System.Drawing.Size(118, 20)
        Me.BTextEditCisloInv.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloInv.TabIndex = 7
        '
        'BDateEditDatInv
        '
        Me.BDateEditDatInv.EditValue = Nothing
        Me.BDateEditDatInv.EnterIndex = 0
        Me.BDateEditDatInv.EnterStop = False
        Me.BDateEditDatInv.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatInv.Location = New System.Drawing.Point(88, 60)
        Me.BDateEditDatInv.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatInv.Name = "BDateEditDatInv"
        Me.BDateEditDatInv.NoUpAndDown = True
        Me.BDateEditDatInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatInv.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatInv.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatInv.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatInv.Size = New System.Drawing.Size(162, 20)
        Me.BDateEditDatInv.StyleController = Me.BLayoutControl1
        Me.BDateEditDatInv.TabIndex = 6
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(88, 36)
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(370, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.TabIndex = 5
        '
        'BLookUpTypDokladu
        '
        Me.BLookUpTypDokladu.DajLenPrezeranie = False
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterIndex = 0
        Me.BLookUpTypDokladu.EnterStop = False
        Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = False
        Me.BLookUpTypDokladu.Location = New System.Drawing.Point(88, 12)
        Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
        Me.BLookUpTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpTypDokladu.NoUpAndDown = True
        Me.BLookUpTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpTypDokladu.Size = New System.Drawing.Size(162, 20)
        Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpTypDokladu.TabIndex = 4
        Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem3, Me.LayoutControlItem4, Me.LayoutControlItem8, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItemZodpovedny, Me.BEmptySpaceItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(619, 338)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpTypDokladu
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem1.Text = "Typ"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(450, 24)
        Me.LayoutControlItem2.Text = "Popis"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatInv
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem3.Text = "Dátum"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(242, 48)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(357, 24)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditCisloInv
        Me.LayoutControlItem4.Location = New System.Drawing.Point(252, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem4.Text = "Číslo"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXpcTovSkupina
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem8.Text = "Tovar. skupina"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(450, 82)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(149, 24)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(450, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(149, 24)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.XtraTabControl1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(599, 178)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(242, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(599, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(599, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(450, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(149, 24)
        '
        'BLayoutControlItemZodpovedny
        '
        Me.BLayoutControlItemZodpovedny.Control = Me.BLookUpEditZodpovedny
        Me.BLayoutControlItemZodpovedny.Location = New System.Drawing.Point(252, 82)
        Me.BLayoutControlItemZodpovedny.Name = "BLayoutControlItemZodpovedny"
        Me.BLayoutControlItemZodpovedny.Size = New System.Drawing.Size(198, 24)
        Me.BLayoutControlItemZodpovedny.Text = "Zodpovedný"
        Me.BLayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(71, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(242, 82)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BCheckEditNezobrazitSkener
        '
        Me.BCheckEditNezobrazitSkener.EnterIndex = 0
        Me.BCheckEditNezobrazitSkener.EnterStop = False
        Me.BCheckEditNezobrazitSkener.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNezobrazitSkener.Location = New System.Drawing.Point(12, 118)
        Me.BCheckEditNezobrazitSkener.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezobrazitSkener.Name = "BCheckEditNezobrazitSkener"
        Me.BCheckEditNezobrazitSkener.Properties.Caption = "Nezobrazovať doklad v skeneri"
        Me.BCheckEditNezobrazitSkener.Size = New System.Drawing.Size(595, 20)
        Me.BCheckEditNezobrazitSkener.StyleController = Me.BLayoutControl1
        Me.BCheckEditNezobrazitSkener.TabIndex = 26
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNezobrazitSkener
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(599, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EditInventura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(619, 406)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditInventura"
        Me.Text = "Inventúra"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcTovSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloInv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatInv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatInv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezobrazitSkener.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatInv As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditCisloInv As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpEditXpcTovSkupina As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemZodpovedny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNezobrazitSkener As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
