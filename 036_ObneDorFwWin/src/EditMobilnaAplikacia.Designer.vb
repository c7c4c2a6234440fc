Partial Class EditMobilnaAplikacia
    Inherits _frmEditDetail


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMobilnaAplikacia))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BSimpleButton6 = New bSimpleButton()
        Me.BSimpleButton5 = New bSimpleButton()
        Me.BTextEditWebUrlApk = New bTextEdit()
        Me.BSimpleButton4 = New bSimpleButton()
        Me.BTextEditDirSettings = New bTextEdit()
        Me.BSimpleButton3 = New bSimpleButton()
        Me.BSimpleButton2 = New bSimpleButton()
        Me.BSimpleButton1 = New bSimpleButton()
        Me.BSimpleButtonOpen5 = New bSimpleButton()
        Me.BSimpleButtonOpen3 = New bSimpleButton()
        Me.BSimpleButtonOpen2 = New bSimpleButton()
        Me.BSimpleButtonOpen1 = New bSimpleButton()
        Me.BTextEditLANApkConfigXML = New bTextEdit()
        Me.BTextEditRelPathWCF = New bTextEdit()
        Me.BTextEditWebUrlWcf = New bTextEdit()
        Me.BTextEditLanUrlWcf = New bTextEdit()
        Me.BTextEditLanUrlApk = New bTextEdit()
        Me.BTextEditWEBApkConfigXML = New bTextEdit()
        Me.BSimpleButtonOpen21 = New bSimpleButton()
        Me.BSimpleButtonLoadXmlDir = New bSimpleButton()
        Me.BSimpleButtonLoadApkFolder = New bSimpleButton()
        Me.BSimpleButtonLoadWcfDir = New bSimpleButton()
        Me.BLabelControl1 = New bLabelControl()
        Me.BSimpleButtonPrintQrCodes = New bSimpleButton()
        Me.BSimpleButtonGenDefValues = New bSimpleButton()
        Me.BSimpleButtonTestXml = New bSimpleButton()
        Me.BSimpleButtonGenXml = New bSimpleButton()
        Me.BTextEditXmlDir = New bTextEdit()
        Me.BSimpleButtonTestApkDir = New bSimpleButton()
        Me.BTextEditApkDir = New bTextEdit()
        Me.BSimpleButtonTestWcfDir = New bSimpleButton()
        Me.BTextEditWcfDir = New bTextEdit()
        Me.BSimpleButtonTestServerLan = New bSimpleButton()
        Me.BTextEditServerLan = New bTextEdit()
        Me.BSimpleButtonTestServerWeb = New bSimpleButton()
        Me.BTextEditServerWeb = New bTextEdit()
        Me.UPanelGridMobilneZariadenia = New uPanelGrid()
        Me.BTextEditRok = New bTextEdit()
        Me.BLookUpEditDruhOs = New bImageComboBoxEdit()
        Me.BCheckEditZakazat = New bCheckEdit()
        Me.BTextEditVerzia = New bTextEdit()
        Me.BTextEditNazov = New bTextEdit()
        Me.BLookUpEditMobilnaAplikacia = New bImageComboBoxEdit()
        Me.BTextEditGcmApiKey = New bTextEdit()
        Me.BTextEditPopis = New bTextEdit()
        Me.BCheckEditVytVykPrace = New bCheckEdit()
        Me.BCheckEditUdrzZariad = New bCheckEdit()
        Me.BCheckEditSledVtzPrehl = New bCheckEdit()
        Me.BCheckEditUdrzPripadov = New bCheckEdit()
        Me.LayoutControlGroup3 = New bLayoutControlGroup()
        Me.LayoutControlItem9 = New bLayoutControlItem()
        Me.LayoutControlItem10 = New bLayoutControlItem()
        Me.LayoutControlItem11 = New bLayoutControlItem()
        Me.LayoutControlItem12 = New bLayoutControlItem()
        Me.LayoutControlItem13 = New bLayoutControlItem()
        Me.EmptySpaceItem3 = New bEmptySpaceItem()
        Me.EmptySpaceItem4 = New bEmptySpaceItem()
        Me.LayoutControlItem15 = New bLayoutControlItem()
        Me.LayoutControlItem16 = New bLayoutControlItem()
        Me.LayoutControlItem20 = New bLayoutControlItem()
        Me.LayoutControlItem21 = New bLayoutControlItem()
        Me.LayoutControlItem24 = New bLayoutControlItem()
        Me.LayoutControlItem22 = New bLayoutControlItem()
        Me.LayoutControlItem23 = New bLayoutControlItem()
        Me.EmptySpaceItem5 = New bEmptySpaceItem()
        Me.LayoutControlItem25 = New bLayoutControlItem()
        Me.LayoutControlItem26 = New bLayoutControlItem()
        Me.LayoutControlItem27 = New bLayoutControlItem()
        Me.LayoutControlItem17 = New bLayoutControlItem()
        Me.LayoutControlItem32 = New bLayoutControlItem()
        Me.LayoutControlItem33 = New bLayoutControlItem()
        Me.LayoutControlItem14 = New bLayoutControlItem()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New bLayoutControlGroup()
        Me.LayoutControlItem2 = New bLayoutControlItem()
        Me.EmptySpaceItem1 = New bEmptySpaceItem()
        Me.LayoutControlItem6 = New bLayoutControlItem()
        Me.LayoutControlItem3 = New bLayoutControlItem()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.LayoutControlItem5 = New bLayoutControlItem()
        Me.LayoutControlItem7 = New bLayoutControlItem()
        Me.LayoutControlItem4 = New bLayoutControlItem()
        Me.EmptySpaceItem2 = New bEmptySpaceItem()
        Me.LayoutControlItem35 = New bLayoutControlItem()
        Me.LayoutControlGroup4 = New bLayoutControlGroup()
        Me.LayoutControlItem28 = New bLayoutControlItem()
        Me.LayoutControlItem29 = New bLayoutControlItem()
        Me.LayoutControlItem30 = New bLayoutControlItem()
        Me.EmptySpaceItem7 = New bEmptySpaceItem()
        Me.EmptySpaceItem6 = New bEmptySpaceItem()
        Me.LayoutControlItem31 = New bLayoutControlItem()
        Me.LayoutControlItem34 = New bLayoutControlItem()
        Me.LayoutControlGroupPrisCesty = New bLayoutControlGroup()
        Me.LayoutControlItem36 = New bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem38 = New bLayoutControlItem()
        Me.EmptySpaceItem11 = New bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem40 = New bLayoutControlItem()
        Me.LayoutControlItem41 = New bLayoutControlItem()
        Me.LayoutControlItem42 = New bLayoutControlItem()
        Me.LayoutControlItem43 = New bLayoutControlItem()
        Me.LayoutControlItem46 = New bLayoutControlItem()
        Me.LayoutControlItem45 = New bLayoutControlItem()
        Me.LayoutControlItem44 = New bLayoutControlItem()
        Me.EmptySpaceItem8 = New bEmptySpaceItem()
        Me.LayoutControlItem47 = New bLayoutControlItem()
        Me.LayoutControlItem48 = New bLayoutControlItem()
        Me.EmptySpaceItem12 = New bEmptySpaceItem()
        Me.LayoutControlItemInfoLabel = New bLayoutControlItem()
        Me.EmptySpaceItem13 = New bEmptySpaceItem()
        Me.EmptySpaceItem9 = New bEmptySpaceItem()
        Me.LayoutControlItem49 = New bLayoutControlItem()
        Me.LayoutControlItem50 = New bLayoutControlItem()
        Me.LayoutControlItem51 = New bLayoutControlItem()
        Me.EmptySpaceItem10 = New bEmptySpaceItem()
        Me.LayoutControlItem39 = New bLayoutControlItem()
        Me.LayoutControlItem37 = New bLayoutControlItem()
        Me.BSimpleButtonOpen4 = New bSimpleButton()
        Me.LayoutControlItem8 = New bLayoutControlItem()
        Me.LayoutControlItem18 = New bLayoutControlItem()
        Me.LayoutControlItem19 = New bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditWebUrlApk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDirSettings.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLANApkConfigXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRelPathWCF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditWebUrlWcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLanUrlWcf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLanUrlApk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditWEBApkConfigXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditXmlDir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditApkDir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditWcfDir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditServerLan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditServerWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhOs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZakazat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVerzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMobilnaAplikacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditGcmApiKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVytVykPrace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUdrzZariad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSledVtzPrehl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditUdrzPripadov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupPrisCesty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemInfoLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton6)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton5)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditWebUrlApk)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDirSettings)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOpen5)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOpen3)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOpen2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOpen1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLANApkConfigXML)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRelPathWCF)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditWebUrlWcf)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLanUrlWcf)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLanUrlApk)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditWEBApkConfigXML)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOpen21)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonLoadXmlDir)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonLoadApkFolder)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonLoadWcfDir)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrintQrCodes)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenDefValues)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTestXml)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenXml)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXmlDir)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTestApkDir)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditApkDir)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTestWcfDir)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditWcfDir)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTestServerLan)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditServerLan)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTestServerWeb)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditServerWeb)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMobilneZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhOs)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZakazat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVerzia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMobilnaAplikacia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditGcmApiKey)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVytVykPrace)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUdrzZariad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSledVtzPrehl)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUdrzPripadov)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(635, 211, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButton6
        '
        Me.BSimpleButton6.EnterIndex = 0
        Me.BSimpleButton6.EnterMoveNextControl = False
        Me.BSimpleButton6.EnterStop = False
        Me.BSimpleButton6.ImageOptions.Image = CType(resources.GetObject("BSimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButton6, "BSimpleButton6")
        Me.BSimpleButton6.Name = "BSimpleButton6"
        Me.BSimpleButton6.PaintDisabledAsEnabled = False
        Me.BSimpleButton6.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton5
        '
        Me.BSimpleButton5.EnterIndex = 0
        Me.BSimpleButton5.EnterMoveNextControl = False
        Me.BSimpleButton5.EnterStop = False
        Me.BSimpleButton5.ImageOptions.Image = CType(resources.GetObject("BSimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButton5, "BSimpleButton5")
        Me.BSimpleButton5.Name = "BSimpleButton5"
        Me.BSimpleButton5.PaintDisabledAsEnabled = False
        Me.BSimpleButton5.StyleController = Me.BLayoutControl1
        '
        'BTextEditWebUrlApk
        '
        Me.BTextEditWebUrlApk.EnterIndex = 0
        Me.BTextEditWebUrlApk.EnterMoveNextControl = True
        Me.BTextEditWebUrlApk.EnterStop = False
        Me.BTextEditWebUrlApk.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditWebUrlApk, "BTextEditWebUrlApk")
        Me.BTextEditWebUrlApk.MenuManager = Me.BarManagerEdit
        Me.BTextEditWebUrlApk.Name = "BTextEditWebUrlApk"
        Me.BTextEditWebUrlApk.NoUpAndDown = True
        Me.BTextEditWebUrlApk.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditWebUrlApk.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditWebUrlApk.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditWebUrlApk.Properties.Mask.EditMask = resources.GetString("BTextEditWebUrlApk.Properties.Mask.EditMask")
        Me.BTextEditWebUrlApk.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditWebUrlApk.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditWebUrlApk.ReadOnlyKeepNormalColors = True
        Me.BTextEditWebUrlApk.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        Me.BSimpleButton4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        Me.BSimpleButton4.StyleController = Me.BLayoutControl1
        '
        'BTextEditDirSettings
        '
        Me.BTextEditDirSettings.EnterIndex = 0
        Me.BTextEditDirSettings.EnterMoveNextControl = True
        Me.BTextEditDirSettings.EnterStop = False
        Me.BTextEditDirSettings.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDirSettings, "BTextEditDirSettings")
        Me.BTextEditDirSettings.MenuManager = Me.BarManagerEdit
        Me.BTextEditDirSettings.Name = "BTextEditDirSettings"
        Me.BTextEditDirSettings.NoUpAndDown = True
        Me.BTextEditDirSettings.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDirSettings.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDirSettings.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDirSettings.Properties.Mask.EditMask = resources.GetString("BTextEditDirSettings.Properties.Mask.EditMask")
        Me.BTextEditDirSettings.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDirSettings.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDirSettings.ReadOnlyKeepNormalColors = True
        Me.BTextEditDirSettings.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.EnterIndex = 0
        Me.BSimpleButton3.EnterMoveNextControl = False
        Me.BSimpleButton3.EnterStop = False
        Me.BSimpleButton3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.PaintDisabledAsEnabled = False
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = CType(resources.GetObject("BSimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOpen5
        '
        Me.BSimpleButtonOpen5.EnterIndex = 0
        Me.BSimpleButtonOpen5.EnterMoveNextControl = False
        Me.BSimpleButtonOpen5.EnterStop = False
        Me.BSimpleButtonOpen5.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOpen5.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOpen5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButtonOpen5, "BSimpleButtonOpen5")
        Me.BSimpleButtonOpen5.Name = "BSimpleButtonOpen5"
        Me.BSimpleButtonOpen5.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOpen5.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOpen3
        '
        Me.BSimpleButtonOpen3.EnterIndex = 0
        Me.BSimpleButtonOpen3.EnterMoveNextControl = False
        Me.BSimpleButtonOpen3.EnterStop = False
        Me.BSimpleButtonOpen3.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOpen3.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOpen3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButtonOpen3, "BSimpleButtonOpen3")
        Me.BSimpleButtonOpen3.Name = "BSimpleButtonOpen3"
        Me.BSimpleButtonOpen3.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOpen3.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOpen2
        '
        Me.BSimpleButtonOpen2.EnterIndex = 0
        Me.BSimpleButtonOpen2.EnterMoveNextControl = False
        Me.BSimpleButtonOpen2.EnterStop = False
        Me.BSimpleButtonOpen2.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOpen2.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOpen2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButtonOpen2, "BSimpleButtonOpen2")
        Me.BSimpleButtonOpen2.Name = "BSimpleButtonOpen2"
        Me.BSimpleButtonOpen2.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOpen2.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOpen1
        '
        Me.BSimpleButtonOpen1.EnterIndex = 0
        Me.BSimpleButtonOpen1.EnterMoveNextControl = False
        Me.BSimpleButtonOpen1.EnterStop = False
        Me.BSimpleButtonOpen1.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOpen1.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOpen1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButtonOpen1, "BSimpleButtonOpen1")
        Me.BSimpleButtonOpen1.Name = "BSimpleButtonOpen1"
        Me.BSimpleButtonOpen1.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOpen1.StyleController = Me.BLayoutControl1
        '
        'BTextEditLANApkConfigXML
        '
        Me.BTextEditLANApkConfigXML.EnterIndex = 0
        Me.BTextEditLANApkConfigXML.EnterMoveNextControl = True
        Me.BTextEditLANApkConfigXML.EnterStop = False
        Me.BTextEditLANApkConfigXML.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLANApkConfigXML, "BTextEditLANApkConfigXML")
        Me.BTextEditLANApkConfigXML.MenuManager = Me.BarManagerEdit
        Me.BTextEditLANApkConfigXML.Name = "BTextEditLANApkConfigXML"
        Me.BTextEditLANApkConfigXML.NoUpAndDown = True
        Me.BTextEditLANApkConfigXML.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLANApkConfigXML.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLANApkConfigXML.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLANApkConfigXML.Properties.Mask.EditMask = resources.GetString("BTextEditLANApkConfigXML.Properties.Mask.EditMask")
        Me.BTextEditLANApkConfigXML.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditLANApkConfigXML.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditLANApkConfigXML.ReadOnlyKeepNormalColors = True
        Me.BTextEditLANApkConfigXML.StyleController = Me.BLayoutControl1
        '
        'BTextEditRelPathWCF
        '
        Me.BTextEditRelPathWCF.EnterIndex = 0
        Me.BTextEditRelPathWCF.EnterMoveNextControl = True
        Me.BTextEditRelPathWCF.EnterStop = False
        Me.BTextEditRelPathWCF.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRelPathWCF, "BTextEditRelPathWCF")
        Me.BTextEditRelPathWCF.MenuManager = Me.BarManagerEdit
        Me.BTextEditRelPathWCF.Name = "BTextEditRelPathWCF"
        Me.BTextEditRelPathWCF.NoUpAndDown = True
        Me.BTextEditRelPathWCF.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRelPathWCF.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRelPathWCF.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRelPathWCF.ReadOnlyKeepNormalColors = True
        Me.BTextEditRelPathWCF.StyleController = Me.BLayoutControl1
        '
        'BTextEditWebUrlWcf
        '
        Me.BTextEditWebUrlWcf.EnterIndex = 0
        Me.BTextEditWebUrlWcf.EnterMoveNextControl = True
        Me.BTextEditWebUrlWcf.EnterStop = False
        Me.BTextEditWebUrlWcf.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditWebUrlWcf, "BTextEditWebUrlWcf")
        Me.BTextEditWebUrlWcf.MenuManager = Me.BarManagerEdit
        Me.BTextEditWebUrlWcf.Name = "BTextEditWebUrlWcf"
        Me.BTextEditWebUrlWcf.NoUpAndDown = True
        Me.BTextEditWebUrlWcf.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditWebUrlWcf.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditWebUrlWcf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditWebUrlWcf.ReadOnlyKeepNormalColors = True
        Me.BTextEditWebUrlWcf.StyleController = Me.BLayoutControl1
        '
        'BTextEditLanUrlWcf
        '
        Me.BTextEditLanUrlWcf.EnterIndex = 0
        Me.BTextEditLanUrlWcf.EnterMoveNextControl = True
        Me.BTextEditLanUrlWcf.EnterStop = False
        Me.BTextEditLanUrlWcf.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLanUrlWcf, "BTextEditLanUrlWcf")
        Me.BTextEditLanUrlWcf.MenuManager = Me.BarManagerEdit
        Me.BTextEditLanUrlWcf.Name = "BTextEditLanUrlWcf"
        Me.BTextEditLanUrlWcf.NoUpAndDown = True
        Me.BTextEditLanUrlWcf.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLanUrlWcf.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLanUrlWcf.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLanUrlWcf.ReadOnlyKeepNormalColors = True
        Me.BTextEditLanUrlWcf.StyleController = Me.BLayoutControl1
        '
        'BTextEditLanUrlApk
        '
        Me.BTextEditLanUrlApk.EnterIndex = 0
        Me.BTextEditLanUrlApk.EnterMoveNextControl = True
        Me.BTextEditLanUrlApk.EnterStop = False
        Me.BTextEditLanUrlApk.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLanUrlApk, "BTextEditLanUrlApk")
        Me.BTextEditLanUrlApk.MenuManager = Me.BarManagerEdit
        Me.BTextEditLanUrlApk.Name = "BTextEditLanUrlApk"
        Me.BTextEditLanUrlApk.NoUpAndDown = True
        Me.BTextEditLanUrlApk.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditLanUrlApk.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditLanUrlApk.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditLanUrlApk.Properties.Mask.EditMask = resources.GetString("BTextEditLanUrlApk.Properties.Mask.EditMask")
        Me.BTextEditLanUrlApk.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditLanUrlApk.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditLanUrlApk.ReadOnlyKeepNormalColors = True
        Me.BTextEditLanUrlApk.StyleController = Me.BLayoutControl1
        '
        'BTextEditWEBApkConfigXML
        '
        Me.BTextEditWEBApkConfigXML.EnterIndex = 0
        Me.BTextEditWEBApkConfigXML.EnterMoveNextControl = True
        Me.BTextEditWEBApkConfigXML.EnterStop = False
        Me.BTextEditWEBApkConfigXML.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditWEBApkConfigXML, "BTextEditWEBApkConfigXML")
        Me.BTextEditWEBApkConfigXML.Name = "BTextEditWEBApkConfigXML"
        Me.BTextEditWEBApkConfigXML.NoUpAndDown = True
        Me.BTextEditWEBApkConfigXML.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditWEBApkConfigXML.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditWEBApkConfigXML.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditWEBApkConfigXML.Properties.Mask.EditMask = resources.GetString("BTextEditWEBApkConfigXML.Properties.Mask.EditMask")
        Me.BTextEditWEBApkConfigXML.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditWEBApkConfigXML.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditWEBApkConfigXML.ReadOnlyKeepNormalColors = True
        Me.BTextEditWEBApkConfigXML.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonOpen21
        '
        Me.BSimpleButtonOpen21.EnterIndex = 0
        Me.BSimpleButtonOpen21.EnterMoveNextControl = False
        Me.BSimpleButtonOpen21.EnterStop = False
        Me.BSimpleButtonOpen21.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOpen21.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOpen21.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButtonOpen21, "BSimpleButtonOpen21")
        Me.BSimpleButtonOpen21.Name = "BSimpleButtonOpen21"
        Me.BSimpleButtonOpen21.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOpen21.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonLoadXmlDir
        '
        Me.BSimpleButtonLoadXmlDir.EnterIndex = 0
        Me.BSimpleButtonLoadXmlDir.EnterMoveNextControl = False
        Me.BSimpleButtonLoadXmlDir.EnterStop = False
        Me.BSimpleButtonLoadXmlDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonLoadXmlDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonLoadXmlDir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonLoadXmlDir, "BSimpleButtonLoadXmlDir")
        Me.BSimpleButtonLoadXmlDir.Name = "BSimpleButtonLoadXmlDir"
        Me.BSimpleButtonLoadXmlDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLoadXmlDir.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonLoadApkFolder
        '
        Me.BSimpleButtonLoadApkFolder.EnterIndex = 0
        Me.BSimpleButtonLoadApkFolder.EnterMoveNextControl = False
        Me.BSimpleButtonLoadApkFolder.EnterStop = False
        Me.BSimpleButtonLoadApkFolder.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonLoadApkFolder.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonLoadApkFolder.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonLoadApkFolder, "BSimpleButtonLoadApkFolder")
        Me.BSimpleButtonLoadApkFolder.Name = "BSimpleButtonLoadApkFolder"
        Me.BSimpleButtonLoadApkFolder.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLoadApkFolder.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonLoadWcfDir
        '
        Me.BSimpleButtonLoadWcfDir.EnterIndex = 0
        Me.BSimpleButtonLoadWcfDir.EnterMoveNextControl = False
        Me.BSimpleButtonLoadWcfDir.EnterStop = False
        Me.BSimpleButtonLoadWcfDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonLoadWcfDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonLoadWcfDir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonLoadWcfDir, "BSimpleButtonLoadWcfDir")
        Me.BSimpleButtonLoadWcfDir.Name = "BSimpleButtonLoadWcfDir"
        Me.BSimpleButtonLoadWcfDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonLoadWcfDir.StyleController = Me.BLayoutControl1
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.ForeColor = CType(resources.GetObject("BLabelControl1.Appearance.ForeColor"), System.Drawing.Color)
        Me.BLabelControl1.Appearance.Options.UseForeColor = True
        Me.BLabelControl1.Appearance.Options.UseTextOptions = True
        Me.BLabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPrintQrCodes
        '
        Me.BSimpleButtonPrintQrCodes.EnterIndex = 0
        Me.BSimpleButtonPrintQrCodes.EnterMoveNextControl = False
        Me.BSimpleButtonPrintQrCodes.EnterStop = False
        Me.BSimpleButtonPrintQrCodes.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPrintQrCodes.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonPrintQrCodes, "BSimpleButtonPrintQrCodes")
        Me.BSimpleButtonPrintQrCodes.Name = "BSimpleButtonPrintQrCodes"
        Me.BSimpleButtonPrintQrCodes.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrintQrCodes.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonGenDefValues
        '
        Me.BSimpleButtonGenDefValues.EnterIndex = 0
        Me.BSimpleButtonGenDefValues.EnterMoveNextControl = False
        Me.BSimpleButtonGenDefValues.EnterStop = False
        Me.BSimpleButtonGenDefValues.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenDefValues.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonGenDefValues, "BSimpleButtonGenDefValues")
        Me.BSimpleButtonGenDefValues.Name = "BSimpleButtonGenDefValues"
        Me.BSimpleButtonGenDefValues.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenDefValues.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTestXml
        '
        Me.BSimpleButtonTestXml.EnterIndex = 0
        Me.BSimpleButtonTestXml.EnterMoveNextControl = False
        Me.BSimpleButtonTestXml.EnterStop = False
        Me.BSimpleButtonTestXml.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestXml.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestXml.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonTestXml, "BSimpleButtonTestXml")
        Me.BSimpleButtonTestXml.Name = "BSimpleButtonTestXml"
        Me.BSimpleButtonTestXml.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestXml.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonGenXml
        '
        Me.BSimpleButtonGenXml.EnterIndex = 0
        Me.BSimpleButtonGenXml.EnterMoveNextControl = False
        Me.BSimpleButtonGenXml.EnterStop = False
        Me.BSimpleButtonGenXml.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenXml.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenXml.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonGenXml, "BSimpleButtonGenXml")
        Me.BSimpleButtonGenXml.Name = "BSimpleButtonGenXml"
        Me.BSimpleButtonGenXml.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenXml.StyleController = Me.BLayoutControl1
        '
        'BTextEditXmlDir
        '
        Me.BTextEditXmlDir.EnterIndex = 0
        Me.BTextEditXmlDir.EnterStop = False
        Me.BTextEditXmlDir.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditXmlDir, "BTextEditXmlDir")
        Me.BTextEditXmlDir.MenuManager = Me.BarManagerEdit
        Me.BTextEditXmlDir.Name = "BTextEditXmlDir"
        Me.BTextEditXmlDir.NoUpAndDown = True
        Me.BTextEditXmlDir.ReadOnlyKeepNormalColors = True
        Me.BTextEditXmlDir.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTestApkDir
        '
        Me.BSimpleButtonTestApkDir.EnterIndex = 0
        Me.BSimpleButtonTestApkDir.EnterMoveNextControl = False
        Me.BSimpleButtonTestApkDir.EnterStop = False
        Me.BSimpleButtonTestApkDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestApkDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestApkDir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonTestApkDir, "BSimpleButtonTestApkDir")
        Me.BSimpleButtonTestApkDir.Name = "BSimpleButtonTestApkDir"
        Me.BSimpleButtonTestApkDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestApkDir.StyleController = Me.BLayoutControl1
        '
        'BTextEditApkDir
        '
        Me.BTextEditApkDir.EnterIndex = 0
        Me.BTextEditApkDir.EnterStop = False
        Me.BTextEditApkDir.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditApkDir, "BTextEditApkDir")
        Me.BTextEditApkDir.MenuManager = Me.BarManagerEdit
        Me.BTextEditApkDir.Name = "BTextEditApkDir"
        Me.BTextEditApkDir.NoUpAndDown = True
        Me.BTextEditApkDir.ReadOnlyKeepNormalColors = True
        Me.BTextEditApkDir.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTestWcfDir
        '
        Me.BSimpleButtonTestWcfDir.EnterIndex = 0
        Me.BSimpleButtonTestWcfDir.EnterMoveNextControl = False
        Me.BSimpleButtonTestWcfDir.EnterStop = False
        Me.BSimpleButtonTestWcfDir.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestWcfDir.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestWcfDir.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonTestWcfDir, "BSimpleButtonTestWcfDir")
        Me.BSimpleButtonTestWcfDir.Name = "BSimpleButtonTestWcfDir"
        Me.BSimpleButtonTestWcfDir.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestWcfDir.StyleController = Me.BLayoutControl1
        '
        'BTextEditWcfDir
        '
        Me.BTextEditWcfDir.EnterIndex = 0
        Me.BTextEditWcfDir.EnterStop = False
        Me.BTextEditWcfDir.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditWcfDir, "BTextEditWcfDir")
        Me.BTextEditWcfDir.MenuManager = Me.BarManagerEdit
        Me.BTextEditWcfDir.Name = "BTextEditWcfDir"
        Me.BTextEditWcfDir.NoUpAndDown = True
        Me.BTextEditWcfDir.ReadOnlyKeepNormalColors = True
        Me.BTextEditWcfDir.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTestServerLan
        '
        Me.BSimpleButtonTestServerLan.EnterIndex = 0
        Me.BSimpleButtonTestServerLan.EnterMoveNextControl = False
        Me.BSimpleButtonTestServerLan.EnterStop = False
        Me.BSimpleButtonTestServerLan.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestServerLan.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestServerLan.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonTestServerLan, "BSimpleButtonTestServerLan")
        Me.BSimpleButtonTestServerLan.Name = "BSimpleButtonTestServerLan"
        Me.BSimpleButtonTestServerLan.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestServerLan.StyleController = Me.BLayoutControl1
        '
        'BTextEditServerLan
        '
        Me.BTextEditServerLan.EnterIndex = 0
        Me.BTextEditServerLan.EnterStop = False
        Me.BTextEditServerLan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditServerLan, "BTextEditServerLan")
        Me.BTextEditServerLan.MenuManager = Me.BarManagerEdit
        Me.BTextEditServerLan.Name = "BTextEditServerLan"
        Me.BTextEditServerLan.NoUpAndDown = True
        Me.BTextEditServerLan.ReadOnlyKeepNormalColors = True
        Me.BTextEditServerLan.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonTestServerWeb
        '
        Me.BSimpleButtonTestServerWeb.EnterIndex = 0
        Me.BSimpleButtonTestServerWeb.EnterMoveNextControl = False
        Me.BSimpleButtonTestServerWeb.EnterStop = False
        Me.BSimpleButtonTestServerWeb.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTestServerWeb.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTestServerWeb.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        resources.ApplyResources(Me.BSimpleButtonTestServerWeb, "BSimpleButtonTestServerWeb")
        Me.BSimpleButtonTestServerWeb.Name = "BSimpleButtonTestServerWeb"
        Me.BSimpleButtonTestServerWeb.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTestServerWeb.StyleController = Me.BLayoutControl1
        '
        'BTextEditServerWeb
        '
        Me.BTextEditServerWeb.EnterIndex = 0
        Me.BTextEditServerWeb.EnterStop = False
        Me.BTextEditServerWeb.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditServerWeb, "BTextEditServerWeb")
        Me.BTextEditServerWeb.MenuManager = Me.BarManagerEdit
        Me.BTextEditServerWeb.Name = "BTextEditServerWeb"
        Me.BTextEditServerWeb.NoUpAndDown = True
        Me.BTextEditServerWeb.ReadOnlyKeepNormalColors = True
        Me.BTextEditServerWeb.StyleController = Me.BLayoutControl1
        '
        'UPanelGridMobilneZariadenia
        '
        Me.UPanelGridMobilneZariadenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMobilneZariadenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridMobilneZariadenia.ChangeColumnsDict = Nothing
        Me.UPanelGridMobilneZariadenia.DataObjectType = Nothing
        Me.UPanelGridMobilneZariadenia.DataSource = Nothing
        Me.UPanelGridMobilneZariadenia.DataTypeCollection = Nothing
        Me.UPanelGridMobilneZariadenia.DC_Postfix = ""
        Me.UPanelGridMobilneZariadenia.filteringUIContext = Nothing
        Me.UPanelGridMobilneZariadenia.FormatColumnsDict = Nothing
        Me.UPanelGridMobilneZariadenia.GridID = Nothing
        Me.UPanelGridMobilneZariadenia.GridStatusBar = Nothing
        Me.UPanelGridMobilneZariadenia.IsLinqDatasource = False
        Me.UPanelGridMobilneZariadenia.jePrezeraciMod = False
        Me.UPanelGridMobilneZariadenia.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridMobilneZariadenia, "UPanelGridMobilneZariadenia")
        Me.UPanelGridMobilneZariadenia.MaSumary = False
        Me.UPanelGridMobilneZariadenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridMobilneZariadenia.Name = "UPanelGridMobilneZariadenia"
        Me.UPanelGridMobilneZariadenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMobilneZariadenia.NechcemNacitavatPohlady = False
        Me.UPanelGridMobilneZariadenia.NechcemSpravuFiltrov = False
        Me.UPanelGridMobilneZariadenia.NotSaveRestore = False
        Me.UPanelGridMobilneZariadenia.oAplikaciaData = Nothing
        Me.UPanelGridMobilneZariadenia.oAplikaciaWin = Nothing
        Me.UPanelGridMobilneZariadenia.ObdobiePanelu = Nothing
        Me.UPanelGridMobilneZariadenia.Oid = ""
        Me.UPanelGridMobilneZariadenia.ParentPanel = Nothing
        Me.UPanelGridMobilneZariadenia.PivotForm = Nothing
        Me.UPanelGridMobilneZariadenia.PomObjectType = Nothing
        Me.UPanelGridMobilneZariadenia.PovolDragDropNaPaneli = False
        Me.UPanelGridMobilneZariadenia.PriamaTlac = False
        Me.UPanelGridMobilneZariadenia.QuickSearchEnabled = False
        Me.UPanelGridMobilneZariadenia.RiadkovaEditacia = False
        Me.UPanelGridMobilneZariadenia.RokVisible = False
        Me.UPanelGridMobilneZariadenia.SchovavatTooBar = False
        Me.UPanelGridMobilneZariadenia.SchovavatZalozku = False
        Me.UPanelGridMobilneZariadenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridMobilneZariadenia.StlpcePostFix = Nothing
        Me.UPanelGridMobilneZariadenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridMobilneZariadenia.Uow = Nothing
        Me.UPanelGridMobilneZariadenia.UseQuickSearch = True
        Me.UPanelGridMobilneZariadenia.ZakazKopia = False
        Me.UPanelGridMobilneZariadenia.ZobrazitBarNadpis = True
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterMoveNextControl = True
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRok, "BTextEditRok")
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDruhOs
        '
        Me.BLookUpEditDruhOs.EnterIndex = 0
        Me.BLookUpEditDruhOs.EnterMoveNextControl = True
        Me.BLookUpEditDruhOs.EnterStop = False
        Me.BLookUpEditDruhOs.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruhOs, "BLookUpEditDruhOs")
        Me.BLookUpEditDruhOs.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDruhOs.Name = "BLookUpEditDruhOs"
        Me.BLookUpEditDruhOs.NoUpAndDown = True
        Me.BLookUpEditDruhOs.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhOs.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditDruhOs.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditDruhOs.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhOs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhOs.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruhOs.Properties.NullText = resources.GetString("BLookUpEditDruhOs.Properties.NullText")
        Me.BLookUpEditDruhOs.Properties.ReadOnly = True
        Me.BLookUpEditDruhOs.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZakazat
        '
        Me.BCheckEditZakazat.EnterIndex = 0
        Me.BCheckEditZakazat.EnterMoveNextControl = True
        Me.BCheckEditZakazat.EnterStop = False
        Me.BCheckEditZakazat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZakazat, "BCheckEditZakazat")
        Me.BCheckEditZakazat.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZakazat.Name = "BCheckEditZakazat"
        Me.BCheckEditZakazat.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditZakazat.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditZakazat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZakazat.Properties.Caption = resources.GetString("BCheckEditZakazat.Properties.Caption")
        Me.BCheckEditZakazat.StyleController = Me.BLayoutControl1
        '
        'BTextEditVerzia
        '
        Me.BTextEditVerzia.EnterIndex = 0
        Me.BTextEditVerzia.EnterMoveNextControl = True
        Me.BTextEditVerzia.EnterStop = False
        Me.BTextEditVerzia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVerzia, "BTextEditVerzia")
        Me.BTextEditVerzia.MenuManager = Me.BarManagerEdit
        Me.BTextEditVerzia.Name = "BTextEditVerzia"
        Me.BTextEditVerzia.NoUpAndDown = True
        Me.BTextEditVerzia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVerzia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVerzia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVerzia.Properties.ReadOnly = True
        Me.BTextEditVerzia.ReadOnlyKeepNormalColors = True
        Me.BTextEditVerzia.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.Properties.ReadOnly = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditMobilnaAplikacia
        '
        Me.BLookUpEditMobilnaAplikacia.EnterIndex = 0
        Me.BLookUpEditMobilnaAplikacia.EnterMoveNextControl = True
        Me.BLookUpEditMobilnaAplikacia.EnterStop = False
        Me.BLookUpEditMobilnaAplikacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditMobilnaAplikacia, "BLookUpEditMobilnaAplikacia")
        Me.BLookUpEditMobilnaAplikacia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditMobilnaAplikacia.Name = "BLookUpEditMobilnaAplikacia"
        Me.BLookUpEditMobilnaAplikacia.NoUpAndDown = True
        Me.BLookUpEditMobilnaAplikacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMobilnaAplikacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditMobilnaAplikacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditMobilnaAplikacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMobilnaAplikacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditMobilnaAplikacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditMobilnaAplikacia.Properties.NullText = resources.GetString("BLookUpEditMobilnaAplikacia.Properties.NullText")
        Me.BLookUpEditMobilnaAplikacia.Properties.ReadOnly = True
        Me.BLookUpEditMobilnaAplikacia.StyleController = Me.BLayoutControl1
        '
        'BTextEditGcmApiKey
        '
        Me.BTextEditGcmApiKey.EnterIndex = 0
        Me.BTextEditGcmApiKey.EnterMoveNextControl = True
        Me.BTextEditGcmApiKey.EnterStop = False
        Me.BTextEditGcmApiKey.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditGcmApiKey, "BTextEditGcmApiKey")
        Me.BTextEditGcmApiKey.MenuManager = Me.BarManagerEdit
        Me.BTextEditGcmApiKey.Name = "BTextEditGcmApiKey"
        Me.BTextEditGcmApiKey.NoUpAndDown = True
        Me.BTextEditGcmApiKey.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditGcmApiKey.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditGcmApiKey.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditGcmApiKey.Properties.ReadOnly = True
        Me.BTextEditGcmApiKey.ReadOnlyKeepNormalColors = True
        Me.BTextEditGcmApiKey.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.Properties.ReadOnly = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVytVykPrace
        '
        Me.BCheckEditVytVykPrace.EnterIndex = 0
        Me.BCheckEditVytVykPrace.EnterMoveNextControl = True
        Me.BCheckEditVytVykPrace.EnterStop = False
        Me.BCheckEditVytVykPrace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVytVykPrace, "BCheckEditVytVykPrace")
        Me.BCheckEditVytVykPrace.Name = "BCheckEditVytVykPrace"
        Me.BCheckEditVytVykPrace.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVytVykPrace.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVytVykPrace.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVytVykPrace.Properties.Caption = resources.GetString("BCheckEditVytVykPrace.Properties.Caption")
        Me.BCheckEditVytVykPrace.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUdrzZariad
        '
        Me.BCheckEditUdrzZariad.EnterIndex = 0
        Me.BCheckEditUdrzZariad.EnterMoveNextControl = True
        Me.BCheckEditUdrzZariad.EnterStop = False
        Me.BCheckEditUdrzZariad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUdrzZariad, "BCheckEditUdrzZariad")
        Me.BCheckEditUdrzZariad.Name = "BCheckEditUdrzZariad"
        Me.BCheckEditUdrzZariad.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditUdrzZariad.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditUdrzZariad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUdrzZariad.Properties.Caption = resources.GetString("BCheckEditUdrzZariad.Properties.Caption")
        Me.BCheckEditUdrzZariad.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSledVtzPrehl
        '
        Me.BCheckEditSledVtzPrehl.EnterIndex = 0
        Me.BCheckEditSledVtzPrehl.EnterMoveNextControl = True
        Me.BCheckEditSledVtzPrehl.EnterStop = False
        Me.BCheckEditSledVtzPrehl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSledVtzPrehl, "BCheckEditSledVtzPrehl")
        Me.BCheckEditSledVtzPrehl.Name = "BCheckEditSledVtzPrehl"
        Me.BCheckEditSledVtzPrehl.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditSledVtzPrehl.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditSledVtzPrehl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSledVtzPrehl.Properties.Caption = resources.GetString("BCheckEditSledVtzPrehl.Properties.Caption")
        Me.BCheckEditSledVtzPrehl.StyleController = Me.BLayoutControl1
        '
        'BCheckEditUdrzPripadov
        '
        Me.BCheckEditUdrzPripadov.EnterIndex = 0
        Me.BCheckEditUdrzPripadov.EnterMoveNextControl = True
        Me.BCheckEditUdrzPripadov.EnterStop = False
        Me.BCheckEditUdrzPripadov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditUdrzPripadov, "BCheckEditUdrzPripadov")
        Me.BCheckEditUdrzPripadov.Name = "BCheckEditUdrzPripadov"
        Me.BCheckEditUdrzPripadov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditUdrzPripadov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditUdrzPripadov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditUdrzPripadov.Properties.Caption = resources.GetString("BCheckEditUdrzPripadov.Properties.Caption")
        Me.BCheckEditUdrzPripadov.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem24, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.EmptySpaceItem5, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem17, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem14})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(576, 402)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditLanUrlApk
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(539, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditLanUrlWcf
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 178)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(540, 32)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditWebUrlWcf
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(540, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditRelPathWCF
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(504, 34)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditLANApkConfigXML
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(539, 32)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(129, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 160)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(576, 18)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 274)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(576, 96)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BSimpleButtonOpen2
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(539, 64)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(37, 32)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButtonOpen3
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(540, 178)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BSimpleButtonOpen5
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(540, 210)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(504, 240)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(36, 34)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEditDirSettings
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(539, 32)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(539, 128)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(37, 32)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(392, 370)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(184, 32)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(148, 370)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(244, 32)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BSimpleButton4
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 370)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(148, 32)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BTextEditWebUrlApk
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(539, 34)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BSimpleButton5
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(539, 32)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(37, 32)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BSimpleButton6
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(540, 242)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextEditWEBApkConfigXML
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(539, 32)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BSimpleButtonOpen21
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(539, 96)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(37, 32)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BSimpleButtonOpen1
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(539, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(37, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(584, 432)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupPrisCesty
        Me.TabbedControlGroup1.SelectedTabPageIndex = 2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(584, 432)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup4, Me.LayoutControlGroupPrisCesty})
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem6, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem35})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(576, 402)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditGcmApiKey
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(576, 30)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(264, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(118, 60)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVerzia
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(382, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(194, 60)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(29, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditMobilnaAplikacia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(264, 30)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(576, 30)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(289, 30)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditDruhOs
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(264, 30)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditZakazat
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(289, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(130, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(419, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(157, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.UPanelGridMobilneZariadenia
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(576, 252)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.EmptySpaceItem7, Me.EmptySpaceItem6, Me.LayoutControlItem31, Me.LayoutControlItem34})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(576, 402)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BCheckEditVytVykPrace
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(278, 29)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BCheckEditUdrzZariad
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(278, 29)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BCheckEditSledVtzPrehl
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 87)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(278, 29)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem30.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 146)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(278, 256)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(278, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(298, 402)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BCheckEditUdrzPripadov
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(278, 29)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(278, 30)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlGroupPrisCesty
        '
        resources.ApplyResources(Me.LayoutControlGroupPrisCesty, "LayoutControlGroupPrisCesty")
        Me.LayoutControlGroupPrisCesty.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36, Me.SimpleLabelItem1, Me.LayoutControlItem38, Me.EmptySpaceItem11, Me.SimpleLabelItem2, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem46, Me.LayoutControlItem45, Me.LayoutControlItem44, Me.EmptySpaceItem8, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.EmptySpaceItem12, Me.LayoutControlItemInfoLabel, Me.EmptySpaceItem13, Me.EmptySpaceItem9, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.EmptySpaceItem10, Me.LayoutControlItem39, Me.LayoutControlItem37})
        Me.LayoutControlGroupPrisCesty.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupPrisCesty.Name = "LayoutControlGroupPrisCesty"
        Me.LayoutControlGroupPrisCesty.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupPrisCesty.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroupPrisCesty.Size = New System.Drawing.Size(576, 402)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BTextEditServerWeb
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(10, 28)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem36.Size = New System.Drawing.Size(472, 26)
        Me.LayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(106, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(10, 0)
        Me.SimpleLabelItem1.MinSize = New System.Drawing.Size(92, 28)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(556, 28)
        Me.SimpleLabelItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(88, 13)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BTextEditServerLan
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(10, 54)
        Me.LayoutControlItem38.MinSize = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem38.Size = New System.Drawing.Size(472, 26)
        Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(10, 192)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(556, 41)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(556, 41)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(556, 41)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(10, 80)
        Me.SimpleLabelItem2.MinSize = New System.Drawing.Size(133, 28)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(556, 34)
        Me.SimpleLabelItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(129, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BTextEditWcfDir
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(10, 114)
        Me.LayoutControlItem40.MinSize = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem40.Size = New System.Drawing.Size(472, 26)
        Me.LayoutControlItem40.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BSimpleButtonTestWcfDir
        Me.LayoutControlItem41.Location = New System.Drawing.Point(524, 114)
        Me.LayoutControlItem41.MaxSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem41.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem41.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem41.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BTextEditApkDir
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(10, 140)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem42.Size = New System.Drawing.Size(472, 26)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BSimpleButtonTestApkDir
        Me.LayoutControlItem43.Location = New System.Drawing.Point(524, 140)
        Me.LayoutControlItem43.MaxSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem43.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem43.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem43.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BSimpleButtonTestXml
        Me.LayoutControlItem46.Location = New System.Drawing.Point(524, 166)
        Me.LayoutControlItem46.MaxSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem46.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem46.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem46.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem46.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BSimpleButtonGenXml
        Me.LayoutControlItem45.Location = New System.Drawing.Point(482, 166)
        Me.LayoutControlItem45.MaxSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem45.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem45.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BTextEditXmlDir
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(10, 166)
        Me.LayoutControlItem44.MinSize = New System.Drawing.Size(188, 24)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem44.Size = New System.Drawing.Size(430, 26)
        Me.LayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(10, 259)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(556, 104)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BSimpleButtonGenDefValues
        Me.LayoutControlItem47.Location = New System.Drawing.Point(244, 233)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem47.Size = New System.Drawing.Size(164, 26)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem47.TextVisible = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.BSimpleButtonPrintQrCodes
        Me.LayoutControlItem48.Location = New System.Drawing.Point(408, 233)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem48.Size = New System.Drawing.Size(158, 26)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(10, 233)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(234, 26)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemInfoLabel
        '
        Me.LayoutControlItemInfoLabel.Control = Me.BLabelControl1
        Me.LayoutControlItemInfoLabel.Location = New System.Drawing.Point(10, 363)
        Me.LayoutControlItemInfoLabel.MinSize = New System.Drawing.Size(20, 23)
        Me.LayoutControlItemInfoLabel.Name = "LayoutControlItemInfoLabel"
        Me.LayoutControlItemInfoLabel.Size = New System.Drawing.Size(556, 39)
        Me.LayoutControlItemInfoLabel.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemInfoLabel.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemInfoLabel.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 402)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(566, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 402)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BSimpleButtonLoadWcfDir
        Me.LayoutControlItem49.Location = New System.Drawing.Point(482, 114)
        Me.LayoutControlItem49.MaxSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem49.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem49.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem49.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem49.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BSimpleButtonLoadApkFolder
        Me.LayoutControlItem50.Location = New System.Drawing.Point(482, 140)
        Me.LayoutControlItem50.MaxSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem50.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem50.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.BSimpleButtonLoadXmlDir
        Me.LayoutControlItem51.Location = New System.Drawing.Point(440, 166)
        Me.LayoutControlItem51.MaxSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem51.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem51.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem51.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem51.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(524, 28)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(42, 52)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BSimpleButtonTestServerLan
        Me.LayoutControlItem39.Location = New System.Drawing.Point(482, 54)
        Me.LayoutControlItem39.MaxSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem39.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem39.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BSimpleButtonTestServerWeb
        Me.LayoutControlItem37.Location = New System.Drawing.Point(482, 28)
        Me.LayoutControlItem37.MaxSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem37.MinSize = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem37.Size = New System.Drawing.Size(42, 26)
        Me.LayoutControlItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'BSimpleButtonOpen4
        '
        Me.BSimpleButtonOpen4.EnterIndex = 0
        Me.BSimpleButtonOpen4.EnterMoveNextControl = False
        Me.BSimpleButtonOpen4.EnterStop = False
        Me.BSimpleButtonOpen4.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOpen4.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOpen4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        resources.ApplyResources(Me.BSimpleButtonOpen4, "BSimpleButtonOpen4")
        Me.BSimpleButtonOpen4.Name = "BSimpleButtonOpen4"
        Me.BSimpleButtonOpen4.PaintDisabledAsEnabled = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditLanUrlApk
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem1"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(474, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BSimpleButtonOpen4
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(540, 106)
        Me.LayoutControlItem18.Name = "LayoutControlItem17"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BSimpleButtonOpen4
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(540, 106)
        Me.LayoutControlItem19.Name = "LayoutControlItem17"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        '$this
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Controls.Add(Me.BSimpleButtonOpen4)
        Me.Name = "EditMobilnaAplikacia"
        Me.Controls.SetChildIndex(Me.BSimpleButtonOpen4, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditWebUrlApk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDirSettings.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLANApkConfigXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRelPathWCF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditWebUrlWcf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLanUrlWcf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLanUrlApk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditWEBApkConfigXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditXmlDir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditApkDir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditWcfDir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditServerLan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditServerWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhOs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZakazat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVerzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMobilnaAplikacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditGcmApiKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVytVykPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUdrzZariad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSledVtzPrehl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUdrzPripadov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupPrisCesty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemInfoLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
