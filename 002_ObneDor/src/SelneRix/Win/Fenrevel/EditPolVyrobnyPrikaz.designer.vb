Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPolVyrobnyPrikaz
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolVyrobnyPrikaz))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditRenviniaVC = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditObjNeponukatNaVP = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatumExpedicie = New ObneDor.Fw.Win.bDateEdit()
        Me.RTFpanelPol = New ObneDor.Fw.Win.RTFpanel()
        Me.BButtonEditVyhladat = New ObneDor.Fw.Win.bButtonEdit()
        Me.lblMJ = New ObneDor.Fw.Win.bLabel()
        Me.BSearchLookUpEditKarta = New ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditNajdeneKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditMJ = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCalcEditKusyMJ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditObj = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlItemRenviniaVC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPolozka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layEditKusyMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDatumExpedicie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layObjednavka = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNeponukatNaVP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.GroupText = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditRenviniaVC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditObjNeponukatNaVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumExpedicie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumExpedicie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNajdeneKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditObj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRenviniaVC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumExpedicie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjednavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNeponukatNaVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 285)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(471, 44)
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRenviniaVC)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditObjNeponukatNaVP)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumExpedicie)
        Me.BLayoutControl1.Controls.Add(Me.RTFpanelPol)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVyhladat)
        Me.BLayoutControl1.Controls.Add(Me.lblMJ)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditKarta)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNajdeneKusy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyMJ)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditObj)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(526, 37, 650, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(471, 261)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditRenviniaVC
        '
        Me.BTextEditRenviniaVC.EnterIndex = 0
        Me.BTextEditRenviniaVC.EnterStop = False
        Me.BTextEditRenviniaVC.HodnotaAutomatickyPamatat = False
        Me.BTextEditRenviniaVC.Location = New System.Drawing.Point(85, 193)
        Me.BTextEditRenviniaVC.MenuManager = Me.BarManagerEdit
        Me.BTextEditRenviniaVC.Name = "BTextEditRenviniaVC"
        Me.BTextEditRenviniaVC.NoUpAndDown = True
        Me.BTextEditRenviniaVC.ReadOnlyKeepNormalColors = True
        Me.BTextEditRenviniaVC.Size = New System.Drawing.Size(145, 20)
        Me.BTextEditRenviniaVC.StyleController = Me.BLayoutControl1
        Me.BTextEditRenviniaVC.TabIndex = 156
        '
        'BCalcEditObjNeponukatNaVP
        '
        Me.BCalcEditObjNeponukatNaVP.EnterIndex = 0
        Me.BCalcEditObjNeponukatNaVP.EnterStop = False
        Me.BCalcEditObjNeponukatNaVP.HodnotaAutomatickyPamatat = False
        Me.BCalcEditObjNeponukatNaVP.Location = New System.Drawing.Point(277, 163)
        Me.BCalcEditObjNeponukatNaVP.MenuManager = Me.BarManagerEdit
        Me.BCalcEditObjNeponukatNaVP.Name = "BCalcEditObjNeponukatNaVP"
        Me.BCalcEditObjNeponukatNaVP.NemenitDisabledColor = False
        Me.BCalcEditObjNeponukatNaVP.NezobrazovatKalkulacku = True
        Me.BCalcEditObjNeponukatNaVP.NezobrazovatNulu = False
        Me.BCalcEditObjNeponukatNaVP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditObjNeponukatNaVP.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditObjNeponukatNaVP.StyleController = Me.BLayoutControl1
        Me.BCalcEditObjNeponukatNaVP.TabIndex = 155
        Me.BCalcEditObjNeponukatNaVP.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatumExpedicie
        '
        Me.BDateEditDatumExpedicie.EditValue = Nothing
        Me.BDateEditDatumExpedicie.EnterIndex = 0
        Me.BDateEditDatumExpedicie.EnterStop = False
        Me.BDateEditDatumExpedicie.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumExpedicie.Location = New System.Drawing.Point(80, 133)
        Me.BDateEditDatumExpedicie.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumExpedicie.Name = "BDateEditDatumExpedicie"
        Me.BDateEditDatumExpedicie.NoUpAndDown = True
        Me.BDateEditDatumExpedicie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumExpedicie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumExpedicie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumExpedicie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumExpedicie.Size = New System.Drawing.Size(161, 20)
        Me.BDateEditDatumExpedicie.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumExpedicie.TabIndex = 153
        '
        'RTFpanelPol
        '
        Me.RTFpanelPol.Location = New System.Drawing.Point(17, 43)
        Me.RTFpanelPol.Name = "RTFpanelPol"
        Me.RTFpanelPol.ParentPanel = Nothing
        Me.RTFpanelPol.SablonaKluc = Nothing
        Me.RTFpanelPol.Size = New System.Drawing.Size(437, 201)
        Me.RTFpanelPol.TabIndex = 10
        '
        'BButtonEditVyhladat
        '
        Me.BButtonEditVyhladat.EnterIndex = 0
        Me.BButtonEditVyhladat.EnterStop = False
        Me.BButtonEditVyhladat.HodnotaAutomatickyPamatat = False
        Me.BButtonEditVyhladat.Location = New System.Drawing.Point(80, 73)
        Me.BButtonEditVyhladat.MenuManager = Me.BarManagerEdit
        Me.BButtonEditVyhladat.Name = "BButtonEditVyhladat"
        Me.BButtonEditVyhladat.NoUpAndDown = True
        Me.BButtonEditVyhladat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Vyhľadanie", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "Nastavenie vyhľadávania", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BButtonEditVyhladat.Size = New System.Drawing.Size(161, 20)
        Me.BButtonEditVyhladat.StyleController = Me.BLayoutControl1
        Me.BButtonEditVyhladat.TabIndex = 152
        '
        'lblMJ
        '
        Me.lblMJ.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblMJ.Location = New System.Drawing.Point(357, 103)
        Me.lblMJ.Name = "lblMJ"
        Me.lblMJ.Size = New System.Drawing.Size(97, 20)
        Me.lblMJ.TabIndex = 142
        Me.lblMJ.Text = "BLabel1"
        Me.lblMJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BSearchLookUpEditKarta
        '
        Me.BSearchLookUpEditKarta.CriteriaIgnorovat = False
        Me.BSearchLookUpEditKarta.DajLenPrezeranie = False
        Me.BSearchLookUpEditKarta.DetailMember = Nothing
        Me.BSearchLookUpEditKarta.EditValueObject = Nothing
        Me.BSearchLookUpEditKarta.EnterIndex = 0
        Me.BSearchLookUpEditKarta.EnterMoveNextControl = True
        Me.BSearchLookUpEditKarta.EnterStop = False
        Me.BSearchLookUpEditKarta.Funkcie = Nothing
        Me.BSearchLookUpEditKarta.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditKarta.LinqIFSource = Nothing
        Me.BSearchLookUpEditKarta.Location = New System.Drawing.Point(314, 73)
        Me.BSearchLookUpEditKarta.Name = "BSearchLookUpEditKarta"
        Me.BSearchLookUpEditKarta.NoUpAndDown = True
        Me.BSearchLookUpEditKarta.OknoZVonka = False
        Me.BSearchLookUpEditKarta.ParentObject = Nothing
        Me.BSearchLookUpEditKarta.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditKarta.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditKarta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditKarta.Properties.NullText = "-"
        Me.BSearchLookUpEditKarta.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditKarta.Size = New System.Drawing.Size(140, 20)
        Me.BSearchLookUpEditKarta.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditKarta.TabIndex = 134
        Me.BSearchLookUpEditKarta.View = Nothing
        Me.BSearchLookUpEditKarta.VypniEditTlacitka = False
        Me.BSearchLookUpEditKarta.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditKarta.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXpcSklad
        '
        Me.BLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad.EnterIndex = 0
        Me.BLookUpEditXpcSklad.EnterMoveNextControl = True
        Me.BLookUpEditXpcSklad.EnterStop = False
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcSklad.Location = New System.Drawing.Point(80, 43)
        Me.BLookUpEditXpcSklad.Name = "BLookUpEditXpcSklad"
        Me.BLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad.NoUpAndDown = True
        Me.BLookUpEditXpcSklad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcSklad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcSklad.Properties.NullText = "-"
        Me.BLookUpEditXpcSklad.Size = New System.Drawing.Size(161, 20)
        Me.BLookUpEditXpcSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad.TabIndex = 10
        Me.BLookUpEditXpcSklad.VypniTriBodkyTlacitka = False
        '
        'BCalcEditNajdeneKusy
        '
        Me.BCalcEditNajdeneKusy.EnterIndex = 0
        Me.BCalcEditNajdeneKusy.EnterMoveNextControl = True
        Me.BCalcEditNajdeneKusy.EnterStop = False
        Me.BCalcEditNajdeneKusy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNajdeneKusy.Location = New System.Drawing.Point(80, 103)
        Me.BCalcEditNajdeneKusy.Name = "BCalcEditNajdeneKusy"
        Me.BCalcEditNajdeneKusy.NemenitDisabledColor = False
        Me.BCalcEditNajdeneKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditNajdeneKusy.NezobrazovatNulu = False
        Me.BCalcEditNajdeneKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditNajdeneKusy.Properties.EditValueChangedDelay = 1000
        Me.BCalcEditNajdeneKusy.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditNajdeneKusy.StyleController = Me.BLayoutControl1
        Me.BCalcEditNajdeneKusy.TabIndex = 5
        Me.BCalcEditNajdeneKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditMJ
        '
        Me.BLookUpEditMJ.DajLenPrezeranie = False
        Me.BLookUpEditMJ.EditValueObject = Nothing
        Me.BLookUpEditMJ.EnterIndex = 0
        Me.BLookUpEditMJ.EnterMoveNextControl = True
        Me.BLookUpEditMJ.EnterStop = False
        Me.BLookUpEditMJ.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditMJ.Location = New System.Drawing.Point(145, 103)
        Me.BLookUpEditMJ.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLookUpEditMJ.Name = "BLookUpEditMJ"
        Me.BLookUpEditMJ.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMJ.NoUpAndDown = True
        Me.BLookUpEditMJ.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMJ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMJ.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMJ.Properties.NullText = "-"
        Me.BLookUpEditMJ.Size = New System.Drawing.Size(96, 20)
        Me.BLookUpEditMJ.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMJ.TabIndex = 9
        Me.BLookUpEditMJ.VypniTriBodkyTlacitka = False
        '
        'BCalcEditKusyMJ
        '
        Me.BCalcEditKusyMJ.EnterIndex = 0
        Me.BCalcEditKusyMJ.EnterMoveNextControl = True
        Me.BCalcEditKusyMJ.EnterStop = False
        Me.BCalcEditKusyMJ.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyMJ.Location = New System.Drawing.Point(261, 103)
        Me.BCalcEditKusyMJ.Name = "BCalcEditKusyMJ"
        Me.BCalcEditKusyMJ.NemenitDisabledColor = False
        Me.BCalcEditKusyMJ.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyMJ.NezobrazovatNulu = False
        Me.BCalcEditKusyMJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.BCalcEditKusyMJ.Size = New System.Drawing.Size(86, 20)
        Me.BCalcEditKusyMJ.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyMJ.TabIndex = 5
        Me.BCalcEditKusyMJ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditObj
        '
        Me.BSearchLookUpEditObj.CriteriaIgnorovat = False
        Me.BSearchLookUpEditObj.DajLenPrezeranie = False
        Me.BSearchLookUpEditObj.DetailMember = Nothing
        Me.BSearchLookUpEditObj.EditValueObject = Nothing
        Me.BSearchLookUpEditObj.EnterIndex = 0
        Me.BSearchLookUpEditObj.EnterMoveNextControl = True
        Me.BSearchLookUpEditObj.EnterStop = False
        Me.BSearchLookUpEditObj.Funkcie = Nothing
        Me.BSearchLookUpEditObj.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditObj.LinqIFSource = Nothing
        Me.BSearchLookUpEditObj.Location = New System.Drawing.Point(314, 43)
        Me.BSearchLookUpEditObj.Name = "BSearchLookUpEditObj"
        Me.BSearchLookUpEditObj.NoUpAndDown = True
        Me.BSearchLookUpEditObj.OknoZVonka = False
        Me.BSearchLookUpEditObj.ParentObject = Nothing
        Me.BSearchLookUpEditObj.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditObj.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditObj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditObj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditObj.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditObj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditObj.Properties.NullText = "-"
        Me.BSearchLookUpEditObj.Properties.PopupView = Me.GridView11
        Me.BSearchLookUpEditObj.Size = New System.Drawing.Size(140, 20)
        Me.BSearchLookUpEditObj.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditObj.TabIndex = 134
        Me.BSearchLookUpEditObj.View = Nothing
        Me.BSearchLookUpEditObj.VypniEditTlacitka = False
        Me.BSearchLookUpEditObj.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditObj.ZapniPictureButtons = False
        '
        'GridView11
        '
        Me.GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView11.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlItemRenviniaVC
        '
        Me.BLayoutControlItemRenviniaVC.Control = Me.BTextEditRenviniaVC
        Me.BLayoutControlItemRenviniaVC.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItemRenviniaVC.Name = "BLayoutControlItemRenviniaVC"
        Me.BLayoutControlItemRenviniaVC.Size = New System.Drawing.Size(223, 61)
        Me.BLayoutControlItemRenviniaVC.Text = "Výrobné číslo"
        Me.BLayoutControlItemRenviniaVC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemRenviniaVC.TextSize = New System.Drawing.Size(63, 13)
        Me.BLayoutControlItemRenviniaVC.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(471, 261)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(471, 261)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText})
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.layEditKusyMJ, Me.LayoutControlItem2, Me.LayoutControlItemVyhladat, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.BLayoutControlItemDatumExpedicie, Me.EmptySpaceItem3, Me.layObjednavka, Me.LayoutControlItem3, Me.layNeponukatNaVP, Me.EmptySpaceItem1, Me.BLayoutControlItemRenviniaVC})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(447, 211)
        Me.GroupPolozka.Text = "Položka"
        Me.GroupPolozka.TextLocation = DevExpress.Utils.Locations.Top
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(223, 150)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(224, 61)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMJ
        Me.LayoutControlItem5.Location = New System.Drawing.Point(340, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(107, 30)
        Me.LayoutControlItem5.TextVisible = False
        '
        'layEditKusyMJ
        '
        Me.layEditKusyMJ.Control = Me.BCalcEditKusyMJ
        Me.layEditKusyMJ.CustomizationFormText = "Kusy"
        Me.layEditKusyMJ.Location = New System.Drawing.Point(234, 60)
        Me.layEditKusyMJ.Name = "layEditKusyMJ"
        Me.layEditKusyMJ.Size = New System.Drawing.Size(106, 30)
        Me.layEditKusyMJ.Text = "="
        Me.layEditKusyMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layEditKusyMJ.TextSize = New System.Drawing.Size(10, 13)
        Me.layEditKusyMJ.TextToControlDistance = 0
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditNajdeneKusy
        Me.LayoutControlItem2.CustomizationFormText = "Kusy"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(128, 30)
        Me.LayoutControlItem2.Text = "Množstvo"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItemVyhladat
        '
        Me.LayoutControlItemVyhladat.Control = Me.BButtonEditVyhladat
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(234, 30)
        Me.LayoutControlItemVyhladat.Text = "Hľadať"
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcSklad
        Me.LayoutControlItem4.CustomizationFormText = "Sklad"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(234, 30)
        Me.LayoutControlItem4.Text = "Sklad"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSearchLookUpEditKarta
        Me.LayoutControlItem1.CustomizationFormText = "Karta"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(234, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(213, 30)
        Me.LayoutControlItem1.Text = "Karta"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(58, 13)
        '
        'BLayoutControlItemDatumExpedicie
        '
        Me.BLayoutControlItemDatumExpedicie.Control = Me.BDateEditDatumExpedicie
        Me.BLayoutControlItemDatumExpedicie.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItemDatumExpedicie.Name = "BLayoutControlItemDatumExpedicie"
        Me.BLayoutControlItemDatumExpedicie.Size = New System.Drawing.Size(234, 30)
        Me.BLayoutControlItemDatumExpedicie.Text = "Expedícia"
        Me.BLayoutControlItemDatumExpedicie.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(234, 90)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(213, 30)
        '
        'layObjednavka
        '
        Me.layObjednavka.Control = Me.BSearchLookUpEditObj
        Me.layObjednavka.CustomizationFormText = "Karta"
        Me.layObjednavka.Location = New System.Drawing.Point(234, 0)
        Me.layObjednavka.Name = "layObjednavka"
        Me.layObjednavka.Size = New System.Drawing.Size(213, 30)
        Me.layObjednavka.Text = "Objednávka"
        Me.layObjednavka.TextSize = New System.Drawing.Size(58, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditMJ
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(128, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(106, 30)
        Me.LayoutControlItem3.Text = "MJ"
        Me.LayoutControlItem3.TextVisible = False
        '
        'layNeponukatNaVP
        '
        Me.layNeponukatNaVP.Control = Me.BCalcEditObjNeponukatNaVP
        Me.layNeponukatNaVP.Location = New System.Drawing.Point(0, 120)
        Me.layNeponukatNaVP.Name = "layObjKusyZoSkladu"
        Me.layNeponukatNaVP.Size = New System.Drawing.Size(320, 30)
        Me.layNeponukatNaVP.Text = "Uvedené množstvo z objednávky sa nebude vyrábať"
        Me.layNeponukatNaVP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layNeponukatNaVP.TextSize = New System.Drawing.Size(255, 13)
        Me.layNeponukatNaVP.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(320, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(127, 30)
        '
        'GroupText
        '
        Me.GroupText.CaptionImageOptions.Image = My.Resources.Resources.contentautoarrange_16x16
        Me.GroupText.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.GroupText.Location = New System.Drawing.Point(0, 0)
        Me.GroupText.Name = "GroupText"
        Me.GroupText.OptionsItemText.TextToControlDistance = 5
        Me.GroupText.Size = New System.Drawing.Size(447, 211)
        Me.GroupText.Text = "Text"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.RTFpanelPol
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(447, 211)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EditPolVyrobnyPrikaz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 329)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPolVyrobnyPrikaz"
        Me.Text = "Položka výrobného príkazu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditRenviniaVC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditObjNeponukatNaVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumExpedicie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumExpedicie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNajdeneKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRenviniaVC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEditKusyMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumExpedicie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjednavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNeponukatNaVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BSearchLookUpEditKarta As ObneDor.EcoSun.Win.Fenrevel.bSearchLookUpEditKarta
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXpcSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BCalcEditNajdeneKusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditMJ As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BCalcEditKusyMJ As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lblMJ As ObneDor.Fw.Win.bLabel
    Friend WithEvents BButtonEditVyhladat As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents GroupPolozka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layEditKusyMJ As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVyhladat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GroupText As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents RTFpanelPol As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumExpedicie As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatumExpedicie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditObj As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView11 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layObjednavka As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditObjNeponukatNaVP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layNeponukatNaVP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditRenviniaVC As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemRenviniaVC As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
