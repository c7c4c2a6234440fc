Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOdchylkyPodlaCisla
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOdchylkyPodlaCisla))
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditHodnota2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHodnota1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabelPoSkonceni = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMesiac = New ObneDor.Fw.Win.bTextEdit()
        Me.DataGridViewOdchylkaPodlaCisla = New ObneDor.EcoSun.Win.Pam.uPanelGridOdchylkyPodlaCisla()
        Me.BSearchLookUpEditXnoZamestnanec = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditXnoOchylka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditHodnota2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHodnota1 = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlHodnota1old = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlHodnota2old = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlZamestnanec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOdchylkyEdit1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LabelHodnota1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LabelHodnota2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditHodnota2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnota1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoOchylka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnota2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnota1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlHodnota1old, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlHodnota2old, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOdchylkyEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelHodnota1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelHodnota2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BRepositoryItemCalcEdit1
        '
        Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
        '
        'BRepositoryItemCalcEdit2
        '
        Me.BRepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit2.Name = "BRepositoryItemCalcEdit2"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnota2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnota1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelPoSkonceni)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.DataGridViewOdchylkaPodlaCisla)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoOchylka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnota2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnota1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlHodnota1old, Me.LayoutControlHodnota2old})
        Me.BLayoutControl1.LayoutVersion = "9"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1535, 274, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditHodnota2
        '
        Me.BCalcEditHodnota2.EnterIndex = 0
        Me.BCalcEditHodnota2.EnterStop = False
        Me.BCalcEditHodnota2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditHodnota2, "BCalcEditHodnota2")
        Me.BCalcEditHodnota2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnota2.Name = "BCalcEditHodnota2"
        Me.BCalcEditHodnota2.NemenitDisabledColor = False
        Me.BCalcEditHodnota2.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnota2.NezobrazovatNulu = False
        Me.BCalcEditHodnota2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHodnota2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHodnota2.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditHodnota2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodnota2.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditHodnota2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodnota2.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnota2.ZobrazovatNulyZaDesCiarkou = True
        '
        'BCalcEditHodnota1
        '
        Me.BCalcEditHodnota1.EnterIndex = 0
        Me.BCalcEditHodnota1.EnterStop = False
        Me.BCalcEditHodnota1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditHodnota1, "BCalcEditHodnota1")
        Me.BCalcEditHodnota1.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnota1.Name = "BCalcEditHodnota1"
        Me.BCalcEditHodnota1.NemenitDisabledColor = False
        Me.BCalcEditHodnota1.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnota1.NezobrazovatNulu = False
        Me.BCalcEditHodnota1.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BCalcEditHodnota1.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BCalcEditHodnota1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHodnota1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHodnota1.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditHodnota1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodnota1.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditHodnota1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHodnota1.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnota1.ZobrazovatNulyZaDesCiarkou = True
        '
        'BLabelPoSkonceni
        '
        Me.BLabelPoSkonceni.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.BLabelPoSkonceni, "BLabelPoSkonceni")
        Me.BLabelPoSkonceni.Name = "BLabelPoSkonceni"
        '
        'BTextEditRok
        '
        Me.BTextEditRok.EnterIndex = 0
        Me.BTextEditRok.EnterMoveNextControl = True
        Me.BTextEditRok.EnterStop = False
        Me.BTextEditRok.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditRok, "BTextEditRok")
        Me.BTextEditRok.MenuManager = Me.BarManagerEdit
        Me.BTextEditRok.Name = "BTextEditRok"
        Me.BTextEditRok.NoUpAndDown = True
        Me.BTextEditRok.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BTextEditRok.Properties.Appearance.Options.UseBackColor = True
        Me.BTextEditRok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRok.Properties.ReadOnly = True
        Me.BTextEditRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditRok.StyleController = Me.BLayoutControl1
        '
        'BTextEditMesiac
        '
        Me.BTextEditMesiac.EnterIndex = 0
        Me.BTextEditMesiac.EnterMoveNextControl = True
        Me.BTextEditMesiac.EnterStop = False
        Me.BTextEditMesiac.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditMesiac, "BTextEditMesiac")
        Me.BTextEditMesiac.MenuManager = Me.BarManagerEdit
        Me.BTextEditMesiac.Name = "BTextEditMesiac"
        Me.BTextEditMesiac.NoUpAndDown = True
        Me.BTextEditMesiac.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BTextEditMesiac.Properties.Appearance.Options.UseBackColor = True
        Me.BTextEditMesiac.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMesiac.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMesiac.Properties.ReadOnly = True
        Me.BTextEditMesiac.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesiac.StyleController = Me.BLayoutControl1
        '
        'DataGridViewOdchylkaPodlaCisla
        '
        Me.DataGridViewOdchylkaPodlaCisla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.DataGridViewOdchylkaPodlaCisla.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.DataGridViewOdchylkaPodlaCisla.ChangeColumnsDict = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.DataObjectType = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.DataSource = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.DataTypeCollection = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.DC_Postfix = ""
        Me.DataGridViewOdchylkaPodlaCisla.ExportImport = False
        Me.DataGridViewOdchylkaPodlaCisla.filteringUIContext = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.FormatColumnsDict = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.GridID = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.GridStatusBar = 0
        Me.DataGridViewOdchylkaPodlaCisla.IsLinqDatasource = False
        Me.DataGridViewOdchylkaPodlaCisla.jePrezeraciMod = False
        Me.DataGridViewOdchylkaPodlaCisla.KontrolovatChybneSumare = False
        Me.DataGridViewOdchylkaPodlaCisla.LinqIFSource = Nothing
        resources.ApplyResources(Me.DataGridViewOdchylkaPodlaCisla, "DataGridViewOdchylkaPodlaCisla")
        Me.DataGridViewOdchylkaPodlaCisla.MaSumary = False
        Me.DataGridViewOdchylkaPodlaCisla.NahradnyTypPreTlacak = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.Name = "DataGridViewOdchylkaPodlaCisla"
        Me.DataGridViewOdchylkaPodlaCisla.NazovPracovnehoPrvku = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.NechcemNacitavatPohlady = False
        Me.DataGridViewOdchylkaPodlaCisla.NechcemSpravuFiltrov = False
        Me.DataGridViewOdchylkaPodlaCisla.NedavatMesiacDoTextu = False
        Me.DataGridViewOdchylkaPodlaCisla.NotSaveRestore = False
        Me.DataGridViewOdchylkaPodlaCisla.oAplikaciaData = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.oAplikaciaWin = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.ObdobiePanelu = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.Oid = ""
        Me.DataGridViewOdchylkaPodlaCisla.oStlpceHelper = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.ParentPanel = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.PivotForm = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.PomObjectType = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.PovolDragDropNaPaneli = False
        Me.DataGridViewOdchylkaPodlaCisla.PriamaTlac = False
        Me.DataGridViewOdchylkaPodlaCisla.QuickSearchEnabled = False
        Me.DataGridViewOdchylkaPodlaCisla.repositoryHodnota1 = Me.BRepositoryItemCalcEdit1
        Me.DataGridViewOdchylkaPodlaCisla.repositoryHodnota2 = Me.BRepositoryItemCalcEdit2
        Me.DataGridViewOdchylkaPodlaCisla.RiadkovaEditacia = False
        Me.DataGridViewOdchylkaPodlaCisla.RokVisible = False
        Me.DataGridViewOdchylkaPodlaCisla.SchovavatTooBar = False
        Me.DataGridViewOdchylkaPodlaCisla.SchovavatZalozku = False
        Me.DataGridViewOdchylkaPodlaCisla.SpravcaRozlozeni = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.StlpcePostFix = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.StlpcePostFixPivot = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.TabStop = False
        Me.DataGridViewOdchylkaPodlaCisla.Uow = Nothing
        Me.DataGridViewOdchylkaPodlaCisla.UseQuickSearch = True
        Me.DataGridViewOdchylkaPodlaCisla.ZakazKopia = False
        Me.DataGridViewOdchylkaPodlaCisla.ZobrazitBarNadpis = True
        '
        'BSearchLookUpEditXnoZamestnanec
        '
        Me.BSearchLookUpEditXnoZamestnanec.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZamestnanec.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoZamestnanec.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditXnoZamestnanec, "BSearchLookUpEditXnoZamestnanec")
        Me.BSearchLookUpEditXnoZamestnanec.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.EnterIndex = 0
        Me.BSearchLookUpEditXnoZamestnanec.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZamestnanec.EnterStop = False
        Me.BSearchLookUpEditXnoZamestnanec.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditXnoZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoZamestnanec.Name = "BSearchLookUpEditXnoZamestnanec"
        Me.BSearchLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZamestnanec.OknoZVonka = False
        Me.BSearchLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZamestnanec.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoZamestnanec.Properties.NullText = resources.GetString("BSearchLookUpEditXnoZamestnanec.Properties.NullText")
        Me.BSearchLookUpEditXnoZamestnanec.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditXnoZamestnanec.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoZamestnanec.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoZamestnanec.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoZamestnanec.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditXnoOchylka
        '
        Me.BSearchLookUpEditXnoOchylka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoOchylka.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoOchylka.DetailMember = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditXnoOchylka, "BSearchLookUpEditXnoOchylka")
        Me.BSearchLookUpEditXnoOchylka.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoOchylka.EnterIndex = 0
        Me.BSearchLookUpEditXnoOchylka.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoOchylka.EnterStop = False
        Me.BSearchLookUpEditXnoOchylka.Funkcie = Nothing
        Me.BSearchLookUpEditXnoOchylka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoOchylka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoOchylka.Name = "BSearchLookUpEditXnoOchylka"
        Me.BSearchLookUpEditXnoOchylka.NoUpAndDown = True
        Me.BSearchLookUpEditXnoOchylka.OknoZVonka = False
        Me.BSearchLookUpEditXnoOchylka.ParentObject = Nothing
        Me.BSearchLookUpEditXnoOchylka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoOchylka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoOchylka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoOchylka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.BSearchLookUpEditXnoOchylka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoOchylka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoOchylka.Properties.NullText = resources.GetString("BSearchLookUpEditXnoOchylka.Properties.NullText")
        Me.BSearchLookUpEditXnoOchylka.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditXnoOchylka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoOchylka.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoOchylka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoOchylka.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BTextEditHodnota2
        '
        Me.BTextEditHodnota2.EnterIndex = 0
        Me.BTextEditHodnota2.EnterMoveNextControl = True
        Me.BTextEditHodnota2.EnterStop = False
        Me.BTextEditHodnota2.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditHodnota2, "BTextEditHodnota2")
        Me.BTextEditHodnota2.MenuManager = Me.BarManagerEdit
        Me.BTextEditHodnota2.Name = "BTextEditHodnota2"
        Me.BTextEditHodnota2.NoUpAndDown = True
        Me.BTextEditHodnota2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHodnota2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHodnota2.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodnota2.StyleController = Me.BLayoutControl1
        '
        'BTextEditHodnota1
        '
        Me.BTextEditHodnota1.EnterIndex = 0
        Me.BTextEditHodnota1.EnterMoveNextControl = True
        Me.BTextEditHodnota1.EnterStop = False
        Me.BTextEditHodnota1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHodnota1, "BTextEditHodnota1")
        Me.BTextEditHodnota1.Name = "BTextEditHodnota1"
        Me.BTextEditHodnota1.NoUpAndDown = True
        Me.BTextEditHodnota1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHodnota1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHodnota1.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodnota1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlHodnota1old
        '
        Me.LayoutControlHodnota1old.Control = Me.BTextEditHodnota1
        resources.ApplyResources(Me.LayoutControlHodnota1old, "LayoutControlHodnota1old")
        Me.LayoutControlHodnota1old.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlHodnota1old.Name = "LayoutControlHodnota1old"
        Me.LayoutControlHodnota1old.Size = New System.Drawing.Size(231, 30)
        Me.LayoutControlHodnota1old.TextSize = New System.Drawing.Size(134, 20)
        Me.LayoutControlHodnota1old.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlHodnota2old
        '
        Me.LayoutControlHodnota2old.Control = Me.BTextEditHodnota2
        resources.ApplyResources(Me.LayoutControlHodnota2old, "LayoutControlHodnota2old")
        Me.LayoutControlHodnota2old.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlHodnota2old.Name = "LayoutControlHodnota2old"
        Me.LayoutControlHodnota2old.Size = New System.Drawing.Size(465, 30)
        Me.LayoutControlHodnota2old.TextSize = New System.Drawing.Size(134, 20)
        Me.LayoutControlHodnota2old.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlZamestnanec, Me.LayoutControlItemOdchylkyEdit1, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LabelHodnota1, Me.LabelHodnota2, Me.EmptySpaceItem2, Me.SplitterItem1, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(681, 363)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSearchLookUpEditXnoOchylka
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 86)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(681, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(104, 16)
        '
        'LayoutControlZamestnanec
        '
        Me.LayoutControlZamestnanec.Control = Me.BSearchLookUpEditXnoZamestnanec
        resources.ApplyResources(Me.LayoutControlZamestnanec, "LayoutControlZamestnanec")
        Me.LayoutControlZamestnanec.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlZamestnanec.Name = "LayoutControlZamestnanec"
        Me.LayoutControlZamestnanec.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 2, 2)
        Me.LayoutControlZamestnanec.Size = New System.Drawing.Size(681, 26)
        Me.LayoutControlZamestnanec.TextSize = New System.Drawing.Size(104, 16)
        '
        'LayoutControlItemOdchylkyEdit1
        '
        Me.LayoutControlItemOdchylkyEdit1.Control = Me.DataGridViewOdchylkaPodlaCisla
        resources.ApplyResources(Me.LayoutControlItemOdchylkyEdit1, "LayoutControlItemOdchylkyEdit1")
        Me.LayoutControlItemOdchylkyEdit1.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItemOdchylkyEdit1.Name = "LayoutControlItemOdchylkyEdit1"
        Me.LayoutControlItemOdchylkyEdit1.Size = New System.Drawing.Size(681, 213)
        Me.LayoutControlItemOdchylkyEdit1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditMesiac
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(339, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(104, 16)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(339, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(342, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(104, 16)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLabelPoSkonceni
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(46, 34)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 1, 1)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(681, 34)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextVisible = False
        '
        'LabelHodnota1
        '
        Me.LabelHodnota1.Control = Me.BCalcEditHodnota1
        Me.LabelHodnota1.Location = New System.Drawing.Point(0, 112)
        Me.LabelHodnota1.Name = "LabelHodnota1"
        Me.LabelHodnota1.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 2, 2)
        Me.LabelHodnota1.Size = New System.Drawing.Size(283, 26)
        resources.ApplyResources(Me.LabelHodnota1, "LabelHodnota1")
        Me.LabelHodnota1.TextSize = New System.Drawing.Size(104, 16)
        '
        'LabelHodnota2
        '
        Me.LabelHodnota2.Control = Me.BCalcEditHodnota2
        Me.LabelHodnota2.Location = New System.Drawing.Point(298, 112)
        Me.LabelHodnota2.Name = "LabelHodnota2"
        Me.LabelHodnota2.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 7, 2, 2)
        Me.LabelHodnota2.Size = New System.Drawing.Size(278, 26)
        resources.ApplyResources(Me.LabelHodnota2, "LabelHodnota2")
        Me.LabelHodnota2.TextSize = New System.Drawing.Size(104, 16)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(576, 112)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(105, 26)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 138)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(681, 12)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(283, 112)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(15, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(15, 15)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(15, 26)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditHodnota1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditHodnota2
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(201, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(201, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(54, 13)
        '
        'EditOdchylkyPodlaCisla
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditOdchylkyPodlaCisla.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditOdchylkyPodlaCisla"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditHodnota2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnota1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoOchylka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnota2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnota1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlHodnota1old, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlHodnota2old, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOdchylkyEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelHodnota1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelHodnota2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditHodnota1 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlHodnota1old As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHodnota2 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlHodnota2old As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoOchylka As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoZamestnanec As Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlZamestnanec As Fw.Win.bLayoutControlItem
    Friend WithEvents DataGridViewOdchylkaPodlaCisla As uPanelGridOdchylkyPodlaCisla
    Friend WithEvents LayoutControlItemOdchylkyEdit1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMesiac As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRok As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelPoSkonceni As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHodnota2 As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHodnota1 As Fw.Win.bCalcEdit
    Friend WithEvents LabelHodnota1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LabelHodnota2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BRepositoryItemCalcEdit1 As Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BRepositoryItemCalcEdit2 As Fw.Win.bRepositoryItemCalcEdit
End Class
End Namespace
