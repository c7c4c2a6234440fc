Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditHodnotenieZamestnancov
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditHodnotenieZamestnancov))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPraxRoky = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridHodnotenieFaktory1 = New uPanelGridHodnotenieFaktory()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditPlatiDO = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPlatiOD = New ObneDor.Fw.Win.bDateEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPraxRoky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatiOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 319)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(687, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPraxRoky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridHodnotenieFaktory1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatiDO)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatiOD)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(883, 78, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(687, 295)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditPraxRoky
        '
        Me.BCalcEditPraxRoky.EnterIndex = 0
        Me.BCalcEditPraxRoky.EnterStop = False
        Me.BCalcEditPraxRoky.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPraxRoky.Location = New System.Drawing.Point(79, 36)
        Me.BCalcEditPraxRoky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPraxRoky.Name = "BCalcEditPraxRoky"
        Me.BCalcEditPraxRoky.NemenitDisabledColor = False
        Me.BCalcEditPraxRoky.NezobrazovatKalkulacku = True
        Me.BCalcEditPraxRoky.NezobrazovatNulu = False
        Me.BCalcEditPraxRoky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPraxRoky.Size = New System.Drawing.Size(167, 20)
        Me.BCalcEditPraxRoky.StyleController = Me.BLayoutControl1
        Me.BCalcEditPraxRoky.TabIndex = 8
        Me.BCalcEditPraxRoky.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridHodnotenieFaktory1
        '
        Me.UPanelGridHodnotenieFaktory1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridHodnotenieFaktory1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridHodnotenieFaktory1.ChangeColumnsDict = Nothing
        Me.UPanelGridHodnotenieFaktory1.DataObjectType = Nothing
        Me.UPanelGridHodnotenieFaktory1.DataSource = Nothing
        Me.UPanelGridHodnotenieFaktory1.DataTypeCollection = Nothing
        Me.UPanelGridHodnotenieFaktory1.DC_Postfix = ""
        Me.UPanelGridHodnotenieFaktory1.ExportImport = False
        Me.UPanelGridHodnotenieFaktory1.filteringUIContext = Nothing
        Me.UPanelGridHodnotenieFaktory1.FormatColumnsDict = Nothing
        Me.UPanelGridHodnotenieFaktory1.GridID = Nothing
        Me.UPanelGridHodnotenieFaktory1.GridStatusBar = 0
        Me.UPanelGridHodnotenieFaktory1.IsLinqDatasource = False
        Me.UPanelGridHodnotenieFaktory1.jePrezeraciMod = False
        Me.UPanelGridHodnotenieFaktory1.KontrolovatChybneSumare = False
        Me.UPanelGridHodnotenieFaktory1.LinqIFSource = Nothing
        Me.UPanelGridHodnotenieFaktory1.Location = New System.Drawing.Point(12, 84)
        Me.UPanelGridHodnotenieFaktory1.MaSumary = False
        Me.UPanelGridHodnotenieFaktory1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridHodnotenieFaktory1.Name = "UPanelGridHodnotenieFaktory1"
        Me.UPanelGridHodnotenieFaktory1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridHodnotenieFaktory1.NechcemNacitavatPohlady = False
        Me.UPanelGridHodnotenieFaktory1.NechcemSpravuFiltrov = False
        Me.UPanelGridHodnotenieFaktory1.NedavatMesiacDoTextu = False
        Me.UPanelGridHodnotenieFaktory1.NotSaveRestore = False
        Me.UPanelGridHodnotenieFaktory1.oAplikaciaData = Nothing
        Me.UPanelGridHodnotenieFaktory1.oAplikaciaWin = Nothing
        Me.UPanelGridHodnotenieFaktory1.ObdobiePanelu = Nothing
        Me.UPanelGridHodnotenieFaktory1.Oid = ""
        Me.UPanelGridHodnotenieFaktory1.oStlpceHelper = Nothing
        Me.UPanelGridHodnotenieFaktory1.ParentPanel = Nothing
        Me.UPanelGridHodnotenieFaktory1.PivotForm = Nothing
        Me.UPanelGridHodnotenieFaktory1.PomObjectType = Nothing
        Me.UPanelGridHodnotenieFaktory1.PovolDragDropNaPaneli = False
        Me.UPanelGridHodnotenieFaktory1.PriamaTlac = False
        Me.UPanelGridHodnotenieFaktory1.QuickSearchEnabled = False
        Me.UPanelGridHodnotenieFaktory1.RiadkovaEditacia = False
        Me.UPanelGridHodnotenieFaktory1.RokVisible = False
        Me.UPanelGridHodnotenieFaktory1.SchovavatTooBar = False
        Me.UPanelGridHodnotenieFaktory1.SchovavatZalozku = False
        Me.UPanelGridHodnotenieFaktory1.Size = New System.Drawing.Size(663, 199)
        Me.UPanelGridHodnotenieFaktory1.SpravcaRozlozeni = Nothing
        Me.UPanelGridHodnotenieFaktory1.StlpcePostFix = Nothing
        Me.UPanelGridHodnotenieFaktory1.StlpcePostFixPivot = Nothing
        Me.UPanelGridHodnotenieFaktory1.TabIndex = 7
        Me.UPanelGridHodnotenieFaktory1.Uow = Nothing
        Me.UPanelGridHodnotenieFaktory1.UseQuickSearch = True
        Me.UPanelGridHodnotenieFaktory1.ZakazKopia = False
        Me.UPanelGridHodnotenieFaktory1.ZobrazitBarNadpis = True
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(79, 60)
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(596, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 6
        '
        'BDateEditPlatiDO
        '
        Me.BDateEditPlatiDO.EditValue = Nothing
        Me.BDateEditPlatiDO.EnterIndex = 0
        Me.BDateEditPlatiDO.EnterStop = False
        Me.BDateEditPlatiDO.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatiDO.Location = New System.Drawing.Point(317, 12)
        Me.BDateEditPlatiDO.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatiDO.Name = "BDateEditPlatiDO"
        Me.BDateEditPlatiDO.NoUpAndDown = True
        Me.BDateEditPlatiDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiDO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiDO.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatiDO.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatiDO.Size = New System.Drawing.Size(135, 20)
        Me.BDateEditPlatiDO.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatiDO.TabIndex = 5
        '
        'BDateEditPlatiOD
        '
        Me.BDateEditPlatiOD.EditValue = Nothing
        Me.BDateEditPlatiOD.EnterIndex = 0
        Me.BDateEditPlatiOD.EnterStop = False
        Me.BDateEditPlatiOD.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatiOD.Location = New System.Drawing.Point(79, 12)
        Me.BDateEditPlatiOD.MenuManager = Me.BarManagerEdit
        Me.BDateEditPlatiOD.Name = "BDateEditPlatiOD"
        Me.BDateEditPlatiOD.NoUpAndDown = True
        Me.BDateEditPlatiOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiOD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatiOD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatiOD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatiOD.Size = New System.Drawing.Size(167, 20)
        Me.BDateEditPlatiOD.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatiOD.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(687, 295)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditPlatiOD
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.Text = "Platí OD"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(55, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditPlatiDO
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(238, 0)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(206, 24)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(206, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(206, 24)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.Text = "Platí DO"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(55, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.UPanelGridHodnotenieFaktory1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(667, 203)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditPraxRoky
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem5.MaxSize = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.Text = "Roky praxe"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(55, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(238, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(206, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(206, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(206, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(444, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(223, 48)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditPoznamka
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(667, 24)
        Me.BLayoutControlItem3.Text = "Poznámka"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(55, 13)
        '
        'EditHodnotenieZamestnancov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(687, 363)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditHodnotenieZamestnancov"
        Me.Text = "Hodnotenie zamestnanca"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPraxRoky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatiOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridHodnotenieFaktory1 As uPanelGridHodnotenieFaktory
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditPlatiDO As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatiOD As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPraxRoky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
