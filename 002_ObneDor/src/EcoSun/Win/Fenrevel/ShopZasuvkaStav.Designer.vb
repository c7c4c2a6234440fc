Namespace EcoSun.Win.Fenrevel
Partial Class ShopZasuvkaStav
    Inherits bXtraFormEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopZasuvkaStav))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditLenDnesne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonZatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonTlac = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem18 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem12 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem15 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem23 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem22 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataTrzbaP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataHotovostP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataPlatobneKartyP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataGastroListkyP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataPoukazkyP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataKuponyP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataTrzbaV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataHotovostV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataPlatobneKartyV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataGastroListkyV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataPoukazkyV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataKuponyV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem27 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem28 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem29 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataTrzbaC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataHotovostC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataPlatobneKartyC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataGastroListkyC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataPoukazkyC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataKuponyC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataVkladVyberV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataVkladVyberP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataVkladVyberC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem16 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataCelkomC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataZasuvkaC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataCelkomP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataCelkomV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataZasuvkaP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataZasuvkaV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemDenneData = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItemFiscalPredajeT = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalVkladyT = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalVkladyP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalPredajeP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalVkladyV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalPredajeV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalVkladyC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalPredajeC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemFiscalnaTlaciaren = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItemFiscalVyberyC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalVyberyT = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalVyberyP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalVyberyV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalUhradyFaC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalUhradyFaT = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalUhradyFaP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalUhradyFaV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalObratC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalObratT = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalObratP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemFiscalObratV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataCentoveVyrovnanieC = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem14 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataCentoveVyrovnanieP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataCentoveVyrovnanieV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemLenDnesne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataQrKodyP = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataQrKodyV = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemDataQrKodyC = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditLenDnesne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataTrzbaP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataHotovostP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataPlatobneKartyP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataGastroListkyP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataPoukazkyP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataKuponyP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataTrzbaV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataHotovostV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataPlatobneKartyV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataGastroListkyV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataPoukazkyV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataKuponyV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataTrzbaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataHotovostC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataPlatobneKartyC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataGastroListkyC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataPoukazkyC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataKuponyC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataVkladVyberV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataVkladVyberP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataVkladVyberC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataCelkomC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataZasuvkaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataCelkomP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataCelkomV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataZasuvkaP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataZasuvkaV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDenneData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalPredajeT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalVkladyT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalVkladyP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalPredajeP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalVkladyV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalPredajeV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalVkladyC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalPredajeC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemFiscalnaTlaciaren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalVyberyC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalVyberyT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalVyberyP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalVyberyV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalUhradyFaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalUhradyFaT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalUhradyFaP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalUhradyFaV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalObratC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalObratT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalObratP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemFiscalObratV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataCentoveVyrovnanieC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataCentoveVyrovnanieP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataCentoveVyrovnanieV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLenDnesne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataQrKodyP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataQrKodyV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemDataQrKodyC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditLenDnesne)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZatvorit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTlac)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(714, 140, 579, 651))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsFocus.EnableAutoTabOrder = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(435, 657)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditLenDnesne
        '
        Me.BCheckEditLenDnesne.EditValue = True
        Me.BCheckEditLenDnesne.EnterIndex = 0
        Me.BCheckEditLenDnesne.EnterStop = False
        Me.BCheckEditLenDnesne.HodnotaAutomatickyPamatat = True
        Me.BCheckEditLenDnesne.Location = New System.Drawing.Point(12, 623)
        Me.BCheckEditLenDnesne.Name = "BCheckEditLenDnesne"
        Me.BCheckEditLenDnesne.Properties.Caption = "Zobraziť len dnešné"
        Me.BCheckEditLenDnesne.Size = New System.Drawing.Size(219, 20)
        Me.BCheckEditLenDnesne.StyleController = Me.BLayoutControlMain
        Me.BCheckEditLenDnesne.TabIndex = 2
        '
        'BSimpleButtonZatvorit
        '
        Me.BSimpleButtonZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZatvorit.EnterIndex = 0
        Me.BSimpleButtonZatvorit.EnterMoveNextControl = False
        Me.BSimpleButtonZatvorit.EnterStop = False
        Me.BSimpleButtonZatvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZatvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZatvorit.Location = New System.Drawing.Point(347, 623)
        Me.BSimpleButtonZatvorit.Name = "BSimpleButtonZatvorit"
        Me.BSimpleButtonZatvorit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZatvorit.Size = New System.Drawing.Size(76, 22)
        Me.BSimpleButtonZatvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZatvorit.TabIndex = 1
        Me.BSimpleButtonZatvorit.Text = "Zatvoriť"
        '
        'BSimpleButtonTlac
        '
        Me.BSimpleButtonTlac.EnterIndex = 0
        Me.BSimpleButtonTlac.EnterMoveNextControl = False
        Me.BSimpleButtonTlac.EnterStop = False
        Me.BSimpleButtonTlac.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTlac.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTlac.Location = New System.Drawing.Point(235, 623)
        Me.BSimpleButtonTlac.Name = "BSimpleButtonTlac"
        Me.BSimpleButtonTlac.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTlac.Size = New System.Drawing.Size(108, 22)
        Me.BSimpleButtonTlac.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonTlac.TabIndex = 0
        Me.BSimpleButtonTlac.Text = "Tlač"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem8, Me.EmptySpaceItem10, Me.EmptySpaceItem18, Me.EmptySpaceItem12, Me.EmptySpaceItem15, Me.EmptySpaceItem23, Me.EmptySpaceItem22, Me.EmptySpaceItemDataTrzbaP, Me.EmptySpaceItemDataHotovostP, Me.EmptySpaceItemDataPlatobneKartyP, Me.EmptySpaceItemDataGastroListkyP, Me.EmptySpaceItemDataPoukazkyP, Me.EmptySpaceItemDataKuponyP, Me.EmptySpaceItemDataTrzbaV, Me.EmptySpaceItemDataHotovostV, Me.EmptySpaceItemDataPlatobneKartyV, Me.EmptySpaceItemDataGastroListkyV, Me.EmptySpaceItemDataPoukazkyV, Me.EmptySpaceItemDataKuponyV, Me.EmptySpaceItem27, Me.EmptySpaceItem28, Me.EmptySpaceItem29, Me.EmptySpaceItem1, Me.EmptySpaceItemDataTrzbaC, Me.EmptySpaceItemDataHotovostC, Me.EmptySpaceItemDataPlatobneKartyC, Me.EmptySpaceItemDataGastroListkyC, Me.EmptySpaceItemDataPoukazkyC, Me.EmptySpaceItemDataKuponyC, Me.EmptySpaceItem5, Me.EmptySpaceItemDataVkladVyberV, Me.EmptySpaceItemDataVkladVyberP, Me.EmptySpaceItemDataVkladVyberC, Me.EmptySpaceItem16, Me.EmptySpaceItemDataCelkomC, Me.EmptySpaceItem7, Me.EmptySpaceItemDataZasuvkaC, Me.EmptySpaceItemDataCelkomP, Me.EmptySpaceItemDataCelkomV, Me.EmptySpaceItemDataZasuvkaP, Me.EmptySpaceItemDataZasuvkaV, Me.SimpleLabelItemDenneData, Me.EmptySpaceItemFiscalPredajeT, Me.EmptySpaceItemFiscalVkladyT, Me.EmptySpaceItemFiscalVkladyP, Me.EmptySpaceItemFiscalPredajeP, Me.EmptySpaceItemFiscalVkladyV, Me.EmptySpaceItemFiscalPredajeV, Me.EmptySpaceItemFiscalVkladyC, Me.EmptySpaceItemFiscalPredajeC, Me.SimpleLabelItemFiscalnaTlaciaren, Me.EmptySpaceItemFiscalVyberyC, Me.EmptySpaceItemFiscalVyberyT, Me.EmptySpaceItemFiscalVyberyP, Me.EmptySpaceItemFiscalVyberyV, Me.EmptySpaceItemFiscalUhradyFaC, Me.EmptySpaceItemFiscalUhradyFaT, Me.EmptySpaceItemFiscalUhradyFaP, Me.EmptySpaceItemFiscalUhradyFaV, Me.EmptySpaceItemFiscalObratC, Me.EmptySpaceItemFiscalObratT, Me.EmptySpaceItemFiscalObratP, Me.EmptySpaceItemFiscalObratV, Me.EmptySpaceItemDataCentoveVyrovnanieC, Me.EmptySpaceItem14, Me.EmptySpaceItemDataCentoveVyrovnanieP, Me.EmptySpaceItemDataCentoveVyrovnanieV, Me.BLayoutControlItemLenDnesne, Me.EmptySpaceItem2, Me.BEmptySpaceItem1, Me.EmptySpaceItemDataQrKodyP, Me.EmptySpaceItemDataQrKodyV, Me.EmptySpaceItemDataQrKodyC})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(435, 657)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonZatvorit
        Me.LayoutControlItem1.CustomizationFormText = "Zatvoriť"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(335, 611)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(80, 26)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonTlac
        Me.LayoutControlItem2.CustomizationFormText = "Tlač"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(223, 611)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(112, 26)
        Me.LayoutControlItem2.Text = "LayoutControlItem1"
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 576)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(415, 35)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 58)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.Text = "Obrat"
        Me.EmptySpaceItem10.TextVisible = True
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 118)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.Text = "Hotovosť"
        Me.EmptySpaceItem18.TextVisible = True
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 148)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "Platobné karty"
        Me.EmptySpaceItem12.TextVisible = True
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 208)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "Gastro lístky"
        Me.EmptySpaceItem15.TextVisible = True
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(0, 238)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem23.Text = "Poukážky"
        Me.EmptySpaceItem23.TextVisible = True
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(0, 268)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem22.Text = "Kupóny"
        Me.EmptySpaceItem22.TextVisible = True
        '
        'EmptySpaceItemDataTrzbaP
        '
        Me.EmptySpaceItemDataTrzbaP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataTrzbaP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataTrzbaP.Location = New System.Drawing.Point(129, 58)
        Me.EmptySpaceItemDataTrzbaP.Name = "EmptySpaceItemDataTrzbaP"
        Me.EmptySpaceItemDataTrzbaP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataTrzbaP.Text = "0,00€"
        Me.EmptySpaceItemDataTrzbaP.TextVisible = True
        '
        'EmptySpaceItemDataHotovostP
        '
        Me.EmptySpaceItemDataHotovostP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataHotovostP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataHotovostP.Location = New System.Drawing.Point(129, 118)
        Me.EmptySpaceItemDataHotovostP.Name = "EmptySpaceItemDataHotovostP"
        Me.EmptySpaceItemDataHotovostP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataHotovostP.Text = "0,00€"
        Me.EmptySpaceItemDataHotovostP.TextVisible = True
        '
        'EmptySpaceItemDataPlatobneKartyP
        '
        Me.EmptySpaceItemDataPlatobneKartyP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataPlatobneKartyP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataPlatobneKartyP.Location = New System.Drawing.Point(129, 148)
        Me.EmptySpaceItemDataPlatobneKartyP.Name = "EmptySpaceItemDataPlatobneKartyP"
        Me.EmptySpaceItemDataPlatobneKartyP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataPlatobneKartyP.Text = "0,00€"
        Me.EmptySpaceItemDataPlatobneKartyP.TextVisible = True
        '
        'EmptySpaceItemDataGastroListkyP
        '
        Me.EmptySpaceItemDataGastroListkyP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataGastroListkyP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataGastroListkyP.Location = New System.Drawing.Point(129, 208)
        Me.EmptySpaceItemDataGastroListkyP.Name = "EmptySpaceItemDataGastroListkyP"
        Me.EmptySpaceItemDataGastroListkyP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataGastroListkyP.Text = "0,00€"
        Me.EmptySpaceItemDataGastroListkyP.TextVisible = True
        '
        'EmptySpaceItemDataPoukazkyP
        '
        Me.EmptySpaceItemDataPoukazkyP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataPoukazkyP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataPoukazkyP.Location = New System.Drawing.Point(129, 238)
        Me.EmptySpaceItemDataPoukazkyP.Name = "EmptySpaceItemDataPoukazkyP"
        Me.EmptySpaceItemDataPoukazkyP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataPoukazkyP.Text = "0,00€"
        Me.EmptySpaceItemDataPoukazkyP.TextVisible = True
        '
        'EmptySpaceItemDataKuponyP
        '
        Me.EmptySpaceItemDataKuponyP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataKuponyP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataKuponyP.Location = New System.Drawing.Point(129, 268)
        Me.EmptySpaceItemDataKuponyP.Name = "EmptySpaceItemDataKuponyP"
        Me.EmptySpaceItemDataKuponyP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataKuponyP.Text = "0,00€"
        Me.EmptySpaceItemDataKuponyP.TextVisible = True
        '
        'EmptySpaceItemDataTrzbaV
        '
        Me.EmptySpaceItemDataTrzbaV.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataTrzbaV.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataTrzbaV.Location = New System.Drawing.Point(223, 58)
        Me.EmptySpaceItemDataTrzbaV.Name = "EmptySpaceItemDataTrzbaV"
        Me.EmptySpaceItemDataTrzbaV.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataTrzbaV.Text = "0,00€"
        Me.EmptySpaceItemDataTrzbaV.TextVisible = True
        '
        'EmptySpaceItemDataHotovostV
        '
        Me.EmptySpaceItemDataHotovostV.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataHotovostV.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataHotovostV.Location = New System.Drawing.Point(223, 118)
        Me.EmptySpaceItemDataHotovostV.Name = "EmptySpaceItemDataHotovostV"
        Me.EmptySpaceItemDataHotovostV.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataHotovostV.Text = "0,00€"
        Me.EmptySpaceItemDataHotovostV.TextVisible = True
        '
        'EmptySpaceItemDataPlatobneKartyV
        '
        Me.EmptySpaceItemDataPlatobneKartyV.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataPlatobneKartyV.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataPlatobneKartyV.Location = New System.Drawing.Point(223, 148)
        Me.EmptySpaceItemDataPlatobneKartyV.Name = "EmptySpaceItemDataPlatobneKartyV"
        Me.EmptySpaceItemDataPlatobneKartyV.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataPlatobneKartyV.Text = "0,00€"
        Me.EmptySpaceItemDataPlatobneKartyV.TextVisible = True
        '
        'EmptySpaceItemDataGastroListkyV
        '
        Me.EmptySpaceItemDataGastroListkyV.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataGastroListkyV.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataGastroListkyV.Location = New System.Drawing.Point(223, 208)
        Me.EmptySpaceItemDataGastroListkyV.Name = "EmptySpaceItemDataGastroListkyV"
        Me.EmptySpaceItemDataGastroListkyV.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataGastroListkyV.Text = "0,00€"
        Me.EmptySpaceItemDataGastroListkyV.TextVisible = True
        '
        'EmptySpaceItemDataPoukazkyV
        '
        Me.EmptySpaceItemDataPoukazkyV.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataPoukazkyV.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataPoukazkyV.Location = New System.Drawing.Point(223, 238)
        Me.EmptySpaceItemDataPoukazkyV.Name = "EmptySpaceItemDataPoukazkyV"
        Me.EmptySpaceItemDataPoukazkyV.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataPoukazkyV.Text = "0,00€"
        Me.EmptySpaceItemDataPoukazkyV.TextVisible = True
        '
        'EmptySpaceItemDataKuponyV
        '
        Me.EmptySpaceItemDataKuponyV.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataKuponyV.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataKuponyV.Location = New System.Drawing.Point(223, 268)
        Me.EmptySpaceItemDataKuponyV.Name = "EmptySpaceItemDataKuponyV"
        Me.EmptySpaceItemDataKuponyV.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataKuponyV.Text = "0,00€"
        Me.EmptySpaceItemDataKuponyV.TextVisible = True
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem27.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(129, 28)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItem27.Text = "Príjem"
        Me.EmptySpaceItem27.TextVisible = True
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(0, 28)
        Me.EmptySpaceItem28.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem28.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem29
        '
        Me.EmptySpaceItem29.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem29.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(223, 28)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItem29.Text = "Výdaj"
        Me.EmptySpaceItem29.TextVisible = True
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(317, 28)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItem1.Text = "Celkom"
        Me.EmptySpaceItem1.TextVisible = True
        '
        'EmptySpaceItemDataTrzbaC
        '
        Me.EmptySpaceItemDataTrzbaC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataTrzbaC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataTrzbaC.Location = New System.Drawing.Point(317, 58)
        Me.EmptySpaceItemDataTrzbaC.Name = "EmptySpaceItemDataTrzbaC"
        Me.EmptySpaceItemDataTrzbaC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataTrzbaC.Text = "0,00€"
        Me.EmptySpaceItemDataTrzbaC.TextVisible = True
        '
        'EmptySpaceItemDataHotovostC
        '
        Me.EmptySpaceItemDataHotovostC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataHotovostC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataHotovostC.Location = New System.Drawing.Point(317, 118)
        Me.EmptySpaceItemDataHotovostC.Name = "EmptySpaceItemDataHotovostC"
        Me.EmptySpaceItemDataHotovostC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataHotovostC.Text = "0,00€"
        Me.EmptySpaceItemDataHotovostC.TextVisible = True
        '
        'EmptySpaceItemDataPlatobneKartyC
        '
        Me.EmptySpaceItemDataPlatobneKartyC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataPlatobneKartyC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataPlatobneKartyC.Location = New System.Drawing.Point(317, 148)
        Me.EmptySpaceItemDataPlatobneKartyC.Name = "EmptySpaceItemDataPlatobneKartyC"
        Me.EmptySpaceItemDataPlatobneKartyC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataPlatobneKartyC.Text = "0,00€"
        Me.EmptySpaceItemDataPlatobneKartyC.TextVisible = True
        '
        'EmptySpaceItemDataGastroListkyC
        '
        Me.EmptySpaceItemDataGastroListkyC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataGastroListkyC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataGastroListkyC.Location = New System.Drawing.Point(317, 208)
        Me.EmptySpaceItemDataGastroListkyC.Name = "EmptySpaceItemDataGastroListkyC"
        Me.EmptySpaceItemDataGastroListkyC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataGastroListkyC.Text = "0,00€"
        Me.EmptySpaceItemDataGastroListkyC.TextVisible = True
        '
        'EmptySpaceItemDataPoukazkyC
        '
        Me.EmptySpaceItemDataPoukazkyC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataPoukazkyC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataPoukazkyC.Location = New System.Drawing.Point(317, 238)
        Me.EmptySpaceItemDataPoukazkyC.Name = "EmptySpaceItemDataPoukazkyC"
        Me.EmptySpaceItemDataPoukazkyC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataPoukazkyC.Text = "0,00€"
        Me.EmptySpaceItemDataPoukazkyC.TextVisible = True
        '
        'EmptySpaceItemDataKuponyC
        '
        Me.EmptySpaceItemDataKuponyC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataKuponyC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataKuponyC.Location = New System.Drawing.Point(317, 268)
        Me.EmptySpaceItemDataKuponyC.Name = "EmptySpaceItemDataKuponyC"
        Me.EmptySpaceItemDataKuponyC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataKuponyC.Text = "0,00€"
        Me.EmptySpaceItemDataKuponyC.TextVisible = True
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 88)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "Vklady a výbery"
        Me.EmptySpaceItem5.TextVisible = True
        '
        'EmptySpaceItemDataVkladVyberV
        '
        Me.EmptySpaceItemDataVkladVyberV.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataVkladVyberV.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataVkladVyberV.Location = New System.Drawing.Point(223, 88)
        Me.EmptySpaceItemDataVkladVyberV.Name = "EmptySpaceItemDataVkladVyberV"
        Me.EmptySpaceItemDataVkladVyberV.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataVkladVyberV.Text = "0,00€"
        Me.EmptySpaceItemDataVkladVyberV.TextVisible = True
        '
        'EmptySpaceItemDataVkladVyberP
        '
        Me.EmptySpaceItemDataVkladVyberP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataVkladVyberP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataVkladVyberP.Location = New System.Drawing.Point(129, 88)
        Me.EmptySpaceItemDataVkladVyberP.Name = "EmptySpaceItemDataVkladVyberP"
        Me.EmptySpaceItemDataVkladVyberP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataVkladVyberP.Text = "0,00€"
        Me.EmptySpaceItemDataVkladVyberP.TextVisible = True
        '
        'EmptySpaceItemDataVkladVyberC
        '
        Me.EmptySpaceItemDataVkladVyberC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataVkladVyberC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataVkladVyberC.Location = New System.Drawing.Point(317, 88)
        Me.EmptySpaceItemDataVkladVyberC.Name = "EmptySpaceItemDataVkladVyberC"
        Me.EmptySpaceItemDataVkladVyberC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataVkladVyberC.Text = "0,00€"
        Me.EmptySpaceItemDataVkladVyberC.TextVisible = True
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 328)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.Text = "Obrat + vklady a výbery"
        Me.EmptySpaceItem16.TextVisible = True
        '
        'EmptySpaceItemDataCelkomC
        '
        Me.EmptySpaceItemDataCelkomC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataCelkomC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataCelkomC.Location = New System.Drawing.Point(317, 328)
        Me.EmptySpaceItemDataCelkomC.MinSize = New System.Drawing.Size(50, 25)
        Me.EmptySpaceItemDataCelkomC.Name = "EmptySpaceItemDataCelkomC"
        Me.EmptySpaceItemDataCelkomC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataCelkomC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemDataCelkomC.Text = "0,00€"
        Me.EmptySpaceItemDataCelkomC.TextVisible = True
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.EmptySpaceItem7.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 358)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "Hotovosť v zásuvke"
        Me.EmptySpaceItem7.TextVisible = True
        '
        'EmptySpaceItemDataZasuvkaC
        '
        Me.EmptySpaceItemDataZasuvkaC.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.EmptySpaceItemDataZasuvkaC.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItemDataZasuvkaC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataZasuvkaC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataZasuvkaC.Location = New System.Drawing.Point(317, 358)
        Me.EmptySpaceItemDataZasuvkaC.MinSize = New System.Drawing.Size(50, 25)
        Me.EmptySpaceItemDataZasuvkaC.Name = "EmptySpaceItemDataZasuvkaC"
        Me.EmptySpaceItemDataZasuvkaC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataZasuvkaC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemDataZasuvkaC.Text = "0,00€"
        Me.EmptySpaceItemDataZasuvkaC.TextVisible = True
        '
        'EmptySpaceItemDataCelkomP
        '
        Me.EmptySpaceItemDataCelkomP.Location = New System.Drawing.Point(129, 328)
        Me.EmptySpaceItemDataCelkomP.Name = "EmptySpaceItemDataCelkomP"
        Me.EmptySpaceItemDataCelkomP.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemDataCelkomV
        '
        Me.EmptySpaceItemDataCelkomV.Location = New System.Drawing.Point(223, 328)
        Me.EmptySpaceItemDataCelkomV.Name = "EmptySpaceItemDataCelkomV"
        Me.EmptySpaceItemDataCelkomV.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemDataZasuvkaP
        '
        Me.EmptySpaceItemDataZasuvkaP.Location = New System.Drawing.Point(129, 358)
        Me.EmptySpaceItemDataZasuvkaP.Name = "EmptySpaceItemDataZasuvkaP"
        Me.EmptySpaceItemDataZasuvkaP.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemDataZasuvkaV
        '
        Me.EmptySpaceItemDataZasuvkaV.Location = New System.Drawing.Point(223, 358)
        Me.EmptySpaceItemDataZasuvkaV.Name = "EmptySpaceItemDataZasuvkaV"
        Me.EmptySpaceItemDataZasuvkaV.Size = New System.Drawing.Size(94, 30)
        '
        'SimpleLabelItemDenneData
        '
        Me.SimpleLabelItemDenneData.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemDenneData.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDenneData.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemDenneData.Name = "SimpleLabelItemDenneData"
        Me.SimpleLabelItemDenneData.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItemDenneData.Size = New System.Drawing.Size(415, 28)
        Me.SimpleLabelItemDenneData.Text = "Dáta od poslednej uzávierky"
        Me.SimpleLabelItemDenneData.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemDenneData.TextSize = New System.Drawing.Size(161, 13)
        '
        'EmptySpaceItemFiscalPredajeT
        '
        Me.EmptySpaceItemFiscalPredajeT.Location = New System.Drawing.Point(0, 426)
        Me.EmptySpaceItemFiscalPredajeT.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalPredajeT.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalPredajeT.Name = "EmptySpaceItemFiscalPredajeT"
        Me.EmptySpaceItemFiscalPredajeT.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalPredajeT.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemFiscalPredajeT.Text = "Predaje"
        Me.EmptySpaceItemFiscalPredajeT.TextVisible = True
        '
        'EmptySpaceItemFiscalVkladyT
        '
        Me.EmptySpaceItemFiscalVkladyT.Location = New System.Drawing.Point(0, 456)
        Me.EmptySpaceItemFiscalVkladyT.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalVkladyT.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalVkladyT.Name = "EmptySpaceItemFiscalVkladyT"
        Me.EmptySpaceItemFiscalVkladyT.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalVkladyT.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemFiscalVkladyT.Text = "Vklady"
        Me.EmptySpaceItemFiscalVkladyT.TextVisible = True
        '
        'EmptySpaceItemFiscalVkladyP
        '
        Me.EmptySpaceItemFiscalVkladyP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemFiscalVkladyP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemFiscalVkladyP.Location = New System.Drawing.Point(129, 456)
        Me.EmptySpaceItemFiscalVkladyP.Name = "EmptySpaceItemFiscalVkladyP"
        Me.EmptySpaceItemFiscalVkladyP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemFiscalVkladyP.Text = "0,00€"
        '
        'EmptySpaceItemFiscalPredajeP
        '
        Me.EmptySpaceItemFiscalPredajeP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemFiscalPredajeP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemFiscalPredajeP.Location = New System.Drawing.Point(129, 426)
        Me.EmptySpaceItemFiscalPredajeP.Name = "EmptySpaceItemFiscalPredajeP"
        Me.EmptySpaceItemFiscalPredajeP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemFiscalPredajeP.Text = "0,00€"
        '
        'EmptySpaceItemFiscalVkladyV
        '
        Me.EmptySpaceItemFiscalVkladyV.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemFiscalVkladyV.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemFiscalVkladyV.Location = New System.Drawing.Point(223, 456)
        Me.EmptySpaceItemFiscalVkladyV.Name = "EmptySpaceItemFiscalVkladyV"
        Me.EmptySpaceItemFiscalVkladyV.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemFiscalPredajeV
        '
        Me.EmptySpaceItemFiscalPredajeV.Location = New System.Drawing.Point(223, 426)
        Me.EmptySpaceItemFiscalPredajeV.Name = "EmptySpaceItemFiscalPredajeV"
        Me.EmptySpaceItemFiscalPredajeV.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemFiscalVkladyC
        '
        Me.EmptySpaceItemFiscalVkladyC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemFiscalVkladyC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemFiscalVkladyC.Location = New System.Drawing.Point(317, 456)
        Me.EmptySpaceItemFiscalVkladyC.Name = "EmptySpaceItemFiscalVkladyC"
        Me.EmptySpaceItemFiscalVkladyC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemFiscalVkladyC.Text = "0,00€"
        Me.EmptySpaceItemFiscalVkladyC.TextVisible = True
        '
        'EmptySpaceItemFiscalPredajeC
        '
        Me.EmptySpaceItemFiscalPredajeC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemFiscalPredajeC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemFiscalPredajeC.Location = New System.Drawing.Point(317, 426)
        Me.EmptySpaceItemFiscalPredajeC.Name = "EmptySpaceItemFiscalPredajeC"
        Me.EmptySpaceItemFiscalPredajeC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemFiscalPredajeC.Text = "0,00€"
        Me.EmptySpaceItemFiscalPredajeC.TextVisible = True
        '
        'SimpleLabelItemFiscalnaTlaciaren
        '
        Me.SimpleLabelItemFiscalnaTlaciaren.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemFiscalnaTlaciaren.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemFiscalnaTlaciaren.Location = New System.Drawing.Point(0, 398)
        Me.SimpleLabelItemFiscalnaTlaciaren.Name = "SimpleLabelItemFiscalnaTlaciaren"
        Me.SimpleLabelItemFiscalnaTlaciaren.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItemFiscalnaTlaciaren.Size = New System.Drawing.Size(415, 28)
        Me.SimpleLabelItemFiscalnaTlaciaren.Text = "Aktuálny stav z fiškálneho modulu"
        Me.SimpleLabelItemFiscalnaTlaciaren.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemFiscalnaTlaciaren.TextSize = New System.Drawing.Size(194, 13)
        '
        'EmptySpaceItemFiscalVyberyC
        '
        Me.EmptySpaceItemFiscalVyberyC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemFiscalVyberyC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemFiscalVyberyC.Location = New System.Drawing.Point(317, 486)
        Me.EmptySpaceItemFiscalVyberyC.Name = "EmptySpaceItemFiscalVyberyC"
        Me.EmptySpaceItemFiscalVyberyC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemFiscalVyberyC.Text = "0,00€"
        Me.EmptySpaceItemFiscalVyberyC.TextVisible = True
        '
        'EmptySpaceItemFiscalVyberyT
        '
        Me.EmptySpaceItemFiscalVyberyT.Location = New System.Drawing.Point(0, 486)
        Me.EmptySpaceItemFiscalVyberyT.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalVyberyT.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalVyberyT.Name = "EmptySpaceItemFiscalVyberyT"
        Me.EmptySpaceItemFiscalVyberyT.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalVyberyT.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemFiscalVyberyT.Text = "Výbery"
        Me.EmptySpaceItemFiscalVyberyT.TextVisible = True
        '
        'EmptySpaceItemFiscalVyberyP
        '
        Me.EmptySpaceItemFiscalVyberyP.Location = New System.Drawing.Point(129, 486)
        Me.EmptySpaceItemFiscalVyberyP.Name = "EmptySpaceItemFiscalVyberyP"
        Me.EmptySpaceItemFiscalVyberyP.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemFiscalVyberyV
        '
        Me.EmptySpaceItemFiscalVyberyV.Location = New System.Drawing.Point(223, 486)
        Me.EmptySpaceItemFiscalVyberyV.Name = "EmptySpaceItemFiscalVyberyV"
        Me.EmptySpaceItemFiscalVyberyV.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemFiscalUhradyFaC
        '
        Me.EmptySpaceItemFiscalUhradyFaC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemFiscalUhradyFaC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemFiscalUhradyFaC.Location = New System.Drawing.Point(317, 516)
        Me.EmptySpaceItemFiscalUhradyFaC.Name = "EmptySpaceItemFiscalUhradyFaC"
        Me.EmptySpaceItemFiscalUhradyFaC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemFiscalUhradyFaC.Text = "0,00€"
        Me.EmptySpaceItemFiscalUhradyFaC.TextVisible = True
        '
        'EmptySpaceItemFiscalUhradyFaT
        '
        Me.EmptySpaceItemFiscalUhradyFaT.Location = New System.Drawing.Point(0, 516)
        Me.EmptySpaceItemFiscalUhradyFaT.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalUhradyFaT.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalUhradyFaT.Name = "EmptySpaceItemFiscalUhradyFaT"
        Me.EmptySpaceItemFiscalUhradyFaT.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalUhradyFaT.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemFiscalUhradyFaT.Text = "Úhrady faktúr"
        Me.EmptySpaceItemFiscalUhradyFaT.TextVisible = True
        '
        'EmptySpaceItemFiscalUhradyFaP
        '
        Me.EmptySpaceItemFiscalUhradyFaP.Location = New System.Drawing.Point(129, 516)
        Me.EmptySpaceItemFiscalUhradyFaP.Name = "EmptySpaceItemFiscalUhradyFaP"
        Me.EmptySpaceItemFiscalUhradyFaP.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemFiscalUhradyFaV
        '
        Me.EmptySpaceItemFiscalUhradyFaV.Location = New System.Drawing.Point(223, 516)
        Me.EmptySpaceItemFiscalUhradyFaV.Name = "EmptySpaceItemFiscalUhradyFaV"
        Me.EmptySpaceItemFiscalUhradyFaV.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemFiscalObratC
        '
        Me.EmptySpaceItemFiscalObratC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemFiscalObratC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemFiscalObratC.Location = New System.Drawing.Point(317, 546)
        Me.EmptySpaceItemFiscalObratC.Name = "EmptySpaceItemFiscalObratC"
        Me.EmptySpaceItemFiscalObratC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemFiscalObratC.Text = "0,00€"
        Me.EmptySpaceItemFiscalObratC.TextVisible = True
        '
        'EmptySpaceItemFiscalObratT
        '
        Me.EmptySpaceItemFiscalObratT.Location = New System.Drawing.Point(0, 546)
        Me.EmptySpaceItemFiscalObratT.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalObratT.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalObratT.Name = "EmptySpaceItemFiscalObratT"
        Me.EmptySpaceItemFiscalObratT.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItemFiscalObratT.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemFiscalObratT.Text = "PREDAJE CELKOM"
        Me.EmptySpaceItemFiscalObratT.TextVisible = True
        '
        'EmptySpaceItemFiscalObratP
        '
        Me.EmptySpaceItemFiscalObratP.Location = New System.Drawing.Point(129, 546)
        Me.EmptySpaceItemFiscalObratP.Name = "EmptySpaceItemFiscalObratP"
        Me.EmptySpaceItemFiscalObratP.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemFiscalObratV
        '
        Me.EmptySpaceItemFiscalObratV.Location = New System.Drawing.Point(223, 546)
        Me.EmptySpaceItemFiscalObratV.Name = "EmptySpaceItemFiscalObratV"
        Me.EmptySpaceItemFiscalObratV.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemDataCentoveVyrovnanieC
        '
        Me.EmptySpaceItemDataCentoveVyrovnanieC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataCentoveVyrovnanieC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataCentoveVyrovnanieC.Location = New System.Drawing.Point(317, 298)
        Me.EmptySpaceItemDataCentoveVyrovnanieC.Name = "EmptySpaceItemDataCentoveVyrovnanieC"
        Me.EmptySpaceItemDataCentoveVyrovnanieC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataCentoveVyrovnanieC.Text = "0,00€"
        Me.EmptySpaceItemDataCentoveVyrovnanieC.TextVisible = True
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 298)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(129, 30)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.Text = "Centové vyrovnanie"
        Me.EmptySpaceItem14.TextVisible = True
        '
        'EmptySpaceItemDataCentoveVyrovnanieP
        '
        Me.EmptySpaceItemDataCentoveVyrovnanieP.Location = New System.Drawing.Point(129, 298)
        Me.EmptySpaceItemDataCentoveVyrovnanieP.Name = "EmptySpaceItemDataCentoveVyrovnanieP"
        Me.EmptySpaceItemDataCentoveVyrovnanieP.Size = New System.Drawing.Size(94, 30)
        '
        'EmptySpaceItemDataCentoveVyrovnanieV
        '
        Me.EmptySpaceItemDataCentoveVyrovnanieV.Location = New System.Drawing.Point(223, 298)
        Me.EmptySpaceItemDataCentoveVyrovnanieV.Name = "EmptySpaceItemDataCentoveVyrovnanieV"
        Me.EmptySpaceItemDataCentoveVyrovnanieV.Size = New System.Drawing.Size(94, 30)
        '
        'BLayoutControlItemLenDnesne
        '
        Me.BLayoutControlItemLenDnesne.Control = Me.BCheckEditLenDnesne
        Me.BLayoutControlItemLenDnesne.Location = New System.Drawing.Point(0, 611)
        Me.BLayoutControlItemLenDnesne.Name = "BLayoutControlItemLenDnesne"
        Me.BLayoutControlItemLenDnesne.Size = New System.Drawing.Size(223, 26)
        Me.BLayoutControlItemLenDnesne.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 388)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(415, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 178)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(129, 30)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(129, 30)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(129, 30)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.Text = "QR kódy"
        Me.BEmptySpaceItem1.TextVisible = True
        '
        'EmptySpaceItemDataQrKodyP
        '
        Me.EmptySpaceItemDataQrKodyP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataQrKodyP.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataQrKodyP.Location = New System.Drawing.Point(129, 178)
        Me.EmptySpaceItemDataQrKodyP.Name = "EmptySpaceItemDataQrKodyP"
        Me.EmptySpaceItemDataQrKodyP.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataQrKodyP.Text = "0,00€"
        Me.EmptySpaceItemDataQrKodyP.TextVisible = True
        '
        'EmptySpaceItemDataQrKodyV
        '
        Me.EmptySpaceItemDataQrKodyV.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataQrKodyV.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataQrKodyV.Location = New System.Drawing.Point(223, 178)
        Me.EmptySpaceItemDataQrKodyV.Name = "EmptySpaceItemDataQrKodyV"
        Me.EmptySpaceItemDataQrKodyV.Size = New System.Drawing.Size(94, 30)
        Me.EmptySpaceItemDataQrKodyV.Text = "0,00€"
        Me.EmptySpaceItemDataQrKodyV.TextVisible = True
        '
        'EmptySpaceItemDataQrKodyC
        '
        Me.EmptySpaceItemDataQrKodyC.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemDataQrKodyC.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EmptySpaceItemDataQrKodyC.Location = New System.Drawing.Point(317, 178)
        Me.EmptySpaceItemDataQrKodyC.Name = "EmptySpaceItemDataQrKodyC"
        Me.EmptySpaceItemDataQrKodyC.Size = New System.Drawing.Size(98, 30)
        Me.EmptySpaceItemDataQrKodyC.Text = "0,00€"
        Me.EmptySpaceItemDataQrKodyC.TextVisible = True
        '
        'ShopZasuvkaStav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZatvorit
        Me.ClientSize = New System.Drawing.Size(435, 657)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ShopZasuvkaStav"
        Me.Text = "Stav pokladničnej zásuvky"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditLenDnesne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataTrzbaP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataHotovostP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataPlatobneKartyP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataGastroListkyP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataPoukazkyP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataKuponyP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataTrzbaV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataHotovostV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataPlatobneKartyV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataGastroListkyV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataPoukazkyV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataKuponyV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataTrzbaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataHotovostC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataPlatobneKartyC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataGastroListkyC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataPoukazkyC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataKuponyC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataVkladVyberV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataVkladVyberP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataVkladVyberC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataCelkomC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataZasuvkaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataCelkomP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataCelkomV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataZasuvkaP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataZasuvkaV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDenneData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalPredajeT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalVkladyT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalVkladyP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalPredajeP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalVkladyV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalPredajeV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalVkladyC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalPredajeC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemFiscalnaTlaciaren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalVyberyC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalVyberyT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalVyberyP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalVyberyV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalUhradyFaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalUhradyFaT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalUhradyFaP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalUhradyFaV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalObratC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalObratT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalObratP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemFiscalObratV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataCentoveVyrovnanieC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataCentoveVyrovnanieP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataCentoveVyrovnanieV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLenDnesne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataQrKodyP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataQrKodyV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemDataQrKodyC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
