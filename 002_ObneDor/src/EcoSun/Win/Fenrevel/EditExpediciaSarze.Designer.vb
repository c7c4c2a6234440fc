Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditExpediciaSarze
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditExpediciaSarze))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.UPanelGridPolozky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridExpediciaSarzePol()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditPocetRiadkov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetKusov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHmotnost = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layKarta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpSumar = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSearchLookUpEditDL = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView111 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.layKarta1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetRiadkov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetKusov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKarta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSumar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKarta1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 482)
        Me.UcStyriEditTlacitka1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcStyriEditTlacitka1.MaximumSize = New System.Drawing.Size(0, 54)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(734, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetRiadkov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetKusov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditDL)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(843, 276, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(734, 458)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditCislo
        '
        Me.BCalcEditCislo.EnterIndex = 0
        Me.BCalcEditCislo.EnterStop = False
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCislo.Location = New System.Drawing.Point(82, 12)
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NemenitDisabledColor = False
        Me.BCalcEditCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCislo.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo.TabIndex = 24
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridPolozky
        '
        Me.UPanelGridPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozky.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozky.DataObjectType = Nothing
        Me.UPanelGridPolozky.DataSource = Nothing
        Me.UPanelGridPolozky.DataTypeCollection = Nothing
        Me.UPanelGridPolozky.DC_Postfix = ""
        Me.UPanelGridPolozky.ExportImport = False
        Me.UPanelGridPolozky.filteringUIContext = Nothing
        Me.UPanelGridPolozky.FormatColumnsDict = Nothing
        Me.UPanelGridPolozky.GridID = Nothing
        Me.UPanelGridPolozky.GridStatusBar = Nothing
        Me.UPanelGridPolozky.IsLinqDatasource = False
        Me.UPanelGridPolozky.jePrezeraciMod = False
        Me.UPanelGridPolozky.KontrolovatChybneSumare = False
        Me.UPanelGridPolozky.LinqIFSource = Nothing
        Me.UPanelGridPolozky.Location = New System.Drawing.Point(12, 129)
        Me.UPanelGridPolozky.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridPolozky.MaSumary = False
        Me.UPanelGridPolozky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozky.Name = "UPanelGridPolozky"
        Me.UPanelGridPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozky.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozky.NotSaveRestore = False
        Me.UPanelGridPolozky.oAplikaciaData = Nothing
        Me.UPanelGridPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridPolozky.ObdobiePanelu = Nothing
        Me.UPanelGridPolozky.Oid = ""
        Me.UPanelGridPolozky.oStlpceHelper = Nothing
        Me.UPanelGridPolozky.ParentPanel = Nothing
        Me.UPanelGridPolozky.PivotForm = Nothing
        Me.UPanelGridPolozky.PomObjectType = Nothing
        Me.UPanelGridPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozky.PriamaTlac = False
        Me.UPanelGridPolozky.QuickSearchEnabled = False
        Me.UPanelGridPolozky.RiadkovaEditacia = False
        Me.UPanelGridPolozky.RokVisible = False
        Me.UPanelGridPolozky.SchovavatTooBar = False
        Me.UPanelGridPolozky.SchovavatZalozku = False
        Me.UPanelGridPolozky.Size = New System.Drawing.Size(710, 317)
        Me.UPanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozky.StlpcePostFix = Nothing
        Me.UPanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozky.TabIndex = 14
        Me.UPanelGridPolozky.Uow = Nothing
        Me.UPanelGridPolozky.UseQuickSearch = True
        Me.UPanelGridPolozky.ZakazKopia = False
        Me.UPanelGridPolozky.ZobrazitBarNadpis = True
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum.Location = New System.Drawing.Point(82, 36)
        Me.BDateEditDatum.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(101, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 8
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = False
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        Me.BSearchLookUpEditOrganizacia.Location = New System.Drawing.Point(82, 60)
        Me.BSearchLookUpEditOrganizacia.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView11
        Me.BSearchLookUpEditOrganizacia.Size = New System.Drawing.Size(233, 20)
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditOrganizacia.TabIndex = 21
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView11
        '
        Me.GridView11.DetailHeight = 284
        Me.GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView11.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditPocetRiadkov
        '
        Me.BCalcEditPocetRiadkov.EnterIndex = 0
        Me.BCalcEditPocetRiadkov.EnterStop = False
        Me.BCalcEditPocetRiadkov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetRiadkov.Location = New System.Drawing.Point(401, 45)
        Me.BCalcEditPocetRiadkov.Name = "BCalcEditPocetRiadkov"
        Me.BCalcEditPocetRiadkov.NemenitDisabledColor = False
        Me.BCalcEditPocetRiadkov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetRiadkov.NezobrazovatNulu = False
        Me.BCalcEditPocetRiadkov.Properties.ReadOnly = True
        Me.BCalcEditPocetRiadkov.Size = New System.Drawing.Size(309, 20)
        Me.BCalcEditPocetRiadkov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetRiadkov.TabIndex = 10
        Me.BCalcEditPocetRiadkov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetKusov
        '
        Me.BCalcEditPocetKusov.EnterIndex = 0
        Me.BCalcEditPocetKusov.EnterStop = False
        Me.BCalcEditPocetKusov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetKusov.Location = New System.Drawing.Point(401, 69)
        Me.BCalcEditPocetKusov.Name = "BCalcEditPocetKusov"
        Me.BCalcEditPocetKusov.NemenitDisabledColor = False
        Me.BCalcEditPocetKusov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetKusov.NezobrazovatNulu = False
        Me.BCalcEditPocetKusov.Properties.ReadOnly = True
        Me.BCalcEditPocetKusov.Size = New System.Drawing.Size(309, 20)
        Me.BCalcEditPocetKusov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetKusov.TabIndex = 10
        Me.BCalcEditPocetKusov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHmotnost
        '
        Me.BCalcEditHmotnost.EnterIndex = 0
        Me.BCalcEditHmotnost.EnterStop = False
        Me.BCalcEditHmotnost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHmotnost.Location = New System.Drawing.Point(401, 93)
        Me.BCalcEditHmotnost.Name = "BCalcEditHmotnost"
        Me.BCalcEditHmotnost.NemenitDisabledColor = False
        Me.BCalcEditHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditHmotnost.NezobrazovatNulu = False
        Me.BCalcEditHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHmotnost.Properties.ReadOnly = True
        Me.BCalcEditHmotnost.Size = New System.Drawing.Size(309, 20)
        Me.BCalcEditHmotnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditHmotnost.TabIndex = 23
        Me.BCalcEditHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDatum, Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.layKarta, Me.EmptySpaceItem2, Me.BLayoutControlItem14, Me.grpSumar, Me.layKarta1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(734, 458)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(175, 24)
        Me.BLayoutControlItemDatum.Text = "Dátum"
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(65, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPolozky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 117)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(714, 321)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(175, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(132, 48)
        '
        'layKarta
        '
        Me.layKarta.Control = Me.BSearchLookUpEditOrganizacia
        Me.layKarta.CustomizationFormText = "Výrobok"
        Me.layKarta.Location = New System.Drawing.Point(0, 48)
        Me.layKarta.Name = "layKarta"
        Me.layKarta.Size = New System.Drawing.Size(307, 24)
        Me.layKarta.Text = "Odberateľ"
        Me.layKarta.TextSize = New System.Drawing.Size(65, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(307, 21)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCalcEditCislo
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(175, 24)
        Me.BLayoutControlItem14.Text = "Číslo"
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(65, 13)
        '
        'grpSumar
        '
        Me.grpSumar.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13})
        Me.grpSumar.Location = New System.Drawing.Point(307, 0)
        Me.grpSumar.Name = "grpSumar"
        Me.grpSumar.Size = New System.Drawing.Size(407, 117)
        Me.grpSumar.Text = "Sumár"
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditPocetRiadkov
        Me.BLayoutControlItem11.CustomizationFormText = "Číslo"
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(383, 24)
        Me.BLayoutControlItem11.Text = "Počet riadkov"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(65, 13)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCalcEditPocetKusov
        Me.BLayoutControlItem12.CustomizationFormText = "Číslo"
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(383, 24)
        Me.BLayoutControlItem12.Text = "Počet kusov"
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(65, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCalcEditHmotnost
        Me.BLayoutControlItem13.CustomizationFormText = "Zostatok"
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(383, 24)
        Me.BLayoutControlItem13.Text = "Hmotnosť"
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(65, 13)
        '
        'BSearchLookUpEditDL
        '
        Me.BSearchLookUpEditDL.CriteriaIgnorovat = False
        Me.BSearchLookUpEditDL.DajLenPrezeranie = False
        Me.BSearchLookUpEditDL.DetailMember = Nothing
        Me.BSearchLookUpEditDL.EditValueObject = Nothing
        Me.BSearchLookUpEditDL.EnterIndex = 0
        Me.BSearchLookUpEditDL.EnterMoveNextControl = True
        Me.BSearchLookUpEditDL.EnterStop = False
        Me.BSearchLookUpEditDL.Funkcie = Nothing
        Me.BSearchLookUpEditDL.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditDL.LinqIFSource = Nothing
        Me.BSearchLookUpEditDL.Location = New System.Drawing.Point(82, 84)
        Me.BSearchLookUpEditDL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditDL.Name = "BSearchLookUpEditDL"
        Me.BSearchLookUpEditDL.NoUpAndDown = True
        Me.BSearchLookUpEditDL.OknoZVonka = False
        Me.BSearchLookUpEditDL.ParentObject = Nothing
        Me.BSearchLookUpEditDL.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditDL.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditDL.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditDL.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditDL.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditDL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditDL.Properties.NullText = "-"
        Me.BSearchLookUpEditDL.Properties.PopupView = Me.GridView111
        Me.BSearchLookUpEditDL.Size = New System.Drawing.Size(233, 20)
        Me.BSearchLookUpEditDL.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditDL.TabIndex = 21
        Me.BSearchLookUpEditDL.View = Nothing
        Me.BSearchLookUpEditDL.VypniEditTlacitka = False
        Me.BSearchLookUpEditDL.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditDL.ZapniPictureButtons = False
        '
        'GridView111
        '
        Me.GridView111.DetailHeight = 284
        Me.GridView111.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView111.Name = "GridView111"
        Me.GridView111.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView111.OptionsView.ShowGroupPanel = False
        '
        'layKarta1
        '
        Me.layKarta1.Control = Me.BSearchLookUpEditDL
        Me.layKarta1.CustomizationFormText = "Odberateľ"
        Me.layKarta1.Location = New System.Drawing.Point(0, 72)
        Me.layKarta1.Name = "layKarta1"
        Me.layKarta1.Size = New System.Drawing.Size(307, 24)
        Me.layKarta1.Text = "DL"
        Me.layKarta1.TextSize = New System.Drawing.Size(65, 13)
        '
        'EditExpediciaSarze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(734, 526)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "EditExpediciaSarze"
        Me.Text = "Expedícia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetRiadkov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetKusov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKarta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSumar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKarta1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPolozky As ObneDor.EcoSun.Win.Fenrevel.uPanelGridExpediciaSarzePol
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView11 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layKarta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents grpSumar As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPocetRiadkov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetKusov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHmotnost As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditDL As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView111 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layKarta1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
