Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCennik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCennik))
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemCalcEdit3 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPriznak1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrioritnyPreTrvaleObj = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditAutomatickyPrecenovat = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditNieZlavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditLenPreEShop = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditDruh = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckedComboBoxEditSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BImageComboBoxEditHladina = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXpcMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BImgComBoxEditUrcenieCennika = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImgComBoxEditTypCennika = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImgComBoxEditPlatnost = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.UPanelGridPolozky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridCennikPolozky()
        Me.UPanelGridPartneri = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridPartneri()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Mena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHladina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDruhCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemLenPreEShop = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZaciatok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKoniec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemNieZlavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemAutomatickyPrecenovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPrioritnyPreTrvaleObj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrirazky = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrioritnyPreTrvaleObj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditAutomatickyPrecenovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNieZlavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLenPreEShop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditHladina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImgComBoxEditUrcenieCennika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImgComBoxEditTypCennika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImgComBoxEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Mena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHladina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLenPreEShop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZaciatok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNieZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAutomatickyPrecenovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrioritnyPreTrvaleObj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrirazky, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 400)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(745, 42)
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
        'BRepositoryItemCalcEdit1
        '
        Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
        '
        'BRepositoryItemCalcEdit3
        '
        Me.BRepositoryItemCalcEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemCalcEdit3.Name = "BRepositoryItemCalcEdit3"
        '
        'BRepositoryItemCalcEdit2
        '
        Me.BRepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemCalcEdit2.Name = "BRepositoryItemCalcEdit2"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriznak1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrioritnyPreTrvaleObj)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditAutomatickyPrecenovat)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNieZlavy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenPreEShop)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruh)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSklady)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditHladina)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcMena)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BImgComBoxEditUrcenieCennika)
        Me.BLayoutControl1.Controls.Add(Me.BImgComBoxEditTypCennika)
        Me.BLayoutControl1.Controls.Add(Me.BImgComBoxEditPlatnost)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPartneri)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(934, 423, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(745, 376)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditPriznak1
        '
        Me.BCheckEditPriznak1.EnterIndex = 0
        Me.BCheckEditPriznak1.EnterStop = False
        Me.BCheckEditPriznak1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPriznak1.Location = New System.Drawing.Point(257, 118)
        Me.BCheckEditPriznak1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPriznak1.Name = "BCheckEditPriznak1"
        Me.BCheckEditPriznak1.Properties.Caption = "Priznak1"
        Me.BCheckEditPriznak1.Size = New System.Drawing.Size(82, 20)
        Me.BCheckEditPriznak1.StyleController = Me.BLayoutControl1
        Me.BCheckEditPriznak1.TabIndex = 155
        '
        'BCheckEditPrioritnyPreTrvaleObj
        '
        Me.BCheckEditPrioritnyPreTrvaleObj.EnterIndex = 0
        Me.BCheckEditPrioritnyPreTrvaleObj.EnterStop = False
        Me.BCheckEditPrioritnyPreTrvaleObj.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPrioritnyPreTrvaleObj.Location = New System.Drawing.Point(12, 142)
        Me.BCheckEditPrioritnyPreTrvaleObj.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPrioritnyPreTrvaleObj.Name = "BCheckEditPrioritnyPreTrvaleObj"
        Me.BCheckEditPrioritnyPreTrvaleObj.Properties.Caption = "Prioritný pre trvalé objednávky"
        Me.BCheckEditPrioritnyPreTrvaleObj.Size = New System.Drawing.Size(212, 20)
        Me.BCheckEditPrioritnyPreTrvaleObj.StyleController = Me.BLayoutControl1
        Me.BCheckEditPrioritnyPreTrvaleObj.TabIndex = 154
        '
        'BImageComboBoxEditAutomatickyPrecenovat
        '
        Me.BImageComboBoxEditAutomatickyPrecenovat.EnterIndex = 0
        Me.BImageComboBoxEditAutomatickyPrecenovat.EnterStop = False
        Me.BImageComboBoxEditAutomatickyPrecenovat.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditAutomatickyPrecenovat.Location = New System.Drawing.Point(580, 118)
        Me.BImageComboBoxEditAutomatickyPrecenovat.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditAutomatickyPrecenovat.Name = "BImageComboBoxEditAutomatickyPrecenovat"
        Me.BImageComboBoxEditAutomatickyPrecenovat.NoUpAndDown = True
        Me.BImageComboBoxEditAutomatickyPrecenovat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditAutomatickyPrecenovat.Size = New System.Drawing.Size(153, 20)
        Me.BImageComboBoxEditAutomatickyPrecenovat.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditAutomatickyPrecenovat.TabIndex = 153
        '
        'BCheckEditNieZlavy
        '
        Me.BCheckEditNieZlavy.EnterIndex = 0
        Me.BCheckEditNieZlavy.EnterStop = False
        Me.BCheckEditNieZlavy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNieZlavy.Location = New System.Drawing.Point(121, 118)
        Me.BCheckEditNieZlavy.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNieZlavy.Name = "BCheckEditNieZlavy"
        Me.BCheckEditNieZlavy.Properties.Caption = "Neuplatňovať zľavy"
        Me.BCheckEditNieZlavy.Size = New System.Drawing.Size(119, 20)
        Me.BCheckEditNieZlavy.StyleController = Me.BLayoutControl1
        Me.BCheckEditNieZlavy.TabIndex = 152
        '
        'BCheckEditLenPreEShop
        '
        Me.BCheckEditLenPreEShop.EnterIndex = 0
        Me.BCheckEditLenPreEShop.EnterStop = False
        Me.BCheckEditLenPreEShop.HodnotaAutomatickyPamatat = False
        Me.BCheckEditLenPreEShop.Location = New System.Drawing.Point(12, 118)
        Me.BCheckEditLenPreEShop.MenuManager = Me.BarManagerEdit
        Me.BCheckEditLenPreEShop.Name = "BCheckEditLenPreEShop"
        Me.BCheckEditLenPreEShop.Properties.Caption = "Len pre e-shop"
        Me.BCheckEditLenPreEShop.Size = New System.Drawing.Size(95, 20)
        Me.BCheckEditLenPreEShop.StyleController = Me.BLayoutControl1
        Me.BCheckEditLenPreEShop.TabIndex = 151
        '
        'BImageComboBoxEditDruh
        '
        Me.BImageComboBoxEditDruh.EnterIndex = 0
        Me.BImageComboBoxEditDruh.EnterStop = False
        Me.BImageComboBoxEditDruh.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruh.Location = New System.Drawing.Point(579, 36)
        Me.BImageComboBoxEditDruh.Name = "BImageComboBoxEditDruh"
        Me.BImageComboBoxEditDruh.NoUpAndDown = True
        Me.BImageComboBoxEditDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruh.Size = New System.Drawing.Size(154, 20)
        Me.BImageComboBoxEditDruh.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDruh.TabIndex = 111
        '
        'BCheckedComboBoxEditSklady
        '
        Me.BCheckedComboBoxEditSklady.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSklady.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSklady.Location = New System.Drawing.Point(579, 60)
        Me.BCheckedComboBoxEditSklady.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditSklady.Name = "BCheckedComboBoxEditSklady"
        Me.BCheckedComboBoxEditSklady.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSklady.NoUpAndDown = False
        Me.BCheckedComboBoxEditSklady.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSklady.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditSklady.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSklady.Size = New System.Drawing.Size(154, 20)
        Me.BCheckedComboBoxEditSklady.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditSklady.TabIndex = 110
        '
        'BImageComboBoxEditHladina
        '
        Me.BImageComboBoxEditHladina.EnterIndex = 0
        Me.BImageComboBoxEditHladina.EnterStop = False
        Me.BImageComboBoxEditHladina.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditHladina.Location = New System.Drawing.Point(334, 60)
        Me.BImageComboBoxEditHladina.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditHladina.Name = "BImageComboBoxEditHladina"
        Me.BImageComboBoxEditHladina.NoUpAndDown = True
        Me.BImageComboBoxEditHladina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditHladina.Size = New System.Drawing.Size(154, 20)
        Me.BImageComboBoxEditHladina.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditHladina.TabIndex = 108
        '
        'BLookUpEditXpcMena
        '
        Me.BLookUpEditXpcMena.DajLenPrezeranie = False
        Me.BLookUpEditXpcMena.EditValueObject = Nothing
        Me.BLookUpEditXpcMena.EnterIndex = 0
        Me.BLookUpEditXpcMena.EnterMoveNextControl = True
        Me.BLookUpEditXpcMena.EnterStop = False
        Me.BLookUpEditXpcMena.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcMena.Location = New System.Drawing.Point(89, 60)
        Me.BLookUpEditXpcMena.Name = "BLookUpEditXpcMena"
        Me.BLookUpEditXpcMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMena.NoUpAndDown = True
        Me.BLookUpEditXpcMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcMena.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcMena.Properties.NullText = "-"
        Me.BLookUpEditXpcMena.Size = New System.Drawing.Size(154, 20)
        Me.BLookUpEditXpcMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcMena.TabIndex = 107
        Me.BLookUpEditXpcMena.VypniTriBodkyTlacitka = True
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.Location = New System.Drawing.Point(579, 94)
        Me.BDateEditDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(154, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 18
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.Location = New System.Drawing.Point(334, 94)
        Me.BDateEditOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(154, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 17
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(89, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(644, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 15
        '
        'BImgComBoxEditUrcenieCennika
        '
        Me.BImgComBoxEditUrcenieCennika.EnterIndex = 0
        Me.BImgComBoxEditUrcenieCennika.EnterMoveNextControl = True
        Me.BImgComBoxEditUrcenieCennika.EnterStop = False
        Me.BImgComBoxEditUrcenieCennika.HodnotaAutomatickyPamatat = False
        Me.BImgComBoxEditUrcenieCennika.Location = New System.Drawing.Point(89, 36)
        Me.BImgComBoxEditUrcenieCennika.MenuManager = Me.BarManagerEdit
        Me.BImgComBoxEditUrcenieCennika.Name = "BImgComBoxEditUrcenieCennika"
        Me.BImgComBoxEditUrcenieCennika.NoUpAndDown = True
        Me.BImgComBoxEditUrcenieCennika.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImgComBoxEditUrcenieCennika.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImgComBoxEditUrcenieCennika.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImgComBoxEditUrcenieCennika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImgComBoxEditUrcenieCennika.Properties.NullText = "-"
        Me.BImgComBoxEditUrcenieCennika.Size = New System.Drawing.Size(154, 20)
        Me.BImgComBoxEditUrcenieCennika.StyleController = Me.BLayoutControl1
        Me.BImgComBoxEditUrcenieCennika.TabIndex = 13
        '
        'BImgComBoxEditTypCennika
        '
        Me.BImgComBoxEditTypCennika.EnterIndex = 0
        Me.BImgComBoxEditTypCennika.EnterMoveNextControl = True
        Me.BImgComBoxEditTypCennika.EnterStop = False
        Me.BImgComBoxEditTypCennika.HodnotaAutomatickyPamatat = False
        Me.BImgComBoxEditTypCennika.Location = New System.Drawing.Point(334, 36)
        Me.BImgComBoxEditTypCennika.MenuManager = Me.BarManagerEdit
        Me.BImgComBoxEditTypCennika.Name = "BImgComBoxEditTypCennika"
        Me.BImgComBoxEditTypCennika.NoUpAndDown = True
        Me.BImgComBoxEditTypCennika.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImgComBoxEditTypCennika.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImgComBoxEditTypCennika.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImgComBoxEditTypCennika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImgComBoxEditTypCennika.Properties.NullText = "-"
        Me.BImgComBoxEditTypCennika.Size = New System.Drawing.Size(154, 20)
        Me.BImgComBoxEditTypCennika.StyleController = Me.BLayoutControl1
        Me.BImgComBoxEditTypCennika.TabIndex = 12
        '
        'BImgComBoxEditPlatnost
        '
        Me.BImgComBoxEditPlatnost.EnterIndex = 0
        Me.BImgComBoxEditPlatnost.EnterMoveNextControl = True
        Me.BImgComBoxEditPlatnost.EnterStop = False
        Me.BImgComBoxEditPlatnost.HodnotaAutomatickyPamatat = False
        Me.BImgComBoxEditPlatnost.Location = New System.Drawing.Point(89, 94)
        Me.BImgComBoxEditPlatnost.MenuManager = Me.BarManagerEdit
        Me.BImgComBoxEditPlatnost.Name = "BImgComBoxEditPlatnost"
        Me.BImgComBoxEditPlatnost.NoUpAndDown = True
        Me.BImgComBoxEditPlatnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImgComBoxEditPlatnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImgComBoxEditPlatnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImgComBoxEditPlatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImgComBoxEditPlatnost.Properties.NullText = "-"
        Me.BImgComBoxEditPlatnost.Size = New System.Drawing.Size(154, 20)
        Me.BImgComBoxEditPlatnost.StyleController = Me.BLayoutControl1
        Me.BImgComBoxEditPlatnost.TabIndex = 11
        '
        'UPanelGridPolozky
        '
        Me.UPanelGridPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozky.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozky.DataObjectType = Nothing
        Me.UPanelGridPolozky.DataSource = Nothing
        Me.UPanelGridPolozky.DataTypeCollection = Nothing
        Me.UPanelGridPolozky.DC_Postfix = ""
        Me.UPanelGridPolozky.ExportImport = False
        Me.UPanelGridPolozky.filteringUIContext = Nothing
        Me.UPanelGridPolozky.FormatColumnsDict = Nothing
        Me.UPanelGridPolozky.GridID = Nothing
        Me.UPanelGridPolozky.GridStatusBar = ObneDor.Fw.Win.GridStatusBarMod.Suma
        Me.UPanelGridPolozky.IsLinqDatasource = False
        Me.UPanelGridPolozky.jePrezeraciMod = False
        Me.UPanelGridPolozky.KontrolovatChybneSumare = False
        Me.UPanelGridPolozky.LinqIFSource = Nothing
        Me.UPanelGridPolozky.Location = New System.Drawing.Point(20, 209)
        Me.UPanelGridPolozky.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridPolozky.MaSumary = False
        Me.UPanelGridPolozky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozky.Name = "UPanelGridPolozky"
        Me.UPanelGridPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozky.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozky.NotSaveRestore = False
        Me.UPanelGridPolozky.oAplikaciaData = Nothing
        Me.UPanelGridPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridPolozky.ObdobiePanelu = Nothing
        Me.UPanelGridPolozky.Oid = ""
        Me.UPanelGridPolozky.oStlpceHelper = Nothing
        Me.UPanelGridPolozky.parentFrm = Nothing
        Me.UPanelGridPolozky.ParentPanel = Nothing
        Me.UPanelGridPolozky.PivotForm = Nothing
        Me.UPanelGridPolozky.PomObjectType = Nothing
        Me.UPanelGridPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozky.PriamaTlac = False
        Me.UPanelGridPolozky.QuickSearchEnabled = False
        Me.UPanelGridPolozky.repositoryCalcEditCenaBezDPH = Me.BRepositoryItemCalcEdit1
        Me.UPanelGridPolozky.repositoryCalcEditCenaDPH = Me.BRepositoryItemCalcEdit3
        Me.UPanelGridPolozky.RiadkovaEditacia = False
        Me.UPanelGridPolozky.RokVisible = False
        Me.UPanelGridPolozky.SchovavatTooBar = False
        Me.UPanelGridPolozky.SchovavatZalozku = False
        Me.UPanelGridPolozky.Size = New System.Drawing.Size(705, 147)
        Me.UPanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozky.StlpcePostFix = Nothing
        Me.UPanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozky.TabIndex = 10
        Me.UPanelGridPolozky.Uow = Nothing
        Me.UPanelGridPolozky.UseQuickSearch = True
        Me.UPanelGridPolozky.ZakazKopia = False
        Me.UPanelGridPolozky.ZobrazitBarNadpis = True
        '
        'UPanelGridPartneri
        '
        Me.UPanelGridPartneri.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPartneri.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPartneri.ChangeColumnsDict = Nothing
        Me.UPanelGridPartneri.DataObjectType = Nothing
        Me.UPanelGridPartneri.DataSource = Nothing
        Me.UPanelGridPartneri.DataTypeCollection = Nothing
        Me.UPanelGridPartneri.DC_Postfix = ""
        Me.UPanelGridPartneri.ExportImport = False
        Me.UPanelGridPartneri.filteringUIContext = Nothing
        Me.UPanelGridPartneri.FormatColumnsDict = Nothing
        Me.UPanelGridPartneri.GridID = Nothing
        Me.UPanelGridPartneri.GridStatusBar = ObneDor.Fw.Win.GridStatusBarMod.Suma
        Me.UPanelGridPartneri.IsLinqDatasource = False
        Me.UPanelGridPartneri.jePrezeraciMod = False
        Me.UPanelGridPartneri.KontrolovatChybneSumare = False
        Me.UPanelGridPartneri.LinqIFSource = Nothing
        Me.UPanelGridPartneri.Location = New System.Drawing.Point(20, 209)
        Me.UPanelGridPartneri.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridPartneri.MaSumary = False
        Me.UPanelGridPartneri.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPartneri.Name = "UPanelGridPartneri"
        Me.UPanelGridPartneri.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPartneri.NechcemNacitavatPohlady = False
        Me.UPanelGridPartneri.NechcemSpravuFiltrov = False
        Me.UPanelGridPartneri.NedavatMesiacDoTextu = False
        Me.UPanelGridPartneri.NotSaveRestore = False
        Me.UPanelGridPartneri.oAplikaciaData = Nothing
        Me.UPanelGridPartneri.oAplikaciaWin = Nothing
        Me.UPanelGridPartneri.ObdobiePanelu = Nothing
        Me.UPanelGridPartneri.Oid = ""
        Me.UPanelGridPartneri.oStlpceHelper = Nothing
        Me.UPanelGridPartneri.ParentPanel = Nothing
        Me.UPanelGridPartneri.PivotForm = Nothing
        Me.UPanelGridPartneri.PomObjectType = Nothing
        Me.UPanelGridPartneri.PovolDragDropNaPaneli = False
        Me.UPanelGridPartneri.PriamaTlac = False
        Me.UPanelGridPartneri.QuickSearchEnabled = False
        Me.UPanelGridPartneri.RiadkovaEditacia = False
        Me.UPanelGridPartneri.RokVisible = False
        Me.UPanelGridPartneri.SchovavatTooBar = False
        Me.UPanelGridPartneri.SchovavatZalozku = False
        Me.UPanelGridPartneri.Size = New System.Drawing.Size(705, 147)
        Me.UPanelGridPartneri.SpravcaRozlozeni = Nothing
        Me.UPanelGridPartneri.StlpcePostFix = Nothing
        Me.UPanelGridPartneri.StlpcePostFixPivot = Nothing
        Me.UPanelGridPartneri.TabIndex = 9
        Me.UPanelGridPartneri.Uow = Nothing
        Me.UPanelGridPartneri.UseQuickSearch = True
        Me.UPanelGridPartneri.ZakazKopia = False
        Me.UPanelGridPartneri.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.Mena, Me.EmptySpaceItem5, Me.EmptySpaceItem8, Me.LayoutControlItem7, Me.BLayoutControlItemHladina, Me.BLayoutControlItem2, Me.BLayoutControlItemDruhCeny, Me.BLayoutControlItemLenPreEShop, Me.LayoutControlItemZaciatok, Me.LayoutControlItemKoniec, Me.EmptySpaceItem3, Me.EmptySpaceItem10, Me.BEmptySpaceItem1, Me.BLayoutControlItemNieZlavy, Me.EmptySpaceItem1, Me.BLayoutControlItemAutomatickyPrecenovat, Me.EmptySpaceItem6, Me.BEmptySpaceItem2, Me.EmptySpaceItem11, Me.BEmptySpaceItem3, Me.layPrioritnyPreTrvaleObj, Me.BLayoutControlItemPrirazky})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(745, 376)
        Me.Root.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 166)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(725, 190)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Položky"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(709, 151)
        Me.LayoutControlGroup3.Text = "Položky"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridPolozky
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(709, 151)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(709, 151)
        Me.LayoutControlGroup2.Text = "Obchodní partneri"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPartneri
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(709, 151)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 164)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(718, 2)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(718, 2)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(725, 2)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BImgComBoxEditPlatnost
        Me.LayoutControlItem6.CustomizationFormText = "Platnosť"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItem6.Text = "Platnosť"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImgComBoxEditUrcenieCennika
        Me.LayoutControlItem8.CustomizationFormText = "Určenie cenníka"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItem8.Text = "Určenie"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditNazov
        Me.LayoutControlItem9.CustomizationFormText = "Názov"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(725, 24)
        Me.LayoutControlItem9.Text = "Názov"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(72, 13)
        '
        'Mena
        '
        Me.Mena.Control = Me.BLookUpEditXpcMena
        Me.Mena.Location = New System.Drawing.Point(0, 48)
        Me.Mena.Name = "Mena"
        Me.Mena.Size = New System.Drawing.Size(235, 24)
        Me.Mena.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(725, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 154)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(725, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BImgComBoxEditTypCennika
        Me.LayoutControlItem7.CustomizationFormText = "Typ cenníka"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(245, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItem7.Text = "Typ"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemHladina
        '
        Me.BLayoutControlItemHladina.Control = Me.BImageComboBoxEditHladina
        Me.BLayoutControlItemHladina.Location = New System.Drawing.Point(245, 48)
        Me.BLayoutControlItemHladina.Name = "BLayoutControlItemHladina"
        Me.BLayoutControlItemHladina.Size = New System.Drawing.Size(235, 24)
        Me.BLayoutControlItemHladina.Text = "Platí pre cenu"
        Me.BLayoutControlItemHladina.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckedComboBoxEditSklady
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(490, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(235, 24)
        Me.BLayoutControlItem2.Text = "Platí pre sklady"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemDruhCeny
        '
        Me.BLayoutControlItemDruhCeny.Control = Me.BImageComboBoxEditDruh
        Me.BLayoutControlItemDruhCeny.Location = New System.Drawing.Point(490, 24)
        Me.BLayoutControlItemDruhCeny.Name = "BLayoutControlItemDruhCeny"
        Me.BLayoutControlItemDruhCeny.Size = New System.Drawing.Size(235, 24)
        Me.BLayoutControlItemDruhCeny.Text = "Druh ceny"
        Me.BLayoutControlItemDruhCeny.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemLenPreEShop
        '
        Me.BLayoutControlItemLenPreEShop.Control = Me.BCheckEditLenPreEShop
        Me.BLayoutControlItemLenPreEShop.CustomizationFormText = "Len pre e shop"
        Me.BLayoutControlItemLenPreEShop.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItemLenPreEShop.Name = "BLayoutControlItemLenPreEShop"
        Me.BLayoutControlItemLenPreEShop.Size = New System.Drawing.Size(99, 24)
        Me.BLayoutControlItemLenPreEShop.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLenPreEShop.TextVisible = False
        '
        'LayoutControlItemZaciatok
        '
        Me.LayoutControlItemZaciatok.Control = Me.BDateEditOd
        Me.LayoutControlItemZaciatok.Location = New System.Drawing.Point(245, 82)
        Me.LayoutControlItemZaciatok.MinSize = New System.Drawing.Size(134, 24)
        Me.LayoutControlItemZaciatok.Name = "LayoutControlItemZaciatok"
        Me.LayoutControlItemZaciatok.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItemZaciatok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemZaciatok.Text = "Začiatok"
        Me.LayoutControlItemZaciatok.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemKoniec
        '
        Me.LayoutControlItemKoniec.Control = Me.BDateEditDo
        Me.LayoutControlItemKoniec.Location = New System.Drawing.Point(490, 82)
        Me.LayoutControlItemKoniec.MinSize = New System.Drawing.Size(134, 24)
        Me.LayoutControlItemKoniec.Name = "LayoutControlItemKoniec"
        Me.LayoutControlItemKoniec.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItemKoniec.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemKoniec.Text = "Koniec"
        Me.LayoutControlItemKoniec.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(235, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(480, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(232, 106)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(13, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNieZlavy
        '
        Me.BLayoutControlItemNieZlavy.Control = Me.BCheckEditNieZlavy
        Me.BLayoutControlItemNieZlavy.Location = New System.Drawing.Point(109, 106)
        Me.BLayoutControlItemNieZlavy.Name = "BLayoutControlItemNieZlavy"
        Me.BLayoutControlItemNieZlavy.Size = New System.Drawing.Size(123, 24)
        Me.BLayoutControlItemNieZlavy.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNieZlavy.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(480, 82)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemAutomatickyPrecenovat
        '
        Me.BLayoutControlItemAutomatickyPrecenovat.Control = Me.BImageComboBoxEditAutomatickyPrecenovat
        Me.BLayoutControlItemAutomatickyPrecenovat.Location = New System.Drawing.Point(370, 106)
        Me.BLayoutControlItemAutomatickyPrecenovat.MaxSize = New System.Drawing.Size(0, 24)
        Me.BLayoutControlItemAutomatickyPrecenovat.MinSize = New System.Drawing.Size(252, 24)
        Me.BLayoutControlItemAutomatickyPrecenovat.Name = "BLayoutControlItemAutomatickyPrecenovat"
        Me.BLayoutControlItemAutomatickyPrecenovat.OptionsToolTip.ToolTip = "Preceňovanie platí iba zmene ceny na katalógu"
        Me.BLayoutControlItemAutomatickyPrecenovat.Size = New System.Drawing.Size(355, 24)
        Me.BLayoutControlItemAutomatickyPrecenovat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemAutomatickyPrecenovat.Text = "Automaticky preceňovať pri zmene ceny"
        Me.BLayoutControlItemAutomatickyPrecenovat.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemAutomatickyPrecenovat.TextSize = New System.Drawing.Size(193, 13)
        Me.BLayoutControlItemAutomatickyPrecenovat.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(99, 106)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(331, 106)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(39, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(235, 82)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(216, 130)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(509, 24)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'layPrioritnyPreTrvaleObj
        '
        Me.layPrioritnyPreTrvaleObj.Control = Me.BCheckEditPrioritnyPreTrvaleObj
        Me.layPrioritnyPreTrvaleObj.Location = New System.Drawing.Point(0, 130)
        Me.layPrioritnyPreTrvaleObj.Name = "layPrioritnyPreTrvaleObj"
        Me.layPrioritnyPreTrvaleObj.Size = New System.Drawing.Size(216, 24)
        Me.layPrioritnyPreTrvaleObj.Text = "Prioritný pre trvalé objednávky"
        Me.layPrioritnyPreTrvaleObj.TextSize = New System.Drawing.Size(0, 0)
        Me.layPrioritnyPreTrvaleObj.TextVisible = False
        '
        'BLayoutControlItemPrirazky
        '
        Me.BLayoutControlItemPrirazky.Control = Me.BCheckEditPriznak1
        Me.BLayoutControlItemPrirazky.Location = New System.Drawing.Point(245, 106)
        Me.BLayoutControlItemPrirazky.Name = "BLayoutControlItemPrirazky"
        Me.BLayoutControlItemPrirazky.Size = New System.Drawing.Size(86, 24)
        Me.BLayoutControlItemPrirazky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPrirazky.TextVisible = False
        '
        'EditCennik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(745, 442)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "EditCennik"
        Me.Text = "Definícia cenníka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrioritnyPreTrvaleObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditAutomatickyPrecenovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNieZlavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenPreEShop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditHladina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImgComBoxEditUrcenieCennika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImgComBoxEditTypCennika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImgComBoxEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Mena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHladina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLenPreEShop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZaciatok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKoniec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNieZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAutomatickyPrecenovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrioritnyPreTrvaleObj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrirazky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImgComBoxEditPlatnost As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImgComBoxEditUrcenieCennika As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImgComBoxEditTypCennika As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents UPanelGridPolozky As ObneDor.EcoSun.Win.Fenrevel.uPanelGridCennikPolozky
    Friend WithEvents UPanelGridPartneri As ObneDor.SelneRix.Win.Fenrevel.uPanelGridPartneri
    Friend WithEvents BRepositoryItemCalcEdit2 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BRepositoryItemCalcEdit1 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BRepositoryItemCalcEdit3 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemKoniec As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZaciatok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents Mena As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditHladina As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemHladina As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditSklady As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDruh As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemDruhCeny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditLenPreEShop As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemLenPreEShop As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNieZlavy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNieZlavy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditAutomatickyPrecenovat As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemAutomatickyPrecenovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditPrioritnyPreTrvaleObj As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents layPrioritnyPreTrvaleObj As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPriznak1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemPrirazky As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
