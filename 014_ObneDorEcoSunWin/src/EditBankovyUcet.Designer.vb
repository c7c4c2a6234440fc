Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditBankovyUcet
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditBankovyUcet))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BTextEditNazovUctu = New Fw.Win.bTextEdit()
        Me.BCheckEditNeplany = New Fw.Win.bCheckEdit()
        Me.BTextEditKodPobocky = New Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoOsoba = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoOrganizacia = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonRefreshIBAN = New Fw.Win.bSimpleButton()
        Me.BTextEditSwift = New Fw.Win.bTextEdit()
        Me.BTextEditKodBanky = New Fw.Win.bTextEdit()
        Me.BTextEditIbanCislo = New Fw.Win.bButtonEdit()
        Me.BLookUpEditXpcKontAdresa = New Fw.Win.bGridLookUpEditXno()
        Me.BTextEditPredCislo = New Fw.Win.bTextEdit()
        Me.BLookUpEditXpcKodBanky = New Fw.Win.bLookUpEditXpc()
        Me.BTextEditUcet = New Fw.Win.bTextEdit()
        Me.BTextEditPopisBanka = New Fw.Win.bTextEdit()
        Me.LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupBanka = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKodBanky = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemCisUctu = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPopisBanky = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazovUctu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeplany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodPobocky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSwift.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodBanky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIbanCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKontAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPredCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKodBanky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisBanka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupBanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKodBanky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisUctu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopisBanky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovUctu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplany)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodPobocky)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRefreshIBAN)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSwift)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodBanky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIbanCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKontAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPredCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKodBanky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisBanka)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1218, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditNazovUctu
        '
        Me.BTextEditNazovUctu.EnterIndex = 0
        Me.BTextEditNazovUctu.EnterStop = False
        Me.BTextEditNazovUctu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovUctu, "BTextEditNazovUctu")
        Me.BTextEditNazovUctu.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazovUctu.Name = "BTextEditNazovUctu"
        Me.BTextEditNazovUctu.NoUpAndDown = True
        Me.BTextEditNazovUctu.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovUctu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNeplany
        '
        Me.BCheckEditNeplany.EnterIndex = 0
        Me.BCheckEditNeplany.EnterStop = False
        Me.BCheckEditNeplany.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeplany, "BCheckEditNeplany")
        Me.BCheckEditNeplany.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplany.Name = "BCheckEditNeplany"
        Me.BCheckEditNeplany.Properties.Caption = resources.GetString("BCheckEditNeplany.Properties.Caption")
        Me.BCheckEditNeplany.StyleController = Me.BLayoutControl1
        '
        'BTextEditKodPobocky
        '
        Me.BTextEditKodPobocky.EnterIndex = 0
        Me.BTextEditKodPobocky.EnterStop = False
        Me.BTextEditKodPobocky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodPobocky, "BTextEditKodPobocky")
        Me.BTextEditKodPobocky.MenuManager = Me.BarManagerEdit
        Me.BTextEditKodPobocky.Name = "BTextEditKodPobocky"
        Me.BTextEditKodPobocky.NoUpAndDown = True
        Me.BTextEditKodPobocky.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodPobocky.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoOsoba
        '
        Me.BGridLookUpEditXnoOsoba.DetailMember = Nothing
        Me.BGridLookUpEditXnoOsoba.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOsoba.EnterIndex = 0
        Me.BGridLookUpEditXnoOsoba.EnterStop = False
        Me.BGridLookUpEditXnoOsoba.Funkcie = Nothing
        Me.BGridLookUpEditXnoOsoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoOsoba, "BGridLookUpEditXnoOsoba")
        Me.BGridLookUpEditXnoOsoba.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOsoba.Name = "BGridLookUpEditXnoOsoba"
        Me.BGridLookUpEditXnoOsoba.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOsoba.NoUpAndDown = False
        Me.BGridLookUpEditXnoOsoba.ParentObject = Nothing
        Me.BGridLookUpEditXnoOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOsoba.Properties.PopupView = Me.BGridLookUpEditXno2View
        Me.BGridLookUpEditXnoOsoba.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOsoba.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOsoba.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOsoba.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno2View
        '
        Me.BGridLookUpEditXno2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno2View.Name = "BGridLookUpEditXno2View"
        Me.BGridLookUpEditXno2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno2View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonRefreshIBAN
        '
        Me.BSimpleButtonRefreshIBAN.EnterIndex = 0
        Me.BSimpleButtonRefreshIBAN.EnterMoveNextControl = True
        Me.BSimpleButtonRefreshIBAN.EnterStop = False
        Me.BSimpleButtonRefreshIBAN.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonRefreshIBAN.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonRefreshIBAN.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonRefreshIBAN, "BSimpleButtonRefreshIBAN")
        Me.BSimpleButtonRefreshIBAN.Name = "BSimpleButtonRefreshIBAN"
        Me.BSimpleButtonRefreshIBAN.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRefreshIBAN.StyleController = Me.BLayoutControl1
        '
        'BTextEditSwift
        '
        Me.BTextEditSwift.EnterIndex = 2
        Me.BTextEditSwift.EnterStop = True
        Me.BTextEditSwift.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSwift, "BTextEditSwift")
        Me.BTextEditSwift.MenuManager = Me.BarManagerEdit
        Me.BTextEditSwift.Name = "BTextEditSwift"
        Me.BTextEditSwift.NoUpAndDown = True
        Me.BTextEditSwift.Properties.Mask.EditMask = resources.GetString("BTextEditSwift.Properties.Mask.EditMask")
        Me.BTextEditSwift.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditSwift.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditSwift.ReadOnlyKeepNormalColors = True
        Me.BTextEditSwift.StyleController = Me.BLayoutControl1
        '
        'BTextEditKodBanky
        '
        Me.BTextEditKodBanky.EnterIndex = 0
        Me.BTextEditKodBanky.EnterStop = False
        Me.BTextEditKodBanky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodBanky, "BTextEditKodBanky")
        Me.BTextEditKodBanky.MenuManager = Me.BarManagerEdit
        Me.BTextEditKodBanky.Name = "BTextEditKodBanky"
        Me.BTextEditKodBanky.NoUpAndDown = True
        Me.BTextEditKodBanky.Properties.Mask.EditMask = resources.GetString("BTextEditKodBanky.Properties.Mask.EditMask")
        Me.BTextEditKodBanky.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditKodBanky.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditKodBanky.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditKodBanky.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditKodBanky.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodBanky.StyleController = Me.BLayoutControl1
        '
        'BTextEditIbanCislo
        '
        Me.BTextEditIbanCislo.EnterIndex = 1
        Me.BTextEditIbanCislo.EnterMoveNextControl = True
        Me.BTextEditIbanCislo.EnterStop = True
        Me.BTextEditIbanCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIbanCislo, "BTextEditIbanCislo")
        Me.BTextEditIbanCislo.Name = "BTextEditIbanCislo"
        Me.BTextEditIbanCislo.NoUpAndDown = True
        Me.BTextEditIbanCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditIbanCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIbanCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditIbanCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditIbanCislo.Properties.Buttons1"), CType(resources.GetObject("BTextEditIbanCislo.Properties.Buttons2"), Integer), CType(resources.GetObject("BTextEditIbanCislo.Properties.Buttons3"), Boolean), CType(resources.GetObject("BTextEditIbanCislo.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditIbanCislo.Properties.Buttons5"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BTextEditIbanCislo.Properties.Buttons6"), CType(resources.GetObject("BTextEditIbanCislo.Properties.Buttons7"), Object), CType(resources.GetObject("BTextEditIbanCislo.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditIbanCislo.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditIbanCislo.Properties.Mask.EditMask = resources.GetString("BTextEditIbanCislo.Properties.Mask.EditMask")
        Me.BTextEditIbanCislo.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditIbanCislo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditIbanCislo.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditIbanCislo.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditIbanCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcKontAdresa
        '
        Me.BLookUpEditXpcKontAdresa.DetailMember = Nothing
        Me.BLookUpEditXpcKontAdresa.EditValueObject = Nothing
        Me.BLookUpEditXpcKontAdresa.EnterIndex = 0
        Me.BLookUpEditXpcKontAdresa.EnterMoveNextControl = True
        Me.BLookUpEditXpcKontAdresa.EnterStop = False
        Me.BLookUpEditXpcKontAdresa.Funkcie = Nothing
        Me.BLookUpEditXpcKontAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKontAdresa, "BLookUpEditXpcKontAdresa")
        Me.BLookUpEditXpcKontAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcKontAdresa.Name = "BLookUpEditXpcKontAdresa"
        Me.BLookUpEditXpcKontAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKontAdresa.NoUpAndDown = True
        Me.BLookUpEditXpcKontAdresa.ParentObject = Nothing
        Me.BLookUpEditXpcKontAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcKontAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcKontAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcKontAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKontAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKontAdresa.Properties.NullText = resources.GetString("BLookUpEditXpcKontAdresa.Properties.NullText")
        Me.BLookUpEditXpcKontAdresa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKontAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXpcKontAdresa.VypniTriBodkyTlacitka = True
        Me.BLookUpEditXpcKontAdresa.ZapniPictureButtons = False
        '
        'BTextEditPredCislo
        '
        Me.BTextEditPredCislo.EnterIndex = 0
        Me.BTextEditPredCislo.EnterMoveNextControl = True
        Me.BTextEditPredCislo.EnterStop = False
        Me.BTextEditPredCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPredCislo, "BTextEditPredCislo")
        Me.BTextEditPredCislo.Name = "BTextEditPredCislo"
        Me.BTextEditPredCislo.NoUpAndDown = True
        Me.BTextEditPredCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPredCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPredCislo.Properties.Mask.EditMask = resources.GetString("BTextEditPredCislo.Properties.Mask.EditMask")
        Me.BTextEditPredCislo.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPredCislo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPredCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPredCislo.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcKodBanky
        '
        Me.BLookUpEditXpcKodBanky.DajLenPrezeranie = False
        Me.BLookUpEditXpcKodBanky.EditValueObject = Nothing
        Me.BLookUpEditXpcKodBanky.EnterIndex = 3
        Me.BLookUpEditXpcKodBanky.EnterMoveNextControl = True
        Me.BLookUpEditXpcKodBanky.EnterStop = True
        Me.BLookUpEditXpcKodBanky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKodBanky, "BLookUpEditXpcKodBanky")
        Me.BLookUpEditXpcKodBanky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcKodBanky.Name = "BLookUpEditXpcKodBanky"
        Me.BLookUpEditXpcKodBanky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKodBanky.NoUpAndDown = True
        Me.BLookUpEditXpcKodBanky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcKodBanky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcKodBanky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcKodBanky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKodBanky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKodBanky.Properties.NullText = resources.GetString("BLookUpEditXpcKodBanky.Properties.NullText")
        Me.BLookUpEditXpcKodBanky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKodBanky.VypniTriBodkyTlacitka = False
        '
        'BTextEditUcet
        '
        Me.BTextEditUcet.EnterIndex = 0
        Me.BTextEditUcet.EnterMoveNextControl = True
        Me.BTextEditUcet.EnterStop = False
        Me.BTextEditUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUcet, "BTextEditUcet")
        Me.BTextEditUcet.Name = "BTextEditUcet"
        Me.BTextEditUcet.NoUpAndDown = True
        Me.BTextEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUcet.Properties.Mask.EditMask = resources.GetString("BTextEditUcet.Properties.Mask.EditMask")
        Me.BTextEditUcet.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditUcet.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditUcet.ReadOnlyKeepNormalColors = True
        Me.BTextEditUcet.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopisBanka
        '
        Me.BTextEditPopisBanka.EnterIndex = 0
        Me.BTextEditPopisBanka.EnterMoveNextControl = True
        Me.BTextEditPopisBanka.EnterStop = False
        Me.BTextEditPopisBanka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisBanka, "BTextEditPopisBanka")
        Me.BTextEditPopisBanka.Name = "BTextEditPopisBanka"
        Me.BTextEditPopisBanka.NoUpAndDown = True
        Me.BTextEditPopisBanka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopisBanka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisBanka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisBanka.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditKodPobocky
        Me.LayoutControlItem9.Location = New System.Drawing.Point(148, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(155, 30)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(61, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlGroup2, Me.LayoutControlGroupBanka, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.LayoutControlItemCisUctu, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItemPopisBanky, Me.LayoutControlItem10, Me.LayoutControlItem6, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(539, 240)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditIbanCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(361, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(537, 62)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BGridLookUpEditXnoOrganizacia
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(265, 35)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BGridLookUpEditXnoOsoba
        Me.LayoutControlItem8.Location = New System.Drawing.Point(265, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(266, 35)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlGroupBanka
        '
        Me.LayoutControlGroupBanka.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("LayoutControlGroupBanka.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroupBanka.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupBanka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItemKodBanky, Me.LayoutControlItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroupBanka.Location = New System.Drawing.Point(0, 50)
        Me.LayoutControlGroupBanka.Name = "LayoutControlGroupBanka"
        Me.LayoutControlGroupBanka.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupBanka.Size = New System.Drawing.Size(537, 78)
        resources.ApplyResources(Me.LayoutControlGroupBanka, "LayoutControlGroupBanka")
        Me.LayoutControlGroupBanka.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditKodBanky
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItemKodBanky
        '
        Me.LayoutControlItemKodBanky.Control = Me.BLookUpEditXpcKodBanky
        resources.ApplyResources(Me.LayoutControlItemKodBanky, "LayoutControlItemKodBanky")
        Me.LayoutControlItemKodBanky.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemKodBanky.Name = "LayoutControlItemKodBanky"
        Me.LayoutControlItemKodBanky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemKodBanky.Size = New System.Drawing.Size(531, 24)
        Me.LayoutControlItemKodBanky.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXpcKontAdresa
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(531, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(54, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(148, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(383, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditSwift
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 24)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(54, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(505, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(32, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCisUctu
        '
        Me.LayoutControlItemCisUctu.Control = Me.BTextEditUcet
        resources.ApplyResources(Me.LayoutControlItemCisUctu, "LayoutControlItemCisUctu")
        Me.LayoutControlItemCisUctu.Location = New System.Drawing.Point(361, 26)
        Me.LayoutControlItemCisUctu.Name = "LayoutControlItemCisUctu"
        Me.LayoutControlItemCisUctu.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemCisUctu.Size = New System.Drawing.Size(152, 24)
        Me.LayoutControlItemCisUctu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCisUctu.TextSize = New System.Drawing.Size(4, 13)
        Me.LayoutControlItemCisUctu.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPredCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(240, 26)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(121, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(513, 26)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(24, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPopisBanky
        '
        Me.LayoutControlItemPopisBanky.Control = Me.BTextEditPopisBanka
        resources.ApplyResources(Me.LayoutControlItemPopisBanky, "LayoutControlItemPopisBanky")
        Me.LayoutControlItemPopisBanky.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItemPopisBanky.Name = "LayoutControlItemPopisBanky"
        Me.LayoutControlItemPopisBanky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemPopisBanky.Size = New System.Drawing.Size(537, 24)
        Me.LayoutControlItemPopisBanky.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditNeplany
        Me.LayoutControlItem10.Location = New System.Drawing.Point(361, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(94, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonRefreshIBAN
        Me.LayoutControlItem6.Location = New System.Drawing.Point(455, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(50, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditNazovUctu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 128)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(537, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(54, 13)
        '
        'EditBankovyUcet
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.EnterCyklus = Fw.Win.bXtraForm.eEnterCyklus.UzaverCyklu
        Me.IconOptions.Icon = CType(resources.GetObject("EditBankovyUcet.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditBankovyUcet"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazovUctu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeplany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodPobocky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSwift.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodBanky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIbanCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKontAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPredCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKodBanky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisBanka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupBanka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKodBanky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisUctu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopisBanky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditUcet As bTextEdit
    Friend WithEvents BTextEditPopisBanka As bTextEdit
    Friend WithEvents BLookUpEditXpcKodBanky As bLookUpEditXpc
    Friend WithEvents BTextEditPredCislo As bTextEdit
    Friend WithEvents BLookUpEditXpcKontAdresa As bGridLookUpEditXno
    Friend WithEvents BTextEditIbanCislo As bButtonEdit
    Friend WithEvents LayoutControlItemPopisBanky As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItemKodBanky As bLayoutControlItem
    Friend WithEvents LayoutControlItemCisUctu As bLayoutControlItem
    Friend WithEvents BTextEditKodBanky As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BTextEditSwift As bTextEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonRefreshIBAN As bSimpleButton
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoOsoba As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditXnoOrganizacia As bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents BTextEditKodPobocky As bTextEdit
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlGroupBanka As bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCheckEditNeplany As bCheckEdit
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents BTextEditNazovUctu As bTextEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
