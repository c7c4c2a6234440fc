<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDphPlnenie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDphPlnenie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.bMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditDruhPlnenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPV = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditTypDPH = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditSamozdanenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditSamozdanenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetDphPrvaZnizena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetDphZakladna = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXpcUcetDphDruhaZnizena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUcetPrvejZnizenejDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layUcetDruhejZnizenejDph = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.bMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhPlnenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSamozdanenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSamozdanenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetDphPrvaZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetDphZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcUcetDphDruhaZnizena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUcetPrvejZnizenejDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUcetDruhejZnizenejDph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.bMemoEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDruhPlnenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSamozdanenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditSamozdanenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcetDphPrvaZnizena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcetDphZakladna)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcUcetDphDruhaZnizena)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(660, 459, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'bMemoEditPopis
        '
        resources.ApplyResources(Me.bMemoEditPopis, "bMemoEditPopis")
        Me.bMemoEditPopis.MenuManager = Me.BarManagerEdit
        Me.bMemoEditPopis.Name = "bMemoEditPopis"
        Me.bMemoEditPopis.NoUpAndDown = False
        Me.bMemoEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditDruhPlnenia
        '
        Me.BTextEditDruhPlnenia.EnterIndex = 0
        Me.BTextEditDruhPlnenia.EnterMoveNextControl = True
        Me.BTextEditDruhPlnenia.EnterStop = False
        Me.BTextEditDruhPlnenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhPlnenia, "BTextEditDruhPlnenia")
        Me.BTextEditDruhPlnenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhPlnenia.Name = "BTextEditDruhPlnenia"
        Me.BTextEditDruhPlnenia.NoUpAndDown = True
        Me.BTextEditDruhPlnenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDruhPlnenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhPlnenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhPlnenia.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPV
        '
        Me.BLookUpEditPV.EnterIndex = 0
        Me.BLookUpEditPV.EnterMoveNextControl = True
        Me.BLookUpEditPV.EnterStop = False
        Me.BLookUpEditPV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPV, "BLookUpEditPV")
        Me.BLookUpEditPV.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPV.Name = "BLookUpEditPV"
        Me.BLookUpEditPV.NoUpAndDown = True
        Me.BLookUpEditPV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPV.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPV.Properties.NullText = resources.GetString("BLookUpEditPV.Properties.NullText")
        Me.BLookUpEditPV.StyleController = Me.BLayoutControl1
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditTypDPH
        '
        Me.BLookUpEditTypDPH.EnterIndex = 0
        Me.BLookUpEditTypDPH.EnterMoveNextControl = True
        Me.BLookUpEditTypDPH.EnterStop = False
        Me.BLookUpEditTypDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypDPH, "BLookUpEditTypDPH")
        Me.BLookUpEditTypDPH.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTypDPH.Name = "BLookUpEditTypDPH"
        Me.BLookUpEditTypDPH.NoUpAndDown = True
        Me.BLookUpEditTypDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypDPH.Properties.NullText = resources.GetString("BLookUpEditTypDPH.Properties.NullText")
        Me.BLookUpEditTypDPH.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSamozdanenie
        '
        Me.BCheckEditSamozdanenie.EnterIndex = 0
        Me.BCheckEditSamozdanenie.EnterStop = False
        Me.BCheckEditSamozdanenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSamozdanenie, "BCheckEditSamozdanenie")
        Me.BCheckEditSamozdanenie.Name = "BCheckEditSamozdanenie"
        Me.BCheckEditSamozdanenie.Properties.Caption = resources.GetString("BCheckEditSamozdanenie.Properties.Caption")
        Me.BCheckEditSamozdanenie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditSamozdanenie
        '
        Me.BLookUpEditSamozdanenie.DajLenPrezeranie = False
        Me.BLookUpEditSamozdanenie.EditValueObject = Nothing
        Me.BLookUpEditSamozdanenie.EnterIndex = 0
        Me.BLookUpEditSamozdanenie.EnterMoveNextControl = True
        Me.BLookUpEditSamozdanenie.EnterStop = False
        Me.BLookUpEditSamozdanenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditSamozdanenie, "BLookUpEditSamozdanenie")
        Me.BLookUpEditSamozdanenie.Name = "BLookUpEditSamozdanenie"
        Me.BLookUpEditSamozdanenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSamozdanenie.NoUpAndDown = True
        Me.BLookUpEditSamozdanenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditSamozdanenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditSamozdanenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditSamozdanenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditSamozdanenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditSamozdanenie.Properties.NullText = resources.GetString("BLookUpEditSamozdanenie.Properties.NullText")
        Me.BLookUpEditSamozdanenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditSamozdanenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcetDphPrvaZnizena
        '
        Me.BLookUpEditXpcUcetDphPrvaZnizena.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetDphPrvaZnizena.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetDphPrvaZnizena.EnterIndex = 0
        Me.BLookUpEditXpcUcetDphPrvaZnizena.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcetDphPrvaZnizena.EnterStop = False
        Me.BLookUpEditXpcUcetDphPrvaZnizena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcetDphPrvaZnizena, "BLookUpEditXpcUcetDphPrvaZnizena")
        Me.BLookUpEditXpcUcetDphPrvaZnizena.Name = "BLookUpEditXpcUcetDphPrvaZnizena"
        Me.BLookUpEditXpcUcetDphPrvaZnizena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetDphPrvaZnizena.NoUpAndDown = True
        Me.BLookUpEditXpcUcetDphPrvaZnizena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUcetDphPrvaZnizena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUcetDphPrvaZnizena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcetDphPrvaZnizena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcetDphPrvaZnizena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcetDphPrvaZnizena.Properties.NullText = resources.GetString("BLookUpEditXpcUcetDphPrvaZnizena.Properties.NullText")
        Me.BLookUpEditXpcUcetDphPrvaZnizena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcetDphPrvaZnizena.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcetDphZakladna
        '
        Me.BLookUpEditXpcUcetDphZakladna.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetDphZakladna.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetDphZakladna.EnterIndex = 0
        Me.BLookUpEditXpcUcetDphZakladna.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcetDphZakladna.EnterStop = False
        Me.BLookUpEditXpcUcetDphZakladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcetDphZakladna, "BLookUpEditXpcUcetDphZakladna")
        Me.BLookUpEditXpcUcetDphZakladna.Name = "BLookUpEditXpcUcetDphZakladna"
        Me.BLookUpEditXpcUcetDphZakladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetDphZakladna.NoUpAndDown = True
        Me.BLookUpEditXpcUcetDphZakladna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUcetDphZakladna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUcetDphZakladna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcetDphZakladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcetDphZakladna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcetDphZakladna.Properties.NullText = resources.GetString("BLookUpEditXpcUcetDphZakladna.Properties.NullText")
        Me.BLookUpEditXpcUcetDphZakladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcetDphZakladna.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcUcetDphDruhaZnizena
        '
        Me.BLookUpEditXpcUcetDphDruhaZnizena.DajLenPrezeranie = False
        Me.BLookUpEditXpcUcetDphDruhaZnizena.EditValueObject = Nothing
        Me.BLookUpEditXpcUcetDphDruhaZnizena.EnterIndex = 0
        Me.BLookUpEditXpcUcetDphDruhaZnizena.EnterMoveNextControl = True
        Me.BLookUpEditXpcUcetDphDruhaZnizena.EnterStop = False
        Me.BLookUpEditXpcUcetDphDruhaZnizena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcUcetDphDruhaZnizena, "BLookUpEditXpcUcetDphDruhaZnizena")
        Me.BLookUpEditXpcUcetDphDruhaZnizena.Name = "BLookUpEditXpcUcetDphDruhaZnizena"
        Me.BLookUpEditXpcUcetDphDruhaZnizena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcUcetDphDruhaZnizena.NoUpAndDown = True
        Me.BLookUpEditXpcUcetDphDruhaZnizena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcUcetDphDruhaZnizena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcUcetDphDruhaZnizena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcUcetDphDruhaZnizena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcUcetDphDruhaZnizena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcUcetDphDruhaZnizena.Properties.NullText = resources.GetString("BLookUpEditXpcUcetDphDruhaZnizena.Properties.NullText")
        Me.BLookUpEditXpcUcetDphDruhaZnizena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcUcetDphDruhaZnizena.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditDruhPlnenia
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(432, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.layUcetPrvejZnizenejDph, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.BEmptySpaceItem1, Me.layUcetDruhejZnizenejDph})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(452, 271)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditSamozdanenie
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 203)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'layUcetPrvejZnizenejDph
        '
        Me.layUcetPrvejZnizenejDph.Control = Me.BLookUpEditXpcUcetDphPrvaZnizena
        resources.ApplyResources(Me.layUcetPrvejZnizenejDph, "layUcetPrvejZnizenejDph")
        Me.layUcetPrvejZnizenejDph.Location = New System.Drawing.Point(209, 203)
        Me.layUcetPrvejZnizenejDph.Name = "layUcetPrvejZnizenejDph"
        Me.layUcetPrvejZnizenejDph.Size = New System.Drawing.Size(223, 24)
        Me.layUcetPrvejZnizenejDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layUcetPrvejZnizenejDph.TextSize = New System.Drawing.Size(115, 13)
        Me.layUcetPrvejZnizenejDph.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXpcUcetDphZakladna
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(209, 179)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(142, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(142, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(290, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.bMemoEditPopis
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(432, 114)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditSamozdanenie
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 179)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(190, 155)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(19, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(19, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(19, 96)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 138)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(432, 17)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditTypDPH
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(209, 155)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(223, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditPV
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(190, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(45, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 227)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(190, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layUcetDruhejZnizenejDph
        '
        Me.layUcetDruhejZnizenejDph.Control = Me.BLookUpEditXpcUcetDphDruhaZnizena
        resources.ApplyResources(Me.layUcetDruhejZnizenejDph, "layUcetDruhejZnizenejDph")
        Me.layUcetDruhejZnizenejDph.Location = New System.Drawing.Point(209, 227)
        Me.layUcetDruhejZnizenejDph.Name = "layUcetDruhejZnizenejDph"
        Me.layUcetDruhejZnizenejDph.Size = New System.Drawing.Size(223, 24)
        Me.layUcetDruhejZnizenejDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layUcetDruhejZnizenejDph.TextSize = New System.Drawing.Size(121, 13)
        Me.layUcetDruhejZnizenejDph.TextToControlDistance = 5
        '
        'BRepositoryItemCalcEdit1
        '
        Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
        '
        'BRepositoryItemCalcEdit2
        '
        Me.BRepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit2.Name = "BRepositoryItemCalcEdit2"
        '
        'EditDphPlnenie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDphPlnenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.bMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhPlnenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSamozdanenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSamozdanenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetDphPrvaZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetDphZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcUcetDphDruhaZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUcetPrvejZnizenejDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUcetDruhejZnizenejDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Global.ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Global.ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditTypDPH As Global.ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLookUpEditPV As Global.ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BTextEditDruhPlnenia As Global.ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKod As Global.ObneDor.Fw.Win.bTextEdit
    Friend WithEvents bMemoEditPopis As Global.ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BCheckEditSamozdanenie As Global.ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BRepositoryItemCalcEdit1 As Global.ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BRepositoryItemCalcEdit2 As Global.ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BLookUpEditSamozdanenie As Global.ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem10 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Global.ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcUcetDphPrvaZnizena As Global.ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layUcetPrvejZnizenejDph As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcUcetDphZakladna As Global.ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem3 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Global.ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Global.ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Global.ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As Global.ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcUcetDphDruhaZnizena As Global.ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents layUcetDruhejZnizenejDph As Global.ObneDor.Fw.Win.bLayoutControlItem

End Class
