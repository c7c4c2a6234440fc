<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDanovyUrad
    Inherits ObneDor.Fw.Win._frmEditDetail


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovyUrad))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridLookUpEditXnoZodpovednaOsoba = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditSpecificky = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKSZavislaCinnost = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVariabilny = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoUcetZavCinnost = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.ButtonEditCestNaMesPrehl = New DevExpress.XtraEditors.ButtonEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoPostovaAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditOUD = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoUcetDPH = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditKSDPH = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDPPO = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditKSDPPOPredd = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKSDPPOVyuct = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDzMV = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditKSDMVPredd = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKSDMVVyuct = New ObneDor.Fw.Win.bTextEdit()
        Me.ButtonEditCestaNaUlozenieDanPrehladov = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlItemVariabilny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCisloPlatitela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemZavislaCinnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZavislaCinnost1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKonstantny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKonstantny1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZavislaCinnost2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKonstantny3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZavislaCinnost4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKonstantny5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKonstantny2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKonstantny4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSpecificky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayCestanaUlozenieDanPrehladov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditXnoZodpovednaOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSpecificky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKSZavislaCinnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVariabilny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcetZavCinnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditCestNaMesPrehl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOUD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcetDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKSDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDPPO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKSDPPOPredd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKSDPPOVyuct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDzMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKSDMVPredd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKSDMVVyuct.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEditCestaNaUlozenieDanPrehladov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVariabilny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloPlatitela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZavislaCinnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZavislaCinnost1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonstantny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonstantny1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZavislaCinnost2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonstantny3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZavislaCinnost4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonstantny5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonstantny2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonstantny4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSpecificky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCestanaUlozenieDanPrehladov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZodpovednaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSpecificky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKSZavislaCinnost)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVariabilny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcetZavCinnost)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestNaMesPrehl)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPostovaAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOUD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcetDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKSDPH)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDPPO)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKSDPPOPredd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKSDPPOVyuct)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDzMV)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKSDMVPredd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKSDMVVyuct)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditCestaNaUlozenieDanPrehladov)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVariabilny})
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1127, 171, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BGridLookUpEditXnoZodpovednaOsoba
        '
        Me.BGridLookUpEditXnoZodpovednaOsoba.DetailMember = Nothing
        Me.BGridLookUpEditXnoZodpovednaOsoba.EditValueObject = Nothing
        Me.BGridLookUpEditXnoZodpovednaOsoba.EnterIndex = 0
        Me.BGridLookUpEditXnoZodpovednaOsoba.EnterStop = False
        Me.BGridLookUpEditXnoZodpovednaOsoba.Funkcie = Nothing
        Me.BGridLookUpEditXnoZodpovednaOsoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoZodpovednaOsoba, "BGridLookUpEditXnoZodpovednaOsoba")
        Me.BGridLookUpEditXnoZodpovednaOsoba.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoZodpovednaOsoba.Name = "BGridLookUpEditXnoZodpovednaOsoba"
        Me.BGridLookUpEditXnoZodpovednaOsoba.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoZodpovednaOsoba.NoUpAndDown = False
        Me.BGridLookUpEditXnoZodpovednaOsoba.ParentObject = Nothing
        Me.BGridLookUpEditXnoZodpovednaOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoZodpovednaOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoZodpovednaOsoba.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoZodpovednaOsoba.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZodpovednaOsoba.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoZodpovednaOsoba.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoZodpovednaOsoba.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditSpecificky
        '
        Me.BTextEditSpecificky.EnterIndex = 0
        Me.BTextEditSpecificky.EnterMoveNextControl = True
        Me.BTextEditSpecificky.EnterStop = False
        Me.BTextEditSpecificky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSpecificky, "BTextEditSpecificky")
        Me.BTextEditSpecificky.MenuManager = Me.BarManagerEdit
        Me.BTextEditSpecificky.Name = "BTextEditSpecificky"
        Me.BTextEditSpecificky.NoUpAndDown = True
        Me.BTextEditSpecificky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSpecificky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSpecificky.ReadOnlyKeepNormalColors = True
        Me.BTextEditSpecificky.StyleController = Me.BLayoutControl1
        '
        'BTextEditKSZavislaCinnost
        '
        Me.BTextEditKSZavislaCinnost.EnterIndex = 0
        Me.BTextEditKSZavislaCinnost.EnterMoveNextControl = True
        Me.BTextEditKSZavislaCinnost.EnterStop = False
        Me.BTextEditKSZavislaCinnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKSZavislaCinnost, "BTextEditKSZavislaCinnost")
        Me.BTextEditKSZavislaCinnost.MenuManager = Me.BarManagerEdit
        Me.BTextEditKSZavislaCinnost.Name = "BTextEditKSZavislaCinnost"
        Me.BTextEditKSZavislaCinnost.NoUpAndDown = True
        Me.BTextEditKSZavislaCinnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKSZavislaCinnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKSZavislaCinnost.ReadOnlyKeepNormalColors = True
        Me.BTextEditKSZavislaCinnost.StyleController = Me.BLayoutControl1
        '
        'BTextEditVariabilny
        '
        resources.ApplyResources(Me.BTextEditVariabilny, "BTextEditVariabilny")
        Me.BTextEditVariabilny.EnterIndex = 0
        Me.BTextEditVariabilny.EnterMoveNextControl = True
        Me.BTextEditVariabilny.EnterStop = False
        Me.BTextEditVariabilny.HodnotaAutomatickyPamatat = False
        Me.BTextEditVariabilny.MenuManager = Me.BarManagerEdit
        Me.BTextEditVariabilny.Name = "BTextEditVariabilny"
        Me.BTextEditVariabilny.NoUpAndDown = True
        Me.BTextEditVariabilny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVariabilny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVariabilny.ReadOnlyKeepNormalColors = True
        Me.BTextEditVariabilny.StyleController = Me.BLayoutControl1
        Me.BTextEditVariabilny.TabStop = False
        '
        'BLookUpEditXnoUcetZavCinnost
        '
        Me.BLookUpEditXnoUcetZavCinnost.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcetZavCinnost.DetailMember = Nothing
        Me.BLookUpEditXnoUcetZavCinnost.EditValueObject = Nothing
        Me.BLookUpEditXnoUcetZavCinnost.EnterIndex = 0
        Me.BLookUpEditXnoUcetZavCinnost.EnterMoveNextControl = True
        Me.BLookUpEditXnoUcetZavCinnost.EnterStop = False
        Me.BLookUpEditXnoUcetZavCinnost.Funkcie = Nothing
        Me.BLookUpEditXnoUcetZavCinnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcetZavCinnost, "BLookUpEditXnoUcetZavCinnost")
        Me.BLookUpEditXnoUcetZavCinnost.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUcetZavCinnost.Name = "BLookUpEditXnoUcetZavCinnost"
        Me.BLookUpEditXnoUcetZavCinnost.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcetZavCinnost.NoUpAndDown = True
        Me.BLookUpEditXnoUcetZavCinnost.ParentObject = Nothing
        Me.BLookUpEditXnoUcetZavCinnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUcetZavCinnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUcetZavCinnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUcetZavCinnost.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoUcetZavCinnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcetZavCinnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcetZavCinnost.Properties.NullText = resources.GetString("BLookUpEditXnoUcetZavCinnost.Properties.NullText")
        Me.BLookUpEditXnoUcetZavCinnost.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcetZavCinnost.VypniEditTlacitka = False
        Me.BLookUpEditXnoUcetZavCinnost.VypniGridTlacitko = False
        Me.BLookUpEditXnoUcetZavCinnost.VypniNovy = False
        Me.BLookUpEditXnoUcetZavCinnost.VypniTriBodkyTlacitka = True
        '
        'ButtonEditCestNaMesPrehl
        '
        resources.ApplyResources(Me.ButtonEditCestNaMesPrehl, "ButtonEditCestNaMesPrehl")
        Me.ButtonEditCestNaMesPrehl.MenuManager = Me.BarManagerEdit
        Me.ButtonEditCestNaMesPrehl.Name = "ButtonEditCestNaMesPrehl"
        Me.ButtonEditCestNaMesPrehl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditCestNaMesPrehl.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoPostovaAdresa
        '
        Me.BLookUpEditXnoPostovaAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoPostovaAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoPostovaAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoPostovaAdresa.EnterIndex = 0
        Me.BLookUpEditXnoPostovaAdresa.EnterMoveNextControl = True
        Me.BLookUpEditXnoPostovaAdresa.EnterStop = False
        Me.BLookUpEditXnoPostovaAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoPostovaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPostovaAdresa, "BLookUpEditXnoPostovaAdresa")
        Me.BLookUpEditXnoPostovaAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPostovaAdresa.Name = "BLookUpEditXnoPostovaAdresa"
        Me.BLookUpEditXnoPostovaAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPostovaAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoPostovaAdresa.ParentObject = Nothing
        Me.BLookUpEditXnoPostovaAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPostovaAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPostovaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPostovaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPostovaAdresa.Properties.NullText = resources.GetString("BLookUpEditXnoPostovaAdresa.Properties.NullText")
        Me.BLookUpEditXnoPostovaAdresa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPostovaAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoPostovaAdresa.VypniGridTlacitko = True
        Me.BLookUpEditXnoPostovaAdresa.VypniNovy = False
        Me.BLookUpEditXnoPostovaAdresa.VypniTriBodkyTlacitka = False
        '
        'BTextEditOUD
        '
        Me.BTextEditOUD.EnterIndex = 0
        Me.BTextEditOUD.EnterMoveNextControl = True
        Me.BTextEditOUD.EnterStop = False
        Me.BTextEditOUD.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditOUD, "BTextEditOUD")
        Me.BTextEditOUD.MenuManager = Me.BarManagerEdit
        Me.BTextEditOUD.Name = "BTextEditOUD"
        Me.BTextEditOUD.NoUpAndDown = True
        Me.BTextEditOUD.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditOUD.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOUD.ReadOnlyKeepNormalColors = True
        Me.BTextEditOUD.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoUcetDPH
        '
        Me.BLookUpEditXnoUcetDPH.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcetDPH.DetailMember = Nothing
        Me.BLookUpEditXnoUcetDPH.EditValueObject = Nothing
        Me.BLookUpEditXnoUcetDPH.EnterIndex = 0
        Me.BLookUpEditXnoUcetDPH.EnterMoveNextControl = True
        Me.BLookUpEditXnoUcetDPH.EnterStop = False
        Me.BLookUpEditXnoUcetDPH.Funkcie = Nothing
        Me.BLookUpEditXnoUcetDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcetDPH, "BLookUpEditXnoUcetDPH")
        Me.BLookUpEditXnoUcetDPH.Name = "BLookUpEditXnoUcetDPH"
        Me.BLookUpEditXnoUcetDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcetDPH.NoUpAndDown = True
        Me.BLookUpEditXnoUcetDPH.ParentObject = Nothing
        Me.BLookUpEditXnoUcetDPH.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUcetDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUcetDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUcetDPH.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoUcetDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcetDPH.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcetDPH.Properties.NullText = resources.GetString("BLookUpEditXnoUcetDPH.Properties.NullText")
        Me.BLookUpEditXnoUcetDPH.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcetDPH.VypniEditTlacitka = False
        Me.BLookUpEditXnoUcetDPH.VypniGridTlacitko = False
        Me.BLookUpEditXnoUcetDPH.VypniNovy = False
        Me.BLookUpEditXnoUcetDPH.VypniTriBodkyTlacitka = True
        '
        'BTextEditKSDPH
        '
        Me.BTextEditKSDPH.EnterIndex = 0
        Me.BTextEditKSDPH.EnterMoveNextControl = True
        Me.BTextEditKSDPH.EnterStop = False
        Me.BTextEditKSDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKSDPH, "BTextEditKSDPH")
        Me.BTextEditKSDPH.Name = "BTextEditKSDPH"
        Me.BTextEditKSDPH.NoUpAndDown = True
        Me.BTextEditKSDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKSDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKSDPH.ReadOnlyKeepNormalColors = True
        Me.BTextEditKSDPH.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDPPO
        '
        Me.BLookUpEditXnoDPPO.DajLenPrezeranie = False
        Me.BLookUpEditXnoDPPO.DetailMember = Nothing
        Me.BLookUpEditXnoDPPO.EditValueObject = Nothing
        Me.BLookUpEditXnoDPPO.EnterIndex = 0
        Me.BLookUpEditXnoDPPO.EnterMoveNextControl = True
        Me.BLookUpEditXnoDPPO.EnterStop = False
        Me.BLookUpEditXnoDPPO.Funkcie = Nothing
        Me.BLookUpEditXnoDPPO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDPPO, "BLookUpEditXnoDPPO")
        Me.BLookUpEditXnoDPPO.Name = "BLookUpEditXnoDPPO"
        Me.BLookUpEditXnoDPPO.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDPPO.NoUpAndDown = True
        Me.BLookUpEditXnoDPPO.ParentObject = Nothing
        Me.BLookUpEditXnoDPPO.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDPPO.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDPPO.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDPPO.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoDPPO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDPPO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDPPO.Properties.NullText = resources.GetString("BLookUpEditXnoDPPO.Properties.NullText")
        Me.BLookUpEditXnoDPPO.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDPPO.VypniEditTlacitka = False
        Me.BLookUpEditXnoDPPO.VypniGridTlacitko = False
        Me.BLookUpEditXnoDPPO.VypniNovy = False
        Me.BLookUpEditXnoDPPO.VypniTriBodkyTlacitka = True
        '
        'BTextEditKSDPPOPredd
        '
        Me.BTextEditKSDPPOPredd.EnterIndex = 0
        Me.BTextEditKSDPPOPredd.EnterMoveNextControl = True
        Me.BTextEditKSDPPOPredd.EnterStop = False
        Me.BTextEditKSDPPOPredd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKSDPPOPredd, "BTextEditKSDPPOPredd")
        Me.BTextEditKSDPPOPredd.Name = "BTextEditKSDPPOPredd"
        Me.BTextEditKSDPPOPredd.NoUpAndDown = True
        Me.BTextEditKSDPPOPredd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKSDPPOPredd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKSDPPOPredd.ReadOnlyKeepNormalColors = True
        Me.BTextEditKSDPPOPredd.StyleController = Me.BLayoutControl1
        '
        'BTextEditKSDPPOVyuct
        '
        Me.BTextEditKSDPPOVyuct.EnterIndex = 0
        Me.BTextEditKSDPPOVyuct.EnterMoveNextControl = True
        Me.BTextEditKSDPPOVyuct.EnterStop = False
        Me.BTextEditKSDPPOVyuct.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKSDPPOVyuct, "BTextEditKSDPPOVyuct")
        Me.BTextEditKSDPPOVyuct.Name = "BTextEditKSDPPOVyuct"
        Me.BTextEditKSDPPOVyuct.NoUpAndDown = True
        Me.BTextEditKSDPPOVyuct.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKSDPPOVyuct.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKSDPPOVyuct.ReadOnlyKeepNormalColors = True
        Me.BTextEditKSDPPOVyuct.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDzMV
        '
        Me.BLookUpEditXnoDzMV.DajLenPrezeranie = False
        Me.BLookUpEditXnoDzMV.DetailMember = Nothing
        Me.BLookUpEditXnoDzMV.EditValueObject = Nothing
        Me.BLookUpEditXnoDzMV.EnterIndex = 0
        Me.BLookUpEditXnoDzMV.EnterMoveNextControl = True
        Me.BLookUpEditXnoDzMV.EnterStop = False
        Me.BLookUpEditXnoDzMV.Funkcie = Nothing
        Me.BLookUpEditXnoDzMV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDzMV, "BLookUpEditXnoDzMV")
        Me.BLookUpEditXnoDzMV.Name = "BLookUpEditXnoDzMV"
        Me.BLookUpEditXnoDzMV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDzMV.NoUpAndDown = True
        Me.BLookUpEditXnoDzMV.ParentObject = Nothing
        Me.BLookUpEditXnoDzMV.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDzMV.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDzMV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDzMV.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoDzMV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDzMV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDzMV.Properties.NullText = resources.GetString("BLookUpEditXnoDzMV.Properties.NullText")
        Me.BLookUpEditXnoDzMV.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDzMV.VypniEditTlacitka = False
        Me.BLookUpEditXnoDzMV.VypniGridTlacitko = False
        Me.BLookUpEditXnoDzMV.VypniNovy = False
        Me.BLookUpEditXnoDzMV.VypniTriBodkyTlacitka = True
        '
        'BTextEditKSDMVPredd
        '
        Me.BTextEditKSDMVPredd.EnterIndex = 0
        Me.BTextEditKSDMVPredd.EnterMoveNextControl = True
        Me.BTextEditKSDMVPredd.EnterStop = False
        Me.BTextEditKSDMVPredd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKSDMVPredd, "BTextEditKSDMVPredd")
        Me.BTextEditKSDMVPredd.Name = "BTextEditKSDMVPredd"
        Me.BTextEditKSDMVPredd.NoUpAndDown = True
        Me.BTextEditKSDMVPredd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKSDMVPredd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKSDMVPredd.ReadOnlyKeepNormalColors = True
        Me.BTextEditKSDMVPredd.StyleController = Me.BLayoutControl1
        '
        'BTextEditKSDMVVyuct
        '
        Me.BTextEditKSDMVVyuct.EnterIndex = 0
        Me.BTextEditKSDMVVyuct.EnterMoveNextControl = True
        Me.BTextEditKSDMVVyuct.EnterStop = False
        Me.BTextEditKSDMVVyuct.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKSDMVVyuct, "BTextEditKSDMVVyuct")
        Me.BTextEditKSDMVVyuct.Name = "BTextEditKSDMVVyuct"
        Me.BTextEditKSDMVVyuct.NoUpAndDown = True
        Me.BTextEditKSDMVVyuct.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKSDMVVyuct.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKSDMVVyuct.ReadOnlyKeepNormalColors = True
        Me.BTextEditKSDMVVyuct.StyleController = Me.BLayoutControl1
        '
        'ButtonEditCestaNaUlozenieDanPrehladov
        '
        resources.ApplyResources(Me.ButtonEditCestaNaUlozenieDanPrehladov, "ButtonEditCestaNaUlozenieDanPrehladov")
        Me.ButtonEditCestaNaUlozenieDanPrehladov.Name = "ButtonEditCestaNaUlozenieDanPrehladov"
        Me.ButtonEditCestaNaUlozenieDanPrehladov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEditCestaNaUlozenieDanPrehladov.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemVariabilny
        '
        Me.LayoutControlItemVariabilny.Control = Me.BTextEditVariabilny
        resources.ApplyResources(Me.LayoutControlItemVariabilny, "LayoutControlItemVariabilny")
        Me.LayoutControlItemVariabilny.Enabled = False
        Me.LayoutControlItemVariabilny.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemVariabilny.Name = "LayoutControlItemVariabilny"
        Me.LayoutControlItemVariabilny.Size = New System.Drawing.Size(299, 30)
        Me.LayoutControlItemVariabilny.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCisloPlatitela, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlGroup2, Me.LayCestanaUlozenieDanPrehladov})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(505, 400)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemCisloPlatitela
        '
        Me.LayoutControlItemCisloPlatitela.Control = Me.BTextEditOUD
        resources.ApplyResources(Me.LayoutControlItemCisloPlatitela, "LayoutControlItemCisloPlatitela")
        Me.LayoutControlItemCisloPlatitela.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemCisloPlatitela.Name = "LayoutControlItemCisloPlatitela"
        Me.LayoutControlItemCisloPlatitela.Size = New System.Drawing.Size(202, 30)
        Me.LayoutControlItemCisloPlatitela.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXnoPostovaAdresa
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(505, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(505, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.ButtonEditCestNaMesPrehl
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 340)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(505, 30)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 324)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(505, 16)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BGridLookUpEditXnoZodpovednaOsoba
        Me.LayoutControlItem2.Location = New System.Drawing.Point(202, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(303, 30)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZavislaCinnost, Me.LayoutControlItemZavislaCinnost1, Me.LayoutControlItemKonstantny, Me.LayoutControlItemKonstantny1, Me.LayoutControlItemZavislaCinnost2, Me.LayoutControlItemKonstantny3, Me.LayoutControlItemZavislaCinnost4, Me.LayoutControlItemKonstantny5, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.LayoutControlItemKonstantny2, Me.LayoutControlItemKonstantny4, Me.LayoutControlItemSpecificky, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(505, 234)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItemZavislaCinnost
        '
        Me.LayoutControlItemZavislaCinnost.Control = Me.BLookUpEditXnoUcetZavCinnost
        resources.ApplyResources(Me.LayoutControlItemZavislaCinnost, "LayoutControlItemZavislaCinnost")
        Me.LayoutControlItemZavislaCinnost.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemZavislaCinnost.Name = "LayoutControlItemZavislaCinnost"
        Me.LayoutControlItemZavislaCinnost.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItemZavislaCinnost.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemZavislaCinnost.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItemZavislaCinnost.TextToControlDistance = 5
        '
        'LayoutControlItemZavislaCinnost1
        '
        Me.LayoutControlItemZavislaCinnost1.Control = Me.BLookUpEditXnoUcetDPH
        resources.ApplyResources(Me.LayoutControlItemZavislaCinnost1, "LayoutControlItemZavislaCinnost1")
        Me.LayoutControlItemZavislaCinnost1.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemZavislaCinnost1.Name = "LayoutControlItemZavislaCinnost1"
        Me.LayoutControlItemZavislaCinnost1.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItemZavislaCinnost1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemZavislaCinnost1.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItemZavislaCinnost1.TextToControlDistance = 5
        '
        'LayoutControlItemKonstantny
        '
        Me.LayoutControlItemKonstantny.Control = Me.BTextEditKSZavislaCinnost
        resources.ApplyResources(Me.LayoutControlItemKonstantny, "LayoutControlItemKonstantny")
        Me.LayoutControlItemKonstantny.Location = New System.Drawing.Point(340, 0)
        Me.LayoutControlItemKonstantny.Name = "LayoutControlItemKonstantny"
        Me.LayoutControlItemKonstantny.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItemKonstantny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKonstantny.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItemKonstantny.TextToControlDistance = 5
        '
        'LayoutControlItemKonstantny1
        '
        Me.LayoutControlItemKonstantny1.Control = Me.BTextEditKSDPH
        resources.ApplyResources(Me.LayoutControlItemKonstantny1, "LayoutControlItemKonstantny1")
        Me.LayoutControlItemKonstantny1.Location = New System.Drawing.Point(340, 60)
        Me.LayoutControlItemKonstantny1.Name = "LayoutControlItemKonstantny1"
        Me.LayoutControlItemKonstantny1.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItemKonstantny1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKonstantny1.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItemKonstantny1.TextToControlDistance = 5
        '
        'LayoutControlItemZavislaCinnost2
        '
        Me.LayoutControlItemZavislaCinnost2.Control = Me.BLookUpEditXnoDPPO
        resources.ApplyResources(Me.LayoutControlItemZavislaCinnost2, "LayoutControlItemZavislaCinnost2")
        Me.LayoutControlItemZavislaCinnost2.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemZavislaCinnost2.Name = "LayoutControlItemZavislaCinnost2"
        Me.LayoutControlItemZavislaCinnost2.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItemZavislaCinnost2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemZavislaCinnost2.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItemZavislaCinnost2.TextToControlDistance = 5
        '
        'LayoutControlItemKonstantny3
        '
        Me.LayoutControlItemKonstantny3.Control = Me.BTextEditKSDPPOVyuct
        resources.ApplyResources(Me.LayoutControlItemKonstantny3, "LayoutControlItemKonstantny3")
        Me.LayoutControlItemKonstantny3.Location = New System.Drawing.Point(328, 120)
        Me.LayoutControlItemKonstantny3.Name = "LayoutControlItemKonstantny3"
        Me.LayoutControlItemKonstantny3.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItemKonstantny3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKonstantny3.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItemKonstantny3.TextToControlDistance = 5
        '
        'LayoutControlItemZavislaCinnost4
        '
        Me.LayoutControlItemZavislaCinnost4.Control = Me.BLookUpEditXnoDzMV
        resources.ApplyResources(Me.LayoutControlItemZavislaCinnost4, "LayoutControlItemZavislaCinnost4")
        Me.LayoutControlItemZavislaCinnost4.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItemZavislaCinnost4.Name = "LayoutControlItemZavislaCinnost4"
        Me.LayoutControlItemZavislaCinnost4.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItemZavislaCinnost4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemZavislaCinnost4.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItemZavislaCinnost4.TextToControlDistance = 5
        '
        'LayoutControlItemKonstantny5
        '
        Me.LayoutControlItemKonstantny5.Control = Me.BTextEditKSDMVVyuct
        resources.ApplyResources(Me.LayoutControlItemKonstantny5, "LayoutControlItemKonstantny5")
        Me.LayoutControlItemKonstantny5.Location = New System.Drawing.Point(328, 180)
        Me.LayoutControlItemKonstantny5.Name = "LayoutControlItemKonstantny5"
        Me.LayoutControlItemKonstantny5.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItemKonstantny5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKonstantny5.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItemKonstantny5.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(328, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(328, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemKonstantny2
        '
        Me.LayoutControlItemKonstantny2.Control = Me.BTextEditKSDPPOPredd
        resources.ApplyResources(Me.LayoutControlItemKonstantny2, "LayoutControlItemKonstantny2")
        Me.LayoutControlItemKonstantny2.Location = New System.Drawing.Point(340, 90)
        Me.LayoutControlItemKonstantny2.Name = "LayoutControlItemKonstantny2"
        Me.LayoutControlItemKonstantny2.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItemKonstantny2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKonstantny2.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItemKonstantny2.TextToControlDistance = 5
        '
        'LayoutControlItemKonstantny4
        '
        Me.LayoutControlItemKonstantny4.Control = Me.BTextEditKSDMVPredd
        resources.ApplyResources(Me.LayoutControlItemKonstantny4, "LayoutControlItemKonstantny4")
        Me.LayoutControlItemKonstantny4.Location = New System.Drawing.Point(340, 150)
        Me.LayoutControlItemKonstantny4.Name = "LayoutControlItemKonstantny4"
        Me.LayoutControlItemKonstantny4.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItemKonstantny4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemKonstantny4.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItemKonstantny4.TextToControlDistance = 5
        '
        'LayoutControlItemSpecificky
        '
        Me.LayoutControlItemSpecificky.Control = Me.BTextEditSpecificky
        resources.ApplyResources(Me.LayoutControlItemSpecificky, "LayoutControlItemSpecificky")
        Me.LayoutControlItemSpecificky.Location = New System.Drawing.Point(328, 30)
        Me.LayoutControlItemSpecificky.Name = "LayoutControlItemSpecificky"
        Me.LayoutControlItemSpecificky.Size = New System.Drawing.Size(171, 30)
        Me.LayoutControlItemSpecificky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSpecificky.TextSize = New System.Drawing.Size(75, 13)
        Me.LayoutControlItemSpecificky.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(328, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayCestanaUlozenieDanPrehladov
        '
        Me.LayCestanaUlozenieDanPrehladov.Control = Me.ButtonEditCestaNaUlozenieDanPrehladov
        resources.ApplyResources(Me.LayCestanaUlozenieDanPrehladov, "LayCestanaUlozenieDanPrehladov")
        Me.LayCestanaUlozenieDanPrehladov.Location = New System.Drawing.Point(0, 370)
        Me.LayCestanaUlozenieDanPrehladov.Name = "LayCestanaUlozenieDanPrehladov"
        Me.LayCestanaUlozenieDanPrehladov.Size = New System.Drawing.Size(505, 30)
        Me.LayCestanaUlozenieDanPrehladov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayCestanaUlozenieDanPrehladov.TextSize = New System.Drawing.Size(176, 13)
        Me.LayCestanaUlozenieDanPrehladov.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditOUD
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem4"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoPostovaAdresa
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(252, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(264, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(202, 60)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(30, 13)
        '
        'EditDanovyUrad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IsMdiContainer = True
        Me.Name = "EditDanovyUrad"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditXnoZodpovednaOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSpecificky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKSZavislaCinnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVariabilny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcetZavCinnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditCestNaMesPrehl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPostovaAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOUD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcetDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKSDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDPPO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKSDPPOPredd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKSDPPOVyuct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDzMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKSDMVPredd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKSDMVVyuct.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEditCestaNaUlozenieDanPrehladov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVariabilny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPlatitela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZavislaCinnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZavislaCinnost1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonstantny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonstantny1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZavislaCinnost2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonstantny3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZavislaCinnost4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonstantny5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonstantny2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonstantny4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSpecificky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCestanaUlozenieDanPrehladov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditOUD As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemCisloPlatitela As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoPostovaAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ButtonEditCestNaMesPrehl As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoUcetZavCinnost As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemZavislaCinnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSpecificky As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKSZavislaCinnost As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVariabilny As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVariabilny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKonstantny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemSpecificky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BGridLookUpEditXnoZodpovednaOsoba As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoUcetDPH As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemZavislaCinnost1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKSDPH As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKonstantny1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDPPO As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditKSDPPOPredd As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemZavislaCinnost2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKonstantny2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKSDPPOVyuct As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKonstantny3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDzMV As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BTextEditKSDMVPredd As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemZavislaCinnost4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemKonstantny4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKSDMVVyuct As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKonstantny5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents ButtonEditCestaNaUlozenieDanPrehladov As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayCestanaUlozenieDanPrehladov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Private WithEvents buttonVykazy As ObneDor.Fw.Win.bButtonEdit
    Private WithEvents buttonOznamenia As ObneDor.Fw.Win.bButtonEdit
End Class
