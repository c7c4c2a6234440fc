<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUmiestnenieVtz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUmiestnenieVtz))
        Dim LookUpEditFunkcieXnoOrganizacia As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcieXnoVplyvProstredia As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcieXnoDruhObjektu1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditNajomca = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKancel = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoschodie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditBudova = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLabelNazov = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpStat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditMesto = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPSC = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUlica = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditZdravotnickeZariadenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoVplyvProstredia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhObjektu = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItemNajomca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNazovObjektu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroupOrganizacia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNajomca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKancel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoschodie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditBudova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZdravotnickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVplyvProstredia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhObjektu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNajomca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazovObjektu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNajomca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKancel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoschodie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBudova)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLabelNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpStat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMesto)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPSC)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUlica)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZdravotnickeZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVplyvProstredia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhObjektu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNajomca})
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(537, 175, 612, 491)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditNajomca
        '
        Me.BTextEditNajomca.EnterIndex = 0
        Me.BTextEditNajomca.EnterStop = False
        Me.BTextEditNajomca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNajomca, "BTextEditNajomca")
        Me.BTextEditNajomca.MenuManager = Me.BarManagerEdit
        Me.BTextEditNajomca.Name = "BTextEditNajomca"
        Me.BTextEditNajomca.NoUpAndDown = True
        Me.BTextEditNajomca.ReadOnlyKeepNormalColors = True
        Me.BTextEditNajomca.StyleController = Me.BLayoutControl1
        '
        'BTextEditKancel
        '
        Me.BTextEditKancel.EnterIndex = 0
        Me.BTextEditKancel.EnterMoveNextControl = True
        Me.BTextEditKancel.EnterStop = False
        Me.BTextEditKancel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKancel, "BTextEditKancel")
        Me.BTextEditKancel.Name = "BTextEditKancel"
        Me.BTextEditKancel.NoUpAndDown = True
        Me.BTextEditKancel.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKancel.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKancel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKancel.ReadOnlyKeepNormalColors = True
        Me.BTextEditKancel.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoschodie
        '
        Me.BTextEditPoschodie.EnterIndex = 0
        Me.BTextEditPoschodie.EnterMoveNextControl = True
        Me.BTextEditPoschodie.EnterStop = False
        Me.BTextEditPoschodie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoschodie, "BTextEditPoschodie")
        Me.BTextEditPoschodie.Name = "BTextEditPoschodie"
        Me.BTextEditPoschodie.NoUpAndDown = True
        Me.BTextEditPoschodie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPoschodie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPoschodie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoschodie.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoschodie.StyleController = Me.BLayoutControl1
        '
        'BTextEditBudova
        '
        Me.BTextEditBudova.EnterIndex = 0
        Me.BTextEditBudova.EnterMoveNextControl = True
        Me.BTextEditBudova.EnterStop = False
        Me.BTextEditBudova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBudova, "BTextEditBudova")
        Me.BTextEditBudova.Name = "BTextEditBudova"
        Me.BTextEditBudova.NoUpAndDown = True
        Me.BTextEditBudova.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditBudova.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditBudova.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBudova.ReadOnlyKeepNormalColors = True
        Me.BTextEditBudova.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        LookUpEditFunkcieXnoOrganizacia.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcieXnoOrganizacia
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
        Me.BGridLookUpEditXnoOrganizacia.Properties.View = Me.BGridLookUpEditXno1View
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
        'BLabelNazov
        '
        Me.BLabelNazov.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.BLabelNazov, "BLabelNazov")
        Me.BLabelNazov.Name = "BLabelNazov"
        '
        'BLookUpStat
        '
        Me.BLookUpStat.DajLenPrezeranie = False
        Me.BLookUpStat.EditValueObject = Nothing
        Me.BLookUpStat.EnterIndex = 0
        Me.BLookUpStat.EnterMoveNextControl = True
        Me.BLookUpStat.EnterStop = False
        Me.BLookUpStat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpStat, "BLookUpStat")
        Me.BLookUpStat.Name = "BLookUpStat"
        Me.BLookUpStat.NoCriteriaAutoHodnota = False
        Me.BLookUpStat.NoUpAndDown = True
        Me.BLookUpStat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpStat.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpStat.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpStat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStat.Properties.NullText = resources.GetString("BLookUpStat.Properties.NullText")
        Me.BLookUpStat.StyleController = Me.BLayoutControl1
        Me.BLookUpStat.VypniTriBodkyTlacitka = False
        '
        'BTextEditMesto
        '
        Me.BTextEditMesto.EnterIndex = 0
        Me.BTextEditMesto.EnterMoveNextControl = True
        Me.BTextEditMesto.EnterStop = False
        Me.BTextEditMesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMesto, "BTextEditMesto")
        Me.BTextEditMesto.Name = "BTextEditMesto"
        Me.BTextEditMesto.NoUpAndDown = True
        Me.BTextEditMesto.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMesto.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesto.StyleController = Me.BLayoutControl1
        '
        'BTextEditPSC
        '
        Me.BTextEditPSC.EnterIndex = 0
        Me.BTextEditPSC.EnterMoveNextControl = True
        Me.BTextEditPSC.EnterStop = False
        Me.BTextEditPSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPSC, "BTextEditPSC")
        Me.BTextEditPSC.Name = "BTextEditPSC"
        Me.BTextEditPSC.NoUpAndDown = True
        Me.BTextEditPSC.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPSC.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditPSC.StyleController = Me.BLayoutControl1
        '
        'BTextEditUlica
        '
        Me.BTextEditUlica.EnterIndex = 0
        Me.BTextEditUlica.EnterMoveNextControl = True
        Me.BTextEditUlica.EnterStop = False
        Me.BTextEditUlica.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUlica, "BTextEditUlica")
        Me.BTextEditUlica.Name = "BTextEditUlica"
        Me.BTextEditUlica.NoUpAndDown = True
        Me.BTextEditUlica.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUlica.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditUlica.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUlica.ReadOnlyKeepNormalColors = True
        Me.BTextEditUlica.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZdravotnickeZariadenie
        '
        Me.BCheckEditZdravotnickeZariadenie.EnterIndex = 0
        Me.BCheckEditZdravotnickeZariadenie.EnterMoveNextControl = True
        Me.BCheckEditZdravotnickeZariadenie.EnterStop = False
        Me.BCheckEditZdravotnickeZariadenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZdravotnickeZariadenie, "BCheckEditZdravotnickeZariadenie")
        Me.BCheckEditZdravotnickeZariadenie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZdravotnickeZariadenie.Name = "BCheckEditZdravotnickeZariadenie"
        Me.BCheckEditZdravotnickeZariadenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditZdravotnickeZariadenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditZdravotnickeZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZdravotnickeZariadenie.Properties.Caption = resources.GetString("BCheckEditZdravotnickeZariadenie.Properties.Caption")
        Me.BCheckEditZdravotnickeZariadenie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoVplyvProstredia
        '
        Me.BLookUpEditXnoVplyvProstredia.DajLenPrezeranie = False
        Me.BLookUpEditXnoVplyvProstredia.DetailMember = Nothing
        Me.BLookUpEditXnoVplyvProstredia.EditValueObject = Nothing
        Me.BLookUpEditXnoVplyvProstredia.EnterIndex = 0
        Me.BLookUpEditXnoVplyvProstredia.EnterMoveNextControl = True
        Me.BLookUpEditXnoVplyvProstredia.EnterStop = False
        LookUpEditFunkcieXnoVplyvProstredia.LookUpEdit = Nothing
        Me.BLookUpEditXnoVplyvProstredia.Funkcie = LookUpEditFunkcieXnoVplyvProstredia
        Me.BLookUpEditXnoVplyvProstredia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVplyvProstredia, "BLookUpEditXnoVplyvProstredia")
        Me.BLookUpEditXnoVplyvProstredia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVplyvProstredia.Name = "BLookUpEditXnoVplyvProstredia"
        Me.BLookUpEditXnoVplyvProstredia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVplyvProstredia.NoUpAndDown = True
        Me.BLookUpEditXnoVplyvProstredia.ParentObject = Nothing
        Me.BLookUpEditXnoVplyvProstredia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoVplyvProstredia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoVplyvProstredia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoVplyvProstredia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVplyvProstredia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVplyvProstredia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVplyvProstredia.Properties.NullText = resources.GetString("BLookUpEditXnoVplyvProstredia.Properties.NullText")
        Me.BLookUpEditXnoVplyvProstredia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVplyvProstredia.VypniEditTlacitka = True
        Me.BLookUpEditXnoVplyvProstredia.VypniGridTlacitko = False
        Me.BLookUpEditXnoVplyvProstredia.VypniNovy = False
        Me.BLookUpEditXnoVplyvProstredia.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoDruhObjektu
        '
        Me.BLookUpEditXnoDruhObjektu.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhObjektu.DetailMember = Nothing
        Me.BLookUpEditXnoDruhObjektu.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhObjektu.EnterIndex = 0
        Me.BLookUpEditXnoDruhObjektu.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhObjektu.EnterStop = False
        LookUpEditFunkcieXnoDruhObjektu1.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhObjektu.Funkcie = LookUpEditFunkcieXnoDruhObjektu1
        Me.BLookUpEditXnoDruhObjektu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhObjektu, "BLookUpEditXnoDruhObjektu")
        Me.BLookUpEditXnoDruhObjektu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhObjektu.Name = "BLookUpEditXnoDruhObjektu"
        Me.BLookUpEditXnoDruhObjektu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhObjektu.NoUpAndDown = True
        Me.BLookUpEditXnoDruhObjektu.ParentObject = Nothing
        Me.BLookUpEditXnoDruhObjektu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoDruhObjektu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhObjektu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhObjektu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhObjektu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhObjektu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhObjektu.Properties.NullText = resources.GetString("BLookUpEditXnoDruhObjektu.Properties.NullText")
        Me.BLookUpEditXnoDruhObjektu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhObjektu.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhObjektu.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhObjektu.VypniNovy = False
        Me.BLookUpEditXnoDruhObjektu.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItemNajomca
        '
        Me.LayoutControlItemNajomca.Control = Me.BTextEditNajomca
        Me.LayoutControlItemNajomca.Location = New System.Drawing.Point(174, 210)
        Me.LayoutControlItemNajomca.Name = "LayoutControlItemNajomca"
        Me.LayoutControlItemNajomca.Size = New System.Drawing.Size(268, 30)
        resources.ApplyResources(Me.LayoutControlItemNajomca, "LayoutControlItemNajomca")
        Me.LayoutControlItemNajomca.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemNajomca.TextSize = New System.Drawing.Size(41, 13)
        Me.LayoutControlItemNajomca.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem11, Me.LayoutControlItemNazovObjektu, Me.LayoutControlGroupOrganizacia, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(486, 345)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoDruhObjektu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(167, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoVplyvProstredia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(466, 24)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(78, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditZdravotnickeZariadenie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(213, 23)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(213, 240)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(253, 23)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLabelNazov
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(167, 192)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItemNazovObjektu
        '
        Me.LayoutControlItemNazovObjektu.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItemNazovObjektu, "LayoutControlItemNazovObjektu")
        Me.LayoutControlItemNazovObjektu.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItemNazovObjektu.Name = "LayoutControlItemNazovObjektu"
        Me.LayoutControlItemNazovObjektu.Size = New System.Drawing.Size(466, 24)
        Me.LayoutControlItemNazovObjektu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemNazovObjektu.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItemNazovObjektu.TextToControlDistance = 5
        '
        'LayoutControlGroupOrganizacia
        '
        Me.LayoutControlGroupOrganizacia.AppearanceGroup.FontStyleDelta = CType(resources.GetObject("LayoutControlGroupOrganizacia.AppearanceGroup.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlGroupOrganizacia.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupOrganizacia.CaptionImage = CType(resources.GetObject("LayoutControlGroupOrganizacia.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroupOrganizacia, "LayoutControlGroupOrganizacia")
        Me.LayoutControlGroupOrganizacia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem14, Me.LayoutControlItem13, Me.LayoutControlItem15})
        Me.LayoutControlGroupOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupOrganizacia.Name = "LayoutControlGroupOrganizacia"
        Me.LayoutControlGroupOrganizacia.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupOrganizacia.Size = New System.Drawing.Size(466, 168)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BGridLookUpEditXnoOrganizacia
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(442, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditUlica
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(442, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditPSC
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditMesto
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(158, 48)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(284, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpStat
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(442, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditPoschodie
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(179, 96)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(115, 24)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditBudova
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(179, 24)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditKancel
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(294, 96)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 263)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(466, 62)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditMesto
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(137, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem2"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(320, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(29, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpStat
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem9.Name = "LayoutControlItem4"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(457, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(29, 13)
        '
        'EditUmiestnenieVtz
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditUmiestnenieVtz"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNajomca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKancel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoschodie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditBudova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZdravotnickeZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVplyvProstredia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhObjektu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNajomca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazovObjektu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoDruhObjektu As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNazovObjektu As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVplyvProstredia As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZdravotnickeZariadenie As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditUlica As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPSC As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMesto As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpStat As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelNazov As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoOrganizacia As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupOrganizacia As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditKancel As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPoschodie As Fw.Win.bTextEdit
    Friend WithEvents BTextEditBudova As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditNajomca As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNajomca As Fw.Win.bLayoutControlItem
End Class
