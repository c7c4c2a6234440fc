Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormZapozicky
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormZapozicky))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonVynulovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridZoznam = New ObneDor.SelneRix.Win.Fenrevel.uPanelGridZakazkaStavZapoziciek()
        Me.BCheckedComboBoxEditSklad = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckedComboBoxEditZakazka = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditLinqZakazky = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqSklady = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.VytvorZoznam = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemGenerovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupGener = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemDodavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroupVyber = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonVsetky = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqZakazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupGener, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVsetky)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVynulovat)
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditSklad)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditZakazka)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGenerovat)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqZakazky)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqSklady)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControlMain.Controls.Add(Me.VytvorZoznam)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(809, 130, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(754, 378)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonVynulovat
        '
        Me.BSimpleButtonVynulovat.EnterIndex = 0
        Me.BSimpleButtonVynulovat.EnterMoveNextControl = False
        Me.BSimpleButtonVynulovat.EnterStop = False
        Me.BSimpleButtonVynulovat.ImageOptions.Image = My.Resources.Resources.deleteheader_16x16
        Me.BSimpleButtonVynulovat.Location = New System.Drawing.Point(172, 344)
        Me.BSimpleButtonVynulovat.Name = "BSimpleButtonVynulovat"
        Me.BSimpleButtonVynulovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVynulovat.Size = New System.Drawing.Size(154, 22)
        Me.BSimpleButtonVynulovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVynulovat.TabIndex = 32
        Me.BSimpleButtonVynulovat.Text = "Vynulovať vrátené"
        '
        'UPanelGridZoznam
        '
        Me.UPanelGridZoznam.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznam.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznam.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznam.DataObjectType = Nothing
        Me.UPanelGridZoznam.DataSource = Nothing
        Me.UPanelGridZoznam.DataTypeCollection = Nothing
        Me.UPanelGridZoznam.DC_Postfix = ""
        Me.UPanelGridZoznam.filteringUIContext = Nothing
        Me.UPanelGridZoznam.FormatColumnsDict = Nothing
        Me.UPanelGridZoznam.GridID = Nothing
        Me.UPanelGridZoznam.GridStatusBar = EcoSun.Win.Fenrevel.uPanelGridStatusBar.Ziadny
        Me.UPanelGridZoznam.IsLinqDatasource = False
        Me.UPanelGridZoznam.jePrezeraciMod = False
        Me.UPanelGridZoznam.LinqIFSource = Nothing
        Me.UPanelGridZoznam.Location = New System.Drawing.Point(12, 84)
        Me.UPanelGridZoznam.MaSumary = False
        Me.UPanelGridZoznam.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznam.Name = "UPanelGridZoznam"
        Me.UPanelGridZoznam.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznam.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznam.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznam.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznam.NotSaveRestore = False
        Me.UPanelGridZoznam.oAplikaciaData = Nothing
        Me.UPanelGridZoznam.oAplikaciaWin = Nothing
        Me.UPanelGridZoznam.ObdobiePanelu = Nothing
        Me.UPanelGridZoznam.Oid = ""
        Me.UPanelGridZoznam.oStlpceHelper = Nothing
        Me.UPanelGridZoznam.ParentPanel = Nothing
        Me.UPanelGridZoznam.PivotForm = Nothing
        Me.UPanelGridZoznam.PomObjectType = Nothing
        Me.UPanelGridZoznam.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznam.PriamaTlac = False
        Me.UPanelGridZoznam.QuickSearchEnabled = False
        Me.UPanelGridZoznam.RiadkovaEditacia = False
        Me.UPanelGridZoznam.RokVisible = False
        Me.UPanelGridZoznam.SchovavatTooBar = False
        Me.UPanelGridZoznam.SchovavatZalozku = False
        Me.UPanelGridZoznam.Size = New System.Drawing.Size(730, 256)
        Me.UPanelGridZoznam.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznam.StlpcePostFix = Nothing
        Me.UPanelGridZoznam.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznam.TabIndex = 8
        Me.UPanelGridZoznam.Uow = Nothing
        Me.UPanelGridZoznam.UseQuickSearch = True
        Me.UPanelGridZoznam.ZakazKopia = False
        Me.UPanelGridZoznam.ZobrazitBarNadpis = True
        '
        'BCheckedComboBoxEditSklad
        '
        Me.BCheckedComboBoxEditSklad.EditValue = ""
        Me.BCheckedComboBoxEditSklad.EnterIndex = 0
        Me.BCheckedComboBoxEditSklad.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSklad.EnterStop = False
        Me.BCheckedComboBoxEditSklad.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSklad.Location = New System.Drawing.Point(542, 15)
        Me.BCheckedComboBoxEditSklad.Name = "BCheckedComboBoxEditSklad"
        Me.BCheckedComboBoxEditSklad.NoUpAndDown = True
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSklad.Properties.ReadOnly = True
        Me.BCheckedComboBoxEditSklad.ReadOnlyKeepNormalColors = True
        Me.BCheckedComboBoxEditSklad.Size = New System.Drawing.Size(197, 20)
        Me.BCheckedComboBoxEditSklad.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditSklad.TabIndex = 7
        Me.BCheckedComboBoxEditSklad.TabStop = False
        '
        'BCheckedComboBoxEditZakazka
        '
        Me.BCheckedComboBoxEditZakazka.EditValue = ""
        Me.BCheckedComboBoxEditZakazka.EnterIndex = 0
        Me.BCheckedComboBoxEditZakazka.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditZakazka.EnterStop = False
        Me.BCheckedComboBoxEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditZakazka.Location = New System.Drawing.Point(57, 15)
        Me.BCheckedComboBoxEditZakazka.Name = "BCheckedComboBoxEditZakazka"
        Me.BCheckedComboBoxEditZakazka.NoUpAndDown = True
        Me.BCheckedComboBoxEditZakazka.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditZakazka.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditZakazka.Properties.ReadOnly = True
        Me.BCheckedComboBoxEditZakazka.ReadOnlyKeepNormalColors = True
        Me.BCheckedComboBoxEditZakazka.Size = New System.Drawing.Size(439, 20)
        Me.BCheckedComboBoxEditZakazka.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditZakazka.TabIndex = 6
        Me.BCheckedComboBoxEditZakazka.TabStop = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(622, 344)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(120, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonGenerovat
        '
        Me.BSimpleButtonGenerovat.EnterIndex = 0
        Me.BSimpleButtonGenerovat.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovat.EnterStop = False
        Me.BSimpleButtonGenerovat.ImageOptions.Image = My.Resources.Resources.objv
        Me.BSimpleButtonGenerovat.Location = New System.Drawing.Point(507, 344)
        Me.BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        Me.BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovat.Size = New System.Drawing.Size(111, 22)
        Me.BSimpleButtonGenerovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGenerovat.TabIndex = 4
        Me.BSimpleButtonGenerovat.Text = "Generovať"
        '
        'BSearchLookUpEditLinqZakazky
        '
        Me.BSearchLookUpEditLinqZakazky.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqZakazky.DajLenPrezeranie = True
        Me.BSearchLookUpEditLinqZakazky.DetailMember = Nothing
        Me.BSearchLookUpEditLinqZakazky.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqZakazky.EnterIndex = 0
        Me.BSearchLookUpEditLinqZakazky.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqZakazky.EnterStop = False
        Me.BSearchLookUpEditLinqZakazky.Funkcie = Nothing
        Me.BSearchLookUpEditLinqZakazky.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqZakazky.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqZakazky.Location = New System.Drawing.Point(57, 45)
        Me.BSearchLookUpEditLinqZakazky.Name = "BSearchLookUpEditLinqZakazky"
        Me.BSearchLookUpEditLinqZakazky.NoUpAndDown = True
        Me.BSearchLookUpEditLinqZakazky.OknoZVonka = False
        Me.BSearchLookUpEditLinqZakazky.ParentObject = Nothing
        Me.BSearchLookUpEditLinqZakazky.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqZakazky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqZakazky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqZakazky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqZakazky.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqZakazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqZakazky.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqZakazky.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqZakazky.Size = New System.Drawing.Size(360, 20)
        Me.BSearchLookUpEditLinqZakazky.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqZakazky.TabIndex = 14
        Me.BSearchLookUpEditLinqZakazky.View = Nothing
        Me.BSearchLookUpEditLinqZakazky.VypniEditTlacitka = True
        Me.BSearchLookUpEditLinqZakazky.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqZakazky.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqSklady
        '
        Me.BSearchLookUpEditLinqSklady.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqSklady.DajLenPrezeranie = True
        Me.BSearchLookUpEditLinqSklady.DetailMember = Nothing
        Me.BSearchLookUpEditLinqSklady.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqSklady.EnterIndex = 0
        Me.BSearchLookUpEditLinqSklady.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqSklady.EnterStop = False
        Me.BSearchLookUpEditLinqSklady.Funkcie = Nothing
        Me.BSearchLookUpEditLinqSklady.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditLinqSklady.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqSklady.Location = New System.Drawing.Point(463, 45)
        Me.BSearchLookUpEditLinqSklady.Name = "BSearchLookUpEditLinqSklady"
        Me.BSearchLookUpEditLinqSklady.NoUpAndDown = True
        Me.BSearchLookUpEditLinqSklady.OknoZVonka = False
        Me.BSearchLookUpEditLinqSklady.ParentObject = Nothing
        Me.BSearchLookUpEditLinqSklady.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqSklady.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqSklady.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqSklady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqSklady.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqSklady.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqSklady.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpEditLinqSklady.Size = New System.Drawing.Size(146, 20)
        Me.BSearchLookUpEditLinqSklady.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqSklady.TabIndex = 14
        Me.BSearchLookUpEditLinqSklady.View = Nothing
        Me.BSearchLookUpEditLinqSklady.VypniEditTlacitka = True
        Me.BSearchLookUpEditLinqSklady.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqSklady.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = CType(resources.GetObject("BSimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton2.Location = New System.Drawing.Point(12, 344)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(156, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControlMain
        Me.BSimpleButton2.TabIndex = 9
        Me.BSimpleButton2.Text = "Prepočet stavov zápožičky"
        '
        'VytvorZoznam
        '
        Me.VytvorZoznam.EnterIndex = 0
        Me.VytvorZoznam.EnterMoveNextControl = False
        Me.VytvorZoznam.EnterStop = False
        Me.VytvorZoznam.ImageOptions.Image = CType(resources.GetObject("VytvorZoznam.ImageOptions.Image"), System.Drawing.Image)
        Me.VytvorZoznam.Location = New System.Drawing.Point(613, 45)
        Me.VytvorZoznam.Name = "VytvorZoznam"
        Me.VytvorZoznam.PaintDisabledAsEnabled = False
        Me.VytvorZoznam.Size = New System.Drawing.Size(126, 22)
        Me.VytvorZoznam.StyleController = Me.BLayoutControlMain
        Me.VytvorZoznam.TabIndex = 31
        Me.VytvorZoznam.Text = "Zobraz stav zákazky"
        Me.VytvorZoznam.Visible = False
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemGenerovat, Me.BLayoutControlItemZrusit, Me.BLayoutControlItem1, Me.BLayoutControlGroupGener, Me.BLayoutControlGroupVyber, Me.BLayoutControlItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem5})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(754, 378)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 62)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(734, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemGenerovat
        '
        Me.BLayoutControlItemGenerovat.Control = Me.BSimpleButtonGenerovat
        Me.BLayoutControlItemGenerovat.Location = New System.Drawing.Point(495, 332)
        Me.BLayoutControlItemGenerovat.Name = "BLayoutControlItemGenerovat"
        Me.BLayoutControlItemGenerovat.Size = New System.Drawing.Size(115, 26)
        Me.BLayoutControlItemGenerovat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGenerovat.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(610, 332)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(124, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridZoznam
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(734, 260)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlGroupGener
        '
        Me.BLayoutControlGroupGener.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDodavatel, Me.BLayoutControlItemSklad})
        Me.BLayoutControlGroupGener.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupGener.Name = "BLayoutControlGroupGener"
        Me.BLayoutControlGroupGener.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlGroupGener.Size = New System.Drawing.Size(734, 30)
        Me.BLayoutControlGroupGener.TextVisible = False
        '
        'BLayoutControlItemDodavatel
        '
        Me.BLayoutControlItemDodavatel.Control = Me.BCheckedComboBoxEditZakazka
        Me.BLayoutControlItemDodavatel.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDodavatel.Name = "BLayoutControlItemDodavatel"
        Me.BLayoutControlItemDodavatel.Size = New System.Drawing.Size(485, 24)
        Me.BLayoutControlItemDodavatel.Text = "Zákazka"
        Me.BLayoutControlItemDodavatel.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BCheckedComboBoxEditSklad
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(485, 0)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(243, 24)
        Me.BLayoutControlItemSklad.Text = "Sklad"
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlGroupVyber
        '
        Me.BLayoutControlGroupVyber.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem1, Me.BLayoutControlItem4})
        Me.BLayoutControlGroupVyber.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlGroupVyber.Name = "BLayoutControlGroupVyber"
        Me.BLayoutControlGroupVyber.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.BLayoutControlGroupVyber.Size = New System.Drawing.Size(734, 32)
        Me.BLayoutControlGroupVyber.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSearchLookUpEditLinqZakazky
        Me.LayoutControlItem12.CustomizationFormText = "Typ zbernej FA"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(406, 26)
        Me.LayoutControlItem12.Text = "Zákazka"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(39, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSearchLookUpEditLinqSklady
        Me.LayoutControlItem1.CustomizationFormText = "Typ zbernej FA"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(406, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(192, 26)
        Me.LayoutControlItem1.Text = "Sklad"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(39, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.VytvorZoznam
        Me.BLayoutControlItem4.CustomizationFormText = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(598, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(130, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButton2
        Me.BLayoutControlItem3.CustomizationFormText = "BLayoutControlItem2"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 332)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(160, 26)
        Me.BLayoutControlItem3.Text = "BLayoutControlItem2"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonVynulovat
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(160, 332)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(158, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BSimpleButtonVsetky
        '
        Me.BSimpleButtonVsetky.EnterIndex = 0
        Me.BSimpleButtonVsetky.EnterMoveNextControl = False
        Me.BSimpleButtonVsetky.EnterStop = False
        Me.BSimpleButtonVsetky.Location = New System.Drawing.Point(330, 344)
        Me.BSimpleButtonVsetky.Name = "BSimpleButtonVsetky"
        Me.BSimpleButtonVsetky.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVsetky.Size = New System.Drawing.Size(173, 22)
        Me.BSimpleButtonVsetky.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVsetky.TabIndex = 33
        Me.BSimpleButtonVsetky.Text = "Všetky zapožičané karty"
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BSimpleButtonVsetky
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(318, 332)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(177, 26)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'FormZapozicky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(754, 378)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormZapozicky"
        Me.Text = "Zoznam zapožičaných kariet "
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqZakazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGenerovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupGener, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemGenerovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditSklad As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckedComboBoxEditZakazka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemDodavatel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridZoznam As uPanelGridZakazkaStavZapoziciek
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqZakazky As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BSearchLookUpEditLinqSklady As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlGroupGener As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroupVyber As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents VytvorZoznam As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButtonVynulovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonVsetky As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
