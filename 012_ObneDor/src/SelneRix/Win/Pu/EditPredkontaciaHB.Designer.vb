Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPredkontaciaHB
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPredkontaciaHB))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditPreBanku = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditZlucitPolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditTextNaVypise = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVS = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPredkontaciaPU = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditSS = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKS = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdiVlastnyIBAN = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditProtiIBAN = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxKreditDebet = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditVSNaVypise = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemProtiIBAN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVlastnyIBAN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTextNaVypise = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPreBanku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemPredkontaciaPU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemVSNaVypise = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditPreBanku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZlucitPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTextNaVypise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPredkontaciaPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdiVlastnyIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditProtiIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxKreditDebet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVSNaVypise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemProtiIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVlastnyIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTextNaVypise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPreBanku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPredkontaciaPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVSNaVypise, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPreBanku)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZlucitPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTextNaVypise)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPredkontaciaPU)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdiVlastnyIBAN)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditProtiIBAN)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxKreditDebet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVSNaVypise)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemProtiIBAN, Me.LayoutControlItemVlastnyIBAN, Me.LayoutControlItemKS, Me.LayoutControlItemSS, Me.LayoutControlItemVS})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(582, 429, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditPreBanku
        '
        Me.BLookUpEditPreBanku.DajLenPrezeranie = False
        Me.BLookUpEditPreBanku.EditValueObject = Nothing
        Me.BLookUpEditPreBanku.EnterIndex = 0
        Me.BLookUpEditPreBanku.EnterStop = False
        Me.BLookUpEditPreBanku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPreBanku, "BLookUpEditPreBanku")
        Me.BLookUpEditPreBanku.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPreBanku.Name = "BLookUpEditPreBanku"
        Me.BLookUpEditPreBanku.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPreBanku.NoUpAndDown = True
        Me.BLookUpEditPreBanku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPreBanku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPreBanku.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPreBanku.VypniTriBodkyTlacitka = False
        '
        'BCheckEditZlucitPolozky
        '
        Me.BCheckEditZlucitPolozky.EnterIndex = 0
        Me.BCheckEditZlucitPolozky.EnterMoveNextControl = True
        Me.BCheckEditZlucitPolozky.EnterStop = False
        Me.BCheckEditZlucitPolozky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZlucitPolozky, "BCheckEditZlucitPolozky")
        Me.BCheckEditZlucitPolozky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZlucitPolozky.Name = "BCheckEditZlucitPolozky"
        Me.BCheckEditZlucitPolozky.Properties.Caption = resources.GetString("BCheckEditZlucitPolozky.Properties.Caption")
        Me.BCheckEditZlucitPolozky.StyleController = Me.BLayoutControl1
        '
        'BTextEditTextNaVypise
        '
        Me.BTextEditTextNaVypise.EnterIndex = 0
        Me.BTextEditTextNaVypise.EnterMoveNextControl = True
        Me.BTextEditTextNaVypise.EnterStop = False
        Me.BTextEditTextNaVypise.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTextNaVypise, "BTextEditTextNaVypise")
        Me.BTextEditTextNaVypise.MenuManager = Me.BarManagerEdit
        Me.BTextEditTextNaVypise.Name = "BTextEditTextNaVypise"
        Me.BTextEditTextNaVypise.NoUpAndDown = True
        Me.BTextEditTextNaVypise.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTextNaVypise.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTextNaVypise.ReadOnlyKeepNormalColors = True
        Me.BTextEditTextNaVypise.StyleController = Me.BLayoutControl1
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterMoveNextControl = True
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.MenuManager = Me.BarManagerEdit
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPredkontaciaPU
        '
        Me.BLookUpEditPredkontaciaPU.DajLenPrezeranie = False
        Me.BLookUpEditPredkontaciaPU.EditValueObject = Nothing
        Me.BLookUpEditPredkontaciaPU.EnterIndex = 0
        Me.BLookUpEditPredkontaciaPU.EnterMoveNextControl = True
        Me.BLookUpEditPredkontaciaPU.EnterStop = False
        Me.BLookUpEditPredkontaciaPU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPredkontaciaPU, "BLookUpEditPredkontaciaPU")
        Me.BLookUpEditPredkontaciaPU.Name = "BLookUpEditPredkontaciaPU"
        Me.BLookUpEditPredkontaciaPU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPredkontaciaPU.NoUpAndDown = True
        Me.BLookUpEditPredkontaciaPU.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPredkontaciaPU.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPredkontaciaPU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPredkontaciaPU.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPredkontaciaPU.Properties.NullText = resources.GetString("BLookUpEditPredkontaciaPU.Properties.NullText")
        Me.BLookUpEditPredkontaciaPU.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPredkontaciaPU.VypniTriBodkyTlacitka = False
        '
        'BTextEditSS
        '
        Me.BTextEditSS.EnterIndex = 0
        Me.BTextEditSS.EnterMoveNextControl = True
        Me.BTextEditSS.EnterStop = False
        Me.BTextEditSS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSS, "BTextEditSS")
        Me.BTextEditSS.Name = "BTextEditSS"
        Me.BTextEditSS.NoUpAndDown = True
        Me.BTextEditSS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSS.ReadOnlyKeepNormalColors = True
        Me.BTextEditSS.StyleController = Me.BLayoutControl1
        '
        'BTextEditKS
        '
        Me.BTextEditKS.EnterIndex = 0
        Me.BTextEditKS.EnterMoveNextControl = True
        Me.BTextEditKS.EnterStop = False
        Me.BTextEditKS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKS, "BTextEditKS")
        Me.BTextEditKS.Name = "BTextEditKS"
        Me.BTextEditKS.NoUpAndDown = True
        Me.BTextEditKS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKS.ReadOnlyKeepNormalColors = True
        Me.BTextEditKS.StyleController = Me.BLayoutControl1
        '
        'BTextEdiVlastnyIBAN
        '
        Me.BTextEdiVlastnyIBAN.EnterIndex = 0
        Me.BTextEdiVlastnyIBAN.EnterMoveNextControl = True
        Me.BTextEdiVlastnyIBAN.EnterStop = False
        Me.BTextEdiVlastnyIBAN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdiVlastnyIBAN, "BTextEdiVlastnyIBAN")
        Me.BTextEdiVlastnyIBAN.Name = "BTextEdiVlastnyIBAN"
        Me.BTextEdiVlastnyIBAN.NoUpAndDown = True
        Me.BTextEdiVlastnyIBAN.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdiVlastnyIBAN.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdiVlastnyIBAN.ReadOnlyKeepNormalColors = True
        Me.BTextEdiVlastnyIBAN.StyleController = Me.BLayoutControl1
        '
        'BTextEditProtiIBAN
        '
        Me.BTextEditProtiIBAN.EnterIndex = 0
        Me.BTextEditProtiIBAN.EnterMoveNextControl = True
        Me.BTextEditProtiIBAN.EnterStop = False
        Me.BTextEditProtiIBAN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditProtiIBAN, "BTextEditProtiIBAN")
        Me.BTextEditProtiIBAN.Name = "BTextEditProtiIBAN"
        Me.BTextEditProtiIBAN.NoUpAndDown = True
        Me.BTextEditProtiIBAN.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditProtiIBAN.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditProtiIBAN.ReadOnlyKeepNormalColors = True
        Me.BTextEditProtiIBAN.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxKreditDebet
        '
        Me.BImageComboBoxKreditDebet.EnterIndex = 0
        Me.BImageComboBoxKreditDebet.EnterMoveNextControl = True
        Me.BImageComboBoxKreditDebet.EnterStop = False
        Me.BImageComboBoxKreditDebet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxKreditDebet, "BImageComboBoxKreditDebet")
        Me.BImageComboBoxKreditDebet.Name = "BImageComboBoxKreditDebet"
        Me.BImageComboBoxKreditDebet.NoUpAndDown = True
        Me.BImageComboBoxKreditDebet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxKreditDebet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxKreditDebet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxKreditDebet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxKreditDebet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxKreditDebet.Properties.NullText = resources.GetString("BImageComboBoxKreditDebet.Properties.NullText")
        Me.BImageComboBoxKreditDebet.StyleController = Me.BLayoutControl1
        '
        'BTextEditVSNaVypise
        '
        Me.BTextEditVSNaVypise.EnterIndex = 0
        Me.BTextEditVSNaVypise.EnterMoveNextControl = True
        Me.BTextEditVSNaVypise.EnterStop = False
        Me.BTextEditVSNaVypise.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVSNaVypise, "BTextEditVSNaVypise")
        Me.BTextEditVSNaVypise.Name = "BTextEditVSNaVypise"
        Me.BTextEditVSNaVypise.NoUpAndDown = True
        Me.BTextEditVSNaVypise.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVSNaVypise.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVSNaVypise.ReadOnlyKeepNormalColors = True
        Me.BTextEditVSNaVypise.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemProtiIBAN
        '
        Me.LayoutControlItemProtiIBAN.Control = Me.BTextEditProtiIBAN
        resources.ApplyResources(Me.LayoutControlItemProtiIBAN, "LayoutControlItemProtiIBAN")
        Me.LayoutControlItemProtiIBAN.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItemProtiIBAN.Name = "LayoutControlItemProtiIBAN"
        Me.LayoutControlItemProtiIBAN.Size = New System.Drawing.Size(386, 27)
        Me.LayoutControlItemProtiIBAN.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemVlastnyIBAN
        '
        Me.LayoutControlItemVlastnyIBAN.Control = Me.BTextEdiVlastnyIBAN
        resources.ApplyResources(Me.LayoutControlItemVlastnyIBAN, "LayoutControlItemVlastnyIBAN")
        Me.LayoutControlItemVlastnyIBAN.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItemVlastnyIBAN.Name = "LayoutControlItemVlastnyIBAN"
        Me.LayoutControlItemVlastnyIBAN.Size = New System.Drawing.Size(386, 51)
        Me.LayoutControlItemVlastnyIBAN.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemKS
        '
        Me.LayoutControlItemKS.Control = Me.BTextEditKS
        resources.ApplyResources(Me.LayoutControlItemKS, "LayoutControlItemKS")
        Me.LayoutControlItemKS.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItemKS.Name = "LayoutControlItemKS"
        Me.LayoutControlItemKS.Size = New System.Drawing.Size(209, 75)
        Me.LayoutControlItemKS.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemSS
        '
        Me.LayoutControlItemSS.Control = Me.BTextEditSS
        resources.ApplyResources(Me.LayoutControlItemSS, "LayoutControlItemSS")
        Me.LayoutControlItemSS.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemSS.Name = "LayoutControlItemSS"
        Me.LayoutControlItemSS.Size = New System.Drawing.Size(209, 99)
        Me.LayoutControlItemSS.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlItemVS
        '
        Me.LayoutControlItemVS.Control = Me.BTextEditVS
        resources.ApplyResources(Me.LayoutControlItemVS, "LayoutControlItemVS")
        Me.LayoutControlItemVS.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemVS.Name = "LayoutControlItemVS"
        Me.LayoutControlItemVS.Size = New System.Drawing.Size(209, 123)
        Me.LayoutControlItemVS.TextSize = New System.Drawing.Size(71, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTextNaVypise, Me.LayoutControlItemPreBanku, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItemPredkontaciaPU, Me.EmptySpaceItem4, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.EmptySpaceItem5, Me.LayoutControlItemVSNaVypise})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(426, 235)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemTextNaVypise
        '
        Me.LayoutControlItemTextNaVypise.Control = Me.BTextEditTextNaVypise
        resources.ApplyResources(Me.LayoutControlItemTextNaVypise, "LayoutControlItemTextNaVypise")
        Me.LayoutControlItemTextNaVypise.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItemTextNaVypise.Name = "LayoutControlItemTextNaVypise"
        Me.LayoutControlItemTextNaVypise.Size = New System.Drawing.Size(406, 24)
        Me.LayoutControlItemTextNaVypise.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItemPreBanku
        '
        Me.LayoutControlItemPreBanku.Control = Me.BLookUpEditPreBanku
        Me.LayoutControlItemPreBanku.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItemPreBanku.Name = "LayoutControlItemPreBanku"
        Me.LayoutControlItemPreBanku.Size = New System.Drawing.Size(242, 24)
        resources.ApplyResources(Me.LayoutControlItemPreBanku, "LayoutControlItemPreBanku")
        Me.LayoutControlItemPreBanku.TextSize = New System.Drawing.Size(110, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(242, 117)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(164, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BImageComboBoxKreditDebet
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 117)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 199)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(406, 16)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditZlucitPolozky
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 175)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(406, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(242, 93)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(164, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPredkontaciaPU
        '
        Me.LayoutControlItemPredkontaciaPU.Control = Me.BLookUpEditPredkontaciaPU
        resources.ApplyResources(Me.LayoutControlItemPredkontaciaPU, "LayoutControlItemPredkontaciaPU")
        Me.LayoutControlItemPredkontaciaPU.Location = New System.Drawing.Point(0, 151)
        Me.LayoutControlItemPredkontaciaPU.Name = "LayoutControlItemPredkontaciaPU"
        Me.LayoutControlItemPredkontaciaPU.Size = New System.Drawing.Size(406, 24)
        Me.LayoutControlItemPredkontaciaPU.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemPredkontaciaPU.TextSize = New System.Drawing.Size(148, 13)
        Me.LayoutControlItemPredkontaciaPU.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 141)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(406, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(406, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(110, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 65)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(406, 17)
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(383, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 82)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 11)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 11)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(406, 11)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVSNaVypise
        '
        Me.LayoutControlItemVSNaVypise.Control = Me.BTextEditVSNaVypise
        resources.ApplyResources(Me.LayoutControlItemVSNaVypise, "LayoutControlItemVSNaVypise")
        Me.LayoutControlItemVSNaVypise.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItemVSNaVypise.Name = "LayoutControlItemVSNaVypise"
        Me.LayoutControlItemVSNaVypise.Size = New System.Drawing.Size(406, 24)
        Me.LayoutControlItemVSNaVypise.TextSize = New System.Drawing.Size(110, 13)
        '
        'EditPredkontaciaHB
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPredkontaciaHB"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditPreBanku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZlucitPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTextNaVypise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPredkontaciaPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdiVlastnyIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditProtiIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxKreditDebet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVSNaVypise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemProtiIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVlastnyIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTextNaVypise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPreBanku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPredkontaciaPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVSNaVypise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditVS As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVS As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTextNaVypise As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemTextNaVypise As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZlucitPolozky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPredkontaciaPU As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemPredkontaciaPU As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSS As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemSS As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKS As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKS As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdiVlastnyIBAN As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVlastnyIBAN As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditProtiIBAN As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemProtiIBAN As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPreBanku As Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemPreBanku As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxKreditDebet As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditVSNaVypise As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVSNaVypise As Fw.Win.bLayoutControlItem

End Class
End Namespace
