Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditUctZavDefiniciaDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUctZavDefiniciaDetail))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditManualne = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditFunkcia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BButtonEditUcet = New ObneDor.Fw.Win.bButtonEditEx()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditOdRiadku = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDoRiadku = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxStlpec = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxUplatnit = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditNapocet = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.layManualne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layNapocet = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCalcEditPercento = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayPercento = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditManualne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdRiadku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoRiadku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxStlpec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxUplatnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNapocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layManualne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNapocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPercento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayPercento, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditManualne)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditFunkcia)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdRiadku)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDoRiadku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxStlpec)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxUplatnit)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditNapocet)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercento)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layManualne})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(89, 452, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditManualne
        '
        Me.BCheckEditManualne.EnterIndex = 0
        Me.BCheckEditManualne.EnterStop = False
        Me.BCheckEditManualne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditManualne, "BCheckEditManualne")
        Me.BCheckEditManualne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditManualne.Name = "BCheckEditManualne"
        Me.BCheckEditManualne.Properties.Caption = resources.GetString("BCheckEditManualne.Properties.Caption")
        Me.BCheckEditManualne.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditFunkcia
        '
        Me.BLookUpEditFunkcia.EnterIndex = 0
        Me.BLookUpEditFunkcia.EnterMoveNextControl = True
        Me.BLookUpEditFunkcia.EnterStop = False
        Me.BLookUpEditFunkcia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditFunkcia, "BLookUpEditFunkcia")
        Me.BLookUpEditFunkcia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditFunkcia.Name = "BLookUpEditFunkcia"
        Me.BLookUpEditFunkcia.NoUpAndDown = True
        Me.BLookUpEditFunkcia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditFunkcia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditFunkcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditFunkcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditFunkcia.Properties.NullText = resources.GetString("BLookUpEditFunkcia.Properties.NullText")
        Me.BLookUpEditFunkcia.StyleController = Me.BLayoutControl1
        '
        'BButtonEditUcet
        '
        Me.BButtonEditUcet.EnterIndex = 0
        Me.BButtonEditUcet.EnterMoveNextControl = True
        Me.BButtonEditUcet.EnterStop = False
        Me.BButtonEditUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditUcet, "BButtonEditUcet")
        Me.BButtonEditUcet.Name = "BButtonEditUcet"
        Me.BButtonEditUcet.NoUpAndDown = True
        Me.BButtonEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BButtonEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BButtonEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditUcet.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterMoveNextControl = True
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHS, "BLookUpEditHS")
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHS.Properties.NullText = resources.GetString("BLookUpEditHS.Properties.NullText")
        Me.BLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'BCalcEditOdRiadku
        '
        Me.BCalcEditOdRiadku.EnterIndex = 0
        Me.BCalcEditOdRiadku.EnterStop = False
        Me.BCalcEditOdRiadku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdRiadku, "BCalcEditOdRiadku")
        Me.BCalcEditOdRiadku.Name = "BCalcEditOdRiadku"
        Me.BCalcEditOdRiadku.NemenitDisabledColor = False
        Me.BCalcEditOdRiadku.NezobrazovatKalkulacku = True
        Me.BCalcEditOdRiadku.NezobrazovatNulu = False
        Me.BCalcEditOdRiadku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdRiadku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdRiadku.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdRiadku.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDoRiadku
        '
        Me.BCalcEditDoRiadku.EnterIndex = 0
        Me.BCalcEditDoRiadku.EnterStop = False
        Me.BCalcEditDoRiadku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDoRiadku, "BCalcEditDoRiadku")
        Me.BCalcEditDoRiadku.Name = "BCalcEditDoRiadku"
        Me.BCalcEditDoRiadku.NemenitDisabledColor = False
        Me.BCalcEditDoRiadku.NezobrazovatKalkulacku = True
        Me.BCalcEditDoRiadku.NezobrazovatNulu = False
        Me.BCalcEditDoRiadku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDoRiadku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDoRiadku.StyleController = Me.BLayoutControl1
        Me.BCalcEditDoRiadku.ZobrazovatNulyZaDesCiarkou = False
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
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxStlpec
        '
        Me.BImageComboBoxStlpec.EnterIndex = 0
        Me.BImageComboBoxStlpec.EnterMoveNextControl = True
        Me.BImageComboBoxStlpec.EnterStop = False
        Me.BImageComboBoxStlpec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxStlpec, "BImageComboBoxStlpec")
        Me.BImageComboBoxStlpec.Name = "BImageComboBoxStlpec"
        Me.BImageComboBoxStlpec.NoUpAndDown = True
        Me.BImageComboBoxStlpec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxStlpec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxStlpec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxStlpec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxStlpec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxStlpec.Properties.NullText = resources.GetString("BImageComboBoxStlpec.Properties.NullText")
        Me.BImageComboBoxStlpec.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxUplatnit
        '
        Me.BImageComboBoxUplatnit.EnterIndex = 0
        Me.BImageComboBoxUplatnit.EnterMoveNextControl = True
        Me.BImageComboBoxUplatnit.EnterStop = False
        Me.BImageComboBoxUplatnit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxUplatnit, "BImageComboBoxUplatnit")
        Me.BImageComboBoxUplatnit.Name = "BImageComboBoxUplatnit"
        Me.BImageComboBoxUplatnit.NoUpAndDown = True
        Me.BImageComboBoxUplatnit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxUplatnit.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxUplatnit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxUplatnit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxUplatnit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxUplatnit.Properties.NullText = resources.GetString("BImageComboBoxUplatnit.Properties.NullText")
        Me.BImageComboBoxUplatnit.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditNapocet
        '
        Me.BLookUpEditNapocet.EnterIndex = 0
        Me.BLookUpEditNapocet.EnterMoveNextControl = True
        Me.BLookUpEditNapocet.EnterStop = False
        Me.BLookUpEditNapocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditNapocet, "BLookUpEditNapocet")
        Me.BLookUpEditNapocet.Name = "BLookUpEditNapocet"
        Me.BLookUpEditNapocet.NoUpAndDown = True
        Me.BLookUpEditNapocet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditNapocet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditNapocet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditNapocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditNapocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditNapocet.Properties.NullText = resources.GetString("BLookUpEditNapocet.Properties.NullText")
        Me.BLookUpEditNapocet.StyleController = Me.BLayoutControl1
        '
        'layManualne
        '
        Me.layManualne.Control = Me.BCheckEditManualne
        Me.layManualne.Location = New System.Drawing.Point(320, 82)
        Me.layManualne.Name = "layManualne"
        Me.layManualne.Size = New System.Drawing.Size(155, 24)
        Me.layManualne.TextSize = New System.Drawing.Size(0, 0)
        Me.layManualne.TextVisible = False
        Me.layManualne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem18, Me.LayoutControlItem16, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem4, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem8, Me.layNapocet, Me.EmptySpaceItem9, Me.LayPercento})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(537, 160)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BButtonEditUcet
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(156, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(166, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(150, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditOdRiadku
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(326, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(106, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditDoRiadku
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(442, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(75, 24)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(12, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(517, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(47, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditFunkcia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(166, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(150, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(517, 34)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(316, 48)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BImageComboBoxStlpec
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(156, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(156, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(316, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(432, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(156, 48)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxUplatnit
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(215, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(517, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(432, 82)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(85, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'layNapocet
        '
        Me.layNapocet.Control = Me.BLookUpEditNapocet
        resources.ApplyResources(Me.layNapocet, "layNapocet")
        Me.layNapocet.Location = New System.Drawing.Point(326, 48)
        Me.layNapocet.Name = "layNapocet"
        Me.layNapocet.Size = New System.Drawing.Size(191, 24)
        Me.layNapocet.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(316, 82)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCalcEditPercento
        '
        Me.BCalcEditPercento.EnterIndex = 0
        Me.BCalcEditPercento.EnterStop = False
        Me.BCalcEditPercento.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercento, "BCalcEditPercento")
        Me.BCalcEditPercento.Name = "BCalcEditPercento"
        Me.BCalcEditPercento.NemenitDisabledColor = False
        Me.BCalcEditPercento.NezobrazovatKalkulacku = True
        Me.BCalcEditPercento.NezobrazovatNulu = False
        Me.BCalcEditPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdRiadku1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercento.StyleController = Me.BLayoutControl1
        Me.BCalcEditPercento.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayPercento
        '
        Me.LayPercento.Control = Me.BCalcEditPercento
        resources.ApplyResources(Me.LayPercento, "LayPercento")
        Me.LayPercento.Location = New System.Drawing.Point(326, 82)
        Me.LayPercento.Name = "LayPercento"
        Me.LayPercento.Size = New System.Drawing.Size(106, 24)
        Me.LayPercento.TextSize = New System.Drawing.Size(47, 13)
        '
        'EditUctZavDefiniciaDetail
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUctZavDefiniciaDetail"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditManualne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdRiadku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoRiadku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxStlpec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxUplatnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNapocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layManualne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNapocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPercento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayPercento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLookUpEditFunkcia As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BButtonEditUcet As bButtonEditEx
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents BLookUpEditHS As bLookUpEditXpc
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents BCalcEditOdRiadku As bCalcEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BCalcEditDoRiadku As bCalcEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxStlpec As bImageComboBoxEdit
    Friend WithEvents BImageComboBoxUplatnit As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
    Friend WithEvents BLookUpEditNapocet As bImageComboBoxEdit
    Friend WithEvents layNapocet As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditManualne As bCheckEdit
    Friend WithEvents layManualne As bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPercento As bCalcEdit
    Friend WithEvents LayPercento As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
