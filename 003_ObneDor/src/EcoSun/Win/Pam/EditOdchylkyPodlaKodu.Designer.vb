Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOdchylkyPodlaKodu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOdchylkyPodlaKodu))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditHodnota2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHodnota1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLabelPoSkonceni = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMesiac = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditXnoZamestnanec = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DataGridViewOdchylkaPodlaKodu = New uPanelGridOdchylkyPodlaKodu()
        Me.BSearchLookUpEditXnoOchylka = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlHodnota1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlHodnota2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlHodnota1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlHodnota2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnota2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnota1)
        Me.BLayoutControl1.Controls.Add(Me.BLabelPoSkonceni)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.DataGridViewOdchylkaPodlaKodu)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoOchylka)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "6"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(715, 84, 650, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
        Me.BSearchLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoZamestnanec.Name = "BSearchLookUpEditXnoZamestnanec"
        Me.BSearchLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZamestnanec.OknoZVonka = False
        Me.BSearchLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZamestnanec.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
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
        'DataGridViewOdchylkaPodlaKodu
        '
        Me.DataGridViewOdchylkaPodlaKodu.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.DataGridViewOdchylkaPodlaKodu.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.DataGridViewOdchylkaPodlaKodu.ChangeColumnsDict = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.DataObjectType = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.DataSource = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.DataTypeCollection = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.DC_Postfix = ""
        Me.DataGridViewOdchylkaPodlaKodu.filteringUIContext = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.FormatColumnsDict = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.GridID = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.GridStatusBar = 0
        Me.DataGridViewOdchylkaPodlaKodu.IsLinqDatasource = False
        Me.DataGridViewOdchylkaPodlaKodu.jePrezeraciMod = False
        Me.DataGridViewOdchylkaPodlaKodu.LinqIFSource = Nothing
        resources.ApplyResources(Me.DataGridViewOdchylkaPodlaKodu, "DataGridViewOdchylkaPodlaKodu")
        Me.DataGridViewOdchylkaPodlaKodu.MaSumary = False
        Me.DataGridViewOdchylkaPodlaKodu.NahradnyTypPreTlacak = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.Name = "DataGridViewOdchylkaPodlaKodu"
        Me.DataGridViewOdchylkaPodlaKodu.NazovPracovnehoPrvku = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.NechcemNacitavatPohlady = False
        Me.DataGridViewOdchylkaPodlaKodu.NechcemSpravuFiltrov = False
        Me.DataGridViewOdchylkaPodlaKodu.NedavatMesiacDoTextu = False
        Me.DataGridViewOdchylkaPodlaKodu.NotSaveRestore = False
        Me.DataGridViewOdchylkaPodlaKodu.oAplikaciaData = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.oAplikaciaWin = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.ObdobiePanelu = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.Oid = ""
        Me.DataGridViewOdchylkaPodlaKodu.oStlpceHelper = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.ParentPanel = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.PivotForm = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.PomObjectType = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.PovolDragDropNaPaneli = False
        Me.DataGridViewOdchylkaPodlaKodu.PriamaTlac = False
        Me.DataGridViewOdchylkaPodlaKodu.QuickSearchEnabled = False
        Me.DataGridViewOdchylkaPodlaKodu.RiadkovaEditacia = False
        Me.DataGridViewOdchylkaPodlaKodu.RokVisible = False
        Me.DataGridViewOdchylkaPodlaKodu.SchovavatTooBar = False
        Me.DataGridViewOdchylkaPodlaKodu.SchovavatZalozku = False
        Me.DataGridViewOdchylkaPodlaKodu.SpravcaRozlozeni = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.StlpcePostFix = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.StlpcePostFixPivot = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.TabStop = False
        Me.DataGridViewOdchylkaPodlaKodu.Uow = Nothing
        Me.DataGridViewOdchylkaPodlaKodu.UseQuickSearch = True
        Me.DataGridViewOdchylkaPodlaKodu.ZakazKopia = False
        Me.DataGridViewOdchylkaPodlaKodu.ZobrazitBarNadpis = True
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
        Me.BSearchLookUpEditXnoOchylka.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditXnoOchylka.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoOchylka.Name = "BSearchLookUpEditXnoOchylka"
        Me.BSearchLookUpEditXnoOchylka.NoUpAndDown = True
        Me.BSearchLookUpEditXnoOchylka.OknoZVonka = False
        Me.BSearchLookUpEditXnoOchylka.ParentObject = Nothing
        Me.BSearchLookUpEditXnoOchylka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoOchylka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoOchylka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoOchylka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.LayoutControlItem3, Me.LayoutControlHodnota1, Me.LayoutControlHodnota2, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(584, 293)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.DataGridViewOdchylkaPodlaKodu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(584, 175)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSearchLookUpEditXnoOchylka
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(584, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditMesiac
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(291, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditRok
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(291, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLabelPoSkonceni
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 22)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(30, 22)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 1)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(584, 22)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSearchLookUpEditXnoZamestnanec
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 70)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(584, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlHodnota1
        '
        Me.LayoutControlHodnota1.Control = Me.BCalcEditHodnota1
        Me.LayoutControlHodnota1.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlHodnota1.Name = "LayoutControlHodnota1"
        Me.LayoutControlHodnota1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlHodnota1.Size = New System.Drawing.Size(232, 24)
        resources.ApplyResources(Me.LayoutControlHodnota1, "LayoutControlHodnota1")
        Me.LayoutControlHodnota1.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlHodnota2
        '
        Me.LayoutControlHodnota2.Control = Me.BCalcEditHodnota2
        Me.LayoutControlHodnota2.Location = New System.Drawing.Point(245, 94)
        Me.LayoutControlHodnota2.Name = "LayoutControlHodnota2"
        Me.LayoutControlHodnota2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlHodnota2.Size = New System.Drawing.Size(218, 24)
        resources.ApplyResources(Me.LayoutControlHodnota2, "LayoutControlHodnota2")
        Me.LayoutControlHodnota2.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(232, 94)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(13, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(463, 94)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(121, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditOdchylkyPodlaKodu
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditOdchylkyPodlaKodu.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditOdchylkyPodlaKodu"
        Me.RokVisible = True
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlHodnota1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlHodnota2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSearchLookUpEditXnoOchylka As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents DataGridViewOdchylkaPodlaKodu As uPanelGridOdchylkyPodlaKodu
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoZamestnanec As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMesiac As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelPoSkonceni As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHodnota2 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditHodnota1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlHodnota1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlHodnota2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
