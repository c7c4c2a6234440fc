<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMobilneZariadenie
    Inherits [_frmEditDetail]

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMobilneZariadenie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditStavPrihlas = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditPopisZariad = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEdit1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditStavMZ = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditDruhOs = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditTitul = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditZakazat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVerzia = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditMobilnaAplikacia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.UPanelGrid1MobilOperacie = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditDatPoslPrist = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditIMEI = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUzivatelID = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPristup = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditTypMZtyp = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditStavPrihlas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisZariad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStavMZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhOs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTitul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZakazat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVerzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMobilnaAplikacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatPoslPrist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIMEI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUzivatelID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPristup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypMZtyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStavPrihlas)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopisZariad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStavMZ)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhOs)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTitul)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZakazat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVerzia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMobilnaAplikacia)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGrid1MobilOperacie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDatPoslPrist)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIMEI)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUzivatelID)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPristup)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypMZtyp)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(537, 218, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
        'BLookUpEditStavPrihlas
        '
        Me.BLookUpEditStavPrihlas.EnterIndex = 0
        Me.BLookUpEditStavPrihlas.EnterMoveNextControl = True
        Me.BLookUpEditStavPrihlas.EnterStop = False
        Me.BLookUpEditStavPrihlas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditStavPrihlas, "BLookUpEditStavPrihlas")
        Me.BLookUpEditStavPrihlas.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStavPrihlas.Name = "BLookUpEditStavPrihlas"
        Me.BLookUpEditStavPrihlas.NoUpAndDown = True
        Me.BLookUpEditStavPrihlas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditStavPrihlas.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditStavPrihlas.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditStavPrihlas.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditStavPrihlas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditStavPrihlas.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditStavPrihlas.Properties.NullText = resources.GetString("BLookUpEditStavPrihlas.Properties.NullText")
        Me.BLookUpEditStavPrihlas.Properties.ReadOnly = True
        Me.BLookUpEditStavPrihlas.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopisZariad
        '
        Me.BTextEditPopisZariad.EnterIndex = 0
        Me.BTextEditPopisZariad.EnterMoveNextControl = True
        Me.BTextEditPopisZariad.EnterStop = False
        Me.BTextEditPopisZariad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisZariad, "BTextEditPopisZariad")
        Me.BTextEditPopisZariad.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisZariad.Name = "BTextEditPopisZariad"
        Me.BTextEditPopisZariad.NoUpAndDown = True
        Me.BTextEditPopisZariad.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopisZariad.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopisZariad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisZariad.Properties.ReadOnly = True
        Me.BTextEditPopisZariad.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisZariad.StyleController = Me.BLayoutControl1
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterMoveNextControl = True
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.MenuManager = Me.BarManagerEdit
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit1
        '
        Me.BCheckEdit1.EnterIndex = 0
        Me.BCheckEdit1.EnterMoveNextControl = True
        Me.BCheckEdit1.EnterStop = False
        Me.BCheckEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit1, "BCheckEdit1")
        Me.BCheckEdit1.MenuManager = Me.BarManagerEdit
        Me.BCheckEdit1.Name = "BCheckEdit1"
        Me.BCheckEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEdit1.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEdit1.Properties.ReadOnly = True
        Me.BCheckEdit1.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditStavMZ
        '
        Me.BLookUpEditStavMZ.EnterIndex = 0
        Me.BLookUpEditStavMZ.EnterMoveNextControl = True
        Me.BLookUpEditStavMZ.EnterStop = False
        Me.BLookUpEditStavMZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditStavMZ, "BLookUpEditStavMZ")
        Me.BLookUpEditStavMZ.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStavMZ.Name = "BLookUpEditStavMZ"
        Me.BLookUpEditStavMZ.NoUpAndDown = True
        Me.BLookUpEditStavMZ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditStavMZ.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditStavMZ.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditStavMZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditStavMZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditStavMZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditStavMZ.Properties.NullText = resources.GetString("BLookUpEditStavMZ.Properties.NullText")
        Me.BLookUpEditStavMZ.Properties.ReadOnly = True
        Me.BLookUpEditStavMZ.StyleController = Me.BLayoutControl1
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
        'BLookUpEditTitul
        '
        Me.BLookUpEditTitul.DajLenPrezeranie = False
        Me.BLookUpEditTitul.EditValueObject = Nothing
        Me.BLookUpEditTitul.EnterIndex = 0
        Me.BLookUpEditTitul.EnterMoveNextControl = True
        Me.BLookUpEditTitul.EnterStop = False
        Me.BLookUpEditTitul.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTitul, "BLookUpEditTitul")
        Me.BLookUpEditTitul.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTitul.Name = "BLookUpEditTitul"
        Me.BLookUpEditTitul.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTitul.NoUpAndDown = True
        Me.BLookUpEditTitul.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTitul.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditTitul.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditTitul.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTitul.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTitul.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTitul.Properties.NullText = resources.GetString("BLookUpEditTitul.Properties.NullText")
        Me.BLookUpEditTitul.Properties.ReadOnly = True
        Me.BLookUpEditTitul.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTitul.VypniTriBodkyTlacitka = False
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
        Me.BCheckEditZakazat.Properties.ReadOnly = True
        Me.BCheckEditZakazat.StyleController = Me.BLayoutControl1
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
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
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
        'UPanelGrid1MobilOperacie
        '
        Me.UPanelGrid1MobilOperacie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGrid1MobilOperacie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGrid1MobilOperacie.ChangeColumnsDict = Nothing
        Me.UPanelGrid1MobilOperacie.DataObjectType = Nothing
        Me.UPanelGrid1MobilOperacie.DataSource = Nothing
        Me.UPanelGrid1MobilOperacie.DataTypeCollection = Nothing
        Me.UPanelGrid1MobilOperacie.DC_Postfix = ""
        Me.UPanelGrid1MobilOperacie.filteringUIContext = Nothing
        Me.UPanelGrid1MobilOperacie.FormatColumnsDict = Nothing
        Me.UPanelGrid1MobilOperacie.GridID = Nothing
        Me.UPanelGrid1MobilOperacie.GridStatusBar = DevExpress.XtraEditors.StatusBarMode.underGrid
        Me.UPanelGrid1MobilOperacie.IsLinqDatasource = False
        Me.UPanelGrid1MobilOperacie.jePrezeraciMod = False
        Me.UPanelGrid1MobilOperacie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGrid1MobilOperacie, "UPanelGrid1MobilOperacie")
        Me.UPanelGrid1MobilOperacie.MaSumary = False
        Me.UPanelGrid1MobilOperacie.NahradnyTypPreTlacak = Nothing
        Me.UPanelGrid1MobilOperacie.Name = "UPanelGrid1MobilOperacie"
        Me.UPanelGrid1MobilOperacie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGrid1MobilOperacie.NechcemNacitavatPohlady = False
        Me.UPanelGrid1MobilOperacie.NechcemSpravuFiltrov = False
        Me.UPanelGrid1MobilOperacie.NedavatMesiacDoTextu = False
        Me.UPanelGrid1MobilOperacie.NotSaveRestore = False
        Me.UPanelGrid1MobilOperacie.oAplikaciaData = Nothing
        Me.UPanelGrid1MobilOperacie.oAplikaciaWin = Nothing
        Me.UPanelGrid1MobilOperacie.ObdobiePanelu = Nothing
        Me.UPanelGrid1MobilOperacie.Oid = ""
        Me.UPanelGrid1MobilOperacie.ParentPanel = Nothing
        Me.UPanelGrid1MobilOperacie.PivotForm = Nothing
        Me.UPanelGrid1MobilOperacie.PomObjectType = Nothing
        Me.UPanelGrid1MobilOperacie.PovolDragDropNaPaneli = False
        Me.UPanelGrid1MobilOperacie.PriamaTlac = False
        Me.UPanelGrid1MobilOperacie.QuickSearchEnabled = False
        Me.UPanelGrid1MobilOperacie.RiadkovaEditacia = False
        Me.UPanelGrid1MobilOperacie.RokVisible = False
        Me.UPanelGrid1MobilOperacie.SchovavatTooBar = False
        Me.UPanelGrid1MobilOperacie.SchovavatZalozku = False
        Me.UPanelGrid1MobilOperacie.SpravcaRozlozeni = Nothing
        Me.UPanelGrid1MobilOperacie.StlpcePostFix = Nothing
        Me.UPanelGrid1MobilOperacie.StlpcePostFixPivot = Nothing
        Me.UPanelGrid1MobilOperacie.Uow = Nothing
        Me.UPanelGrid1MobilOperacie.UseQuickSearch = True
        Me.UPanelGrid1MobilOperacie.ZakazKopia = False
        Me.UPanelGrid1MobilOperacie.ZobrazitBarNadpis = True
        '
        'BTextEditDatPoslPrist
        '
        Me.BTextEditDatPoslPrist.EnterIndex = 0
        Me.BTextEditDatPoslPrist.EnterMoveNextControl = True
        Me.BTextEditDatPoslPrist.EnterStop = False
        Me.BTextEditDatPoslPrist.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatPoslPrist, "BTextEditDatPoslPrist")
        Me.BTextEditDatPoslPrist.MenuManager = Me.BarManagerEdit
        Me.BTextEditDatPoslPrist.Name = "BTextEditDatPoslPrist"
        Me.BTextEditDatPoslPrist.NoUpAndDown = True
        Me.BTextEditDatPoslPrist.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDatPoslPrist.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDatPoslPrist.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatPoslPrist.Properties.ReadOnly = True
        Me.BTextEditDatPoslPrist.ReadOnlyKeepNormalColors = True
        Me.BTextEditDatPoslPrist.StyleController = Me.BLayoutControl1
        '
        'BTextEditIMEI
        '
        Me.BTextEditIMEI.EnterIndex = 0
        Me.BTextEditIMEI.EnterMoveNextControl = True
        Me.BTextEditIMEI.EnterStop = False
        Me.BTextEditIMEI.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditIMEI, "BTextEditIMEI")
        Me.BTextEditIMEI.MenuManager = Me.BarManagerEdit
        Me.BTextEditIMEI.Name = "BTextEditIMEI"
        Me.BTextEditIMEI.NoUpAndDown = True
        Me.BTextEditIMEI.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditIMEI.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditIMEI.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIMEI.Properties.ReadOnly = True
        Me.BTextEditIMEI.ReadOnlyKeepNormalColors = True
        Me.BTextEditIMEI.StyleController = Me.BLayoutControl1
        '
        'BTextEditUzivatelID
        '
        Me.BTextEditUzivatelID.EnterIndex = 0
        Me.BTextEditUzivatelID.EnterMoveNextControl = True
        Me.BTextEditUzivatelID.EnterStop = False
        Me.BTextEditUzivatelID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUzivatelID, "BTextEditUzivatelID")
        Me.BTextEditUzivatelID.MenuManager = Me.BarManagerEdit
        Me.BTextEditUzivatelID.Name = "BTextEditUzivatelID"
        Me.BTextEditUzivatelID.NoUpAndDown = True
        Me.BTextEditUzivatelID.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUzivatelID.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditUzivatelID.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUzivatelID.Properties.ReadOnly = True
        Me.BTextEditUzivatelID.ReadOnlyKeepNormalColors = True
        Me.BTextEditUzivatelID.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditPristup
        '
        Me.BLookUpEditPristup.EnterIndex = 0
        Me.BLookUpEditPristup.EnterMoveNextControl = True
        Me.BLookUpEditPristup.EnterStop = False
        Me.BLookUpEditPristup.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditPristup, "BLookUpEditPristup")
        Me.BLookUpEditPristup.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditPristup.Name = "BLookUpEditPristup"
        Me.BLookUpEditPristup.NoUpAndDown = True
        Me.BLookUpEditPristup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPristup.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPristup.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditPristup.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPristup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPristup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPristup.Properties.NullText = resources.GetString("BLookUpEditPristup.Properties.NullText")
        Me.BLookUpEditPristup.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypMZtyp
        '
        Me.BTextEditTypMZtyp.EnterIndex = 0
        Me.BTextEditTypMZtyp.EnterMoveNextControl = True
        Me.BTextEditTypMZtyp.EnterStop = False
        Me.BTextEditTypMZtyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypMZtyp, "BTextEditTypMZtyp")
        Me.BTextEditTypMZtyp.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypMZtyp.Name = "BTextEditTypMZtyp"
        Me.BTextEditTypMZtyp.NoUpAndDown = True
        Me.BTextEditTypMZtyp.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypMZtyp.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTypMZtyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypMZtyp.Properties.ReadOnly = True
        Me.BTextEditTypMZtyp.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypMZtyp.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.TabbedControlGroup1, Me.LayoutControlItem9, Me.LayoutControlItem2, Me.LayoutControlItem15, Me.LayoutControlItem4, Me.LayoutControlItem16, Me.LayoutControlItem5, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(486, 351)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditTypMZtyp
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditPristup
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditDatPoslPrist
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(79, 13)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 180)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(486, 171)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlGroup2})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem8, Me.LayoutControlItem12, Me.EmptySpaceItem4, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(478, 141)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(268, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditZakazat
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditVerzia
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(292, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(186, 30)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(29, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(478, 81)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(79, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(268, 30)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(24, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditTitul
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLookUpEditDruhOs
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(159, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(149, 30)
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem18, Me.LayoutControlItem17})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(478, 141)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(30, 141)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEdit2
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(30, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(346, 141)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(376, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(102, 141)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(478, 141)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGrid1MobilOperacie
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(478, 141)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEdit1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(236, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(29, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditMobilnaAplikacia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditStavMZ
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(236, 90)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditUzivatelID
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(236, 120)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCheckEdit1
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(377, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(109, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditIMEI
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(236, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditPopisZariad
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(377, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLookUpEditStavPrihlas
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(79, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(236, 150)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(250, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditMobilneZariadenie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMobilneZariadenie"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditStavPrihlas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisZariad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStavMZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhOs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTitul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZakazat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVerzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMobilnaAplikacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatPoslPrist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIMEI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUzivatelID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPristup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypMZtyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditTypMZtyp As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLookUpEditPristup As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextEditUzivatelID As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BTextEditIMEI As bTextEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BTextEditDatPoslPrist As bTextEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents UPanelGrid1MobilOperacie As uPanelGrid
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BLookUpEditMobilnaAplikacia As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BTextEditVerzia As bTextEdit
    Friend WithEvents BTextEdit1 As bTextEdit
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BCheckEditZakazat As bCheckEdit
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents BLookUpEditTitul As bLookUpEditXpc
    Friend WithEvents BLookUpEditDruhOs As bImageComboBoxEdit
    Friend WithEvents BLookUpEditStavMZ As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents BCheckEdit1 As bCheckEdit
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents BTextEdit2 As bTextEdit
    Friend WithEvents BTextEditPopisZariad As bTextEdit
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents BLookUpEditStavPrihlas As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BSimpleButton2 As bSimpleButton
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
End Class
