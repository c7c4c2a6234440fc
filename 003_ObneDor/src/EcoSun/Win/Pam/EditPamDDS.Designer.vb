Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPamDDS
    Inherits Global.ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPamDDS))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BEnumGridLookUpEditKategoria = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.BEnumGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditMinCiastka = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelEditLabel1 = New ObneDor.Fw.Win.uPanelEditLabel()
        Me.BDateEditKoniecSporenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditZaciatokSporenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditHodnotaZamestnavatel = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHodnotaZamestnanec = New ObneDor.Fw.Win.bTextEdit()
        Me.BEnumGridLookUpEditVypocetZamestnavatel = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditVypocetZamestnanec = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditCisloZmluvy = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditDDSka = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BEnumGridLookUpEditKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMinCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniecSporenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKoniecSporenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatokSporenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZaciatokSporenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnotaZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnotaZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditVypocetZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditVypocetZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDDSka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditKategoria)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMinCiastka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelEditLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKoniecSporenia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatokSporenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnotaZamestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnotaZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditVypocetZamestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditVypocetZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloZmluvy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDDSka)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1120, 211, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BEnumGridLookUpEditKategoria
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditKategoria, "BEnumGridLookUpEditKategoria")
        Me.BEnumGridLookUpEditKategoria.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditKategoria.Name = "BEnumGridLookUpEditKategoria"
        Me.BEnumGridLookUpEditKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditKategoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditKategoria.Properties.PopupView = Me.BEnumGridLookUpEdit1View
        Me.BEnumGridLookUpEditKategoria.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEdit1View
        '
        Me.BEnumGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BEnumGridLookUpEdit1View.Name = "BEnumGridLookUpEdit1View"
        Me.BEnumGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BEnumGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditMinCiastka
        '
        Me.BTextEditMinCiastka.EnterIndex = 0
        Me.BTextEditMinCiastka.EnterStop = False
        Me.BTextEditMinCiastka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMinCiastka, "BTextEditMinCiastka")
        Me.BTextEditMinCiastka.MenuManager = Me.BarManagerEdit
        Me.BTextEditMinCiastka.Name = "BTextEditMinCiastka"
        Me.BTextEditMinCiastka.NoUpAndDown = True
        Me.BTextEditMinCiastka.ReadOnlyKeepNormalColors = True
        Me.BTextEditMinCiastka.StyleController = Me.BLayoutControl1
        '
        'UPanelEditLabel1
        '
        resources.ApplyResources(Me.UPanelEditLabel1, "UPanelEditLabel1")
        Me.UPanelEditLabel1.Name = "UPanelEditLabel1"
        '
        'BDateEditKoniecSporenia
        '
        resources.ApplyResources(Me.BDateEditKoniecSporenia, "BDateEditKoniecSporenia")
        Me.BDateEditKoniecSporenia.EnterIndex = 0
        Me.BDateEditKoniecSporenia.EnterMoveNextControl = True
        Me.BDateEditKoniecSporenia.EnterStop = False
        Me.BDateEditKoniecSporenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditKoniecSporenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditKoniecSporenia.Name = "BDateEditKoniecSporenia"
        Me.BDateEditKoniecSporenia.NoUpAndDown = True
        Me.BDateEditKoniecSporenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditKoniecSporenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKoniecSporenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKoniecSporenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditKoniecSporenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKoniecSporenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditKoniecSporenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditKoniecSporenia.Properties.Mask.EditMask = resources.GetString("BDateEditKoniecSporenia.Properties.Mask.EditMask")
        Me.BDateEditKoniecSporenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditKoniecSporenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditKoniecSporenia.Properties.ShowWeekNumbers = True
        Me.BDateEditKoniecSporenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKoniecSporenia.StyleController = Me.BLayoutControl1
        '
        'BDateEditZaciatokSporenia
        '
        resources.ApplyResources(Me.BDateEditZaciatokSporenia, "BDateEditZaciatokSporenia")
        Me.BDateEditZaciatokSporenia.EnterIndex = 0
        Me.BDateEditZaciatokSporenia.EnterMoveNextControl = True
        Me.BDateEditZaciatokSporenia.EnterStop = False
        Me.BDateEditZaciatokSporenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditZaciatokSporenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditZaciatokSporenia.Name = "BDateEditZaciatokSporenia"
        Me.BDateEditZaciatokSporenia.NoUpAndDown = True
        Me.BDateEditZaciatokSporenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditZaciatokSporenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZaciatokSporenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZaciatokSporenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditZaciatokSporenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZaciatokSporenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditZaciatokSporenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditZaciatokSporenia.Properties.Mask.EditMask = resources.GetString("BDateEditZaciatokSporenia.Properties.Mask.EditMask")
        Me.BDateEditZaciatokSporenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditZaciatokSporenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditZaciatokSporenia.Properties.ShowWeekNumbers = True
        Me.BDateEditZaciatokSporenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZaciatokSporenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditHodnotaZamestnavatel
        '
        Me.BTextEditHodnotaZamestnavatel.EnterIndex = 0
        Me.BTextEditHodnotaZamestnavatel.EnterMoveNextControl = True
        Me.BTextEditHodnotaZamestnavatel.EnterStop = False
        Me.BTextEditHodnotaZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHodnotaZamestnavatel, "BTextEditHodnotaZamestnavatel")
        Me.BTextEditHodnotaZamestnavatel.Name = "BTextEditHodnotaZamestnavatel"
        Me.BTextEditHodnotaZamestnavatel.NoUpAndDown = True
        Me.BTextEditHodnotaZamestnavatel.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHodnotaZamestnavatel.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditHodnotaZamestnavatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHodnotaZamestnavatel.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodnotaZamestnavatel.StyleController = Me.BLayoutControl1
        '
        'BTextEditHodnotaZamestnanec
        '
        Me.BTextEditHodnotaZamestnanec.EnterIndex = 0
        Me.BTextEditHodnotaZamestnanec.EnterMoveNextControl = True
        Me.BTextEditHodnotaZamestnanec.EnterStop = False
        Me.BTextEditHodnotaZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHodnotaZamestnanec, "BTextEditHodnotaZamestnanec")
        Me.BTextEditHodnotaZamestnanec.Name = "BTextEditHodnotaZamestnanec"
        Me.BTextEditHodnotaZamestnanec.NoUpAndDown = True
        Me.BTextEditHodnotaZamestnanec.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHodnotaZamestnanec.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditHodnotaZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHodnotaZamestnanec.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodnotaZamestnanec.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditVypocetZamestnavatel
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditVypocetZamestnavatel, "BEnumGridLookUpEditVypocetZamestnavatel")
        Me.BEnumGridLookUpEditVypocetZamestnavatel.EnterIndex = 0
        Me.BEnumGridLookUpEditVypocetZamestnavatel.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditVypocetZamestnavatel.EnterStop = False
        Me.BEnumGridLookUpEditVypocetZamestnavatel.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditVypocetZamestnavatel.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditVypocetZamestnavatel.Name = "BEnumGridLookUpEditVypocetZamestnavatel"
        Me.BEnumGridLookUpEditVypocetZamestnavatel.NoUpAndDown = True
        Me.BEnumGridLookUpEditVypocetZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditVypocetZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditVypocetZamestnavatel.Properties.NullText = resources.GetString("BEnumGridLookUpEditVypocetZamestnavatel.Properties.NullText")
        Me.BEnumGridLookUpEditVypocetZamestnavatel.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditVypocetZamestnanec
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditVypocetZamestnanec, "BEnumGridLookUpEditVypocetZamestnanec")
        Me.BEnumGridLookUpEditVypocetZamestnanec.EnterIndex = 0
        Me.BEnumGridLookUpEditVypocetZamestnanec.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditVypocetZamestnanec.EnterStop = False
        Me.BEnumGridLookUpEditVypocetZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditVypocetZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditVypocetZamestnanec.Name = "BEnumGridLookUpEditVypocetZamestnanec"
        Me.BEnumGridLookUpEditVypocetZamestnanec.NoUpAndDown = True
        Me.BEnumGridLookUpEditVypocetZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditVypocetZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditVypocetZamestnanec.Properties.NullText = resources.GetString("BEnumGridLookUpEditVypocetZamestnanec.Properties.NullText")
        Me.BEnumGridLookUpEditVypocetZamestnanec.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloZmluvy
        '
        Me.BTextEditCisloZmluvy.EnterIndex = 0
        Me.BTextEditCisloZmluvy.EnterMoveNextControl = True
        Me.BTextEditCisloZmluvy.EnterStop = False
        Me.BTextEditCisloZmluvy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloZmluvy, "BTextEditCisloZmluvy")
        Me.BTextEditCisloZmluvy.Name = "BTextEditCisloZmluvy"
        Me.BTextEditCisloZmluvy.NoUpAndDown = True
        Me.BTextEditCisloZmluvy.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCisloZmluvy.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCisloZmluvy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloZmluvy.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloZmluvy.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDDSka
        '
        Me.BLookUpEditDDSka.DajLenPrezeranie = False
        Me.BLookUpEditDDSka.EditValueObject = Nothing
        Me.BLookUpEditDDSka.EnterIndex = 0
        Me.BLookUpEditDDSka.EnterMoveNextControl = True
        Me.BLookUpEditDDSka.EnterStop = False
        Me.BLookUpEditDDSka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDDSka, "BLookUpEditDDSka")
        Me.BLookUpEditDDSka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDDSka.Name = "BLookUpEditDDSka"
        Me.BLookUpEditDDSka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDDSka.NoUpAndDown = True
        Me.BLookUpEditDDSka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDDSka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditDDSka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditDDSka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDDSka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDDSka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDDSka.Properties.NullText = resources.GetString("BLookUpEditDDSka.Properties.NullText")
        Me.BLookUpEditDDSka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDDSka.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem9, Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(597, 255)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditDDSka
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(597, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditCisloZmluvy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(107, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(208, 53)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(208, 226)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(389, 29)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(298, 58)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(299, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BDateEditZaciatokSporenia
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(298, 24)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem7})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(298, 96)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BEnumGridLookUpEditVypocetZamestnanec
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(292, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditHodnotaZamestnanec
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(292, 48)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem8, Me.BLayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(298, 106)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(299, 96)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BEnumGridLookUpEditVypocetZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditHodnotaZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(107, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditMinCiastka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(293, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditKoniecSporenia
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(298, 82)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(299, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelEditLabel1
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(394, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(597, 34)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BEnumGridLookUpEditKategoria
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(208, 202)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(389, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(200, 20)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'EditPamDDS
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.LabelDisplayColumn = "PamPracovnyPomer.Zamestnanec.CeleMeno"
        Me.LabelDisplayImage = CType(resources.GetObject("$this.LabelDisplayImage"), System.Drawing.Image)
        Me.Name = "EditPamDDS"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BEnumGridLookUpEditKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMinCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniecSporenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKoniecSporenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatokSporenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZaciatokSporenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnotaZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnotaZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditVypocetZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditVypocetZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDDSka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditDDSka As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloZmluvy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditHodnotaZamestnavatel As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditHodnotaZamestnanec As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BEnumGridLookUpEditVypocetZamestnavatel As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditVypocetZamestnanec As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditKoniecSporenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditZaciatokSporenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelEditLabel1 As ObneDor.Fw.Win.uPanelEditLabel
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMinCiastka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditKategoria As ObneDor.Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents BEnumGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
