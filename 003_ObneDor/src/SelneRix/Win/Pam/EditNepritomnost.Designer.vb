Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditNepritomnost
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditNepritomnost))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditNarokMaterske = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDruhNepritomnosti = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditNarodenieDietata = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEdit1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditHodinovaNepritomnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditXnoZamestnanec = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDatumOd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemDatumDO = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemPocetHodin = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemPopis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciHodinovaNepritomnost = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZamestnanec = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LCDatumNarodeniaDietata = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySIDatumNarodeniaDietata = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciDruhNepritomnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNarokMaterske = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditNarokMaterske.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhNepritomnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditNarodenieDietata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditNarodenieDietata.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHodinovaNepritomnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPocetHodin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciHodinovaNepritomnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCDatumNarodeniaDietata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySIDatumNarodeniaDietata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDruhNepritomnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNarokMaterske, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditNarokMaterske)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhNepritomnosti)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditNarodenieDietata)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditHodinovaNepritomnost)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZamestnanec)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1205, 273, 650, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BImageComboBoxEditNarokMaterske
        '
        Me.BImageComboBoxEditNarokMaterske.EnterIndex = 0
        Me.BImageComboBoxEditNarokMaterske.EnterStop = False
        Me.BImageComboBoxEditNarokMaterske.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditNarokMaterske, "BImageComboBoxEditNarokMaterske")
        Me.BImageComboBoxEditNarokMaterske.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditNarokMaterske.Name = "BImageComboBoxEditNarokMaterske"
        Me.BImageComboBoxEditNarokMaterske.NoUpAndDown = True
        Me.BImageComboBoxEditNarokMaterske.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditNarokMaterske.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditNarokMaterske.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditDruhNepritomnosti
        '
        Me.BImageComboBoxEditDruhNepritomnosti.EnterIndex = 0
        Me.BImageComboBoxEditDruhNepritomnosti.EnterStop = False
        Me.BImageComboBoxEditDruhNepritomnosti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditDruhNepritomnosti, "BImageComboBoxEditDruhNepritomnosti")
        Me.BImageComboBoxEditDruhNepritomnosti.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhNepritomnosti.Name = "BImageComboBoxEditDruhNepritomnosti"
        Me.BImageComboBoxEditDruhNepritomnosti.NoUpAndDown = True
        Me.BImageComboBoxEditDruhNepritomnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditDruhNepritomnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditDruhNepritomnosti.StyleController = Me.BLayoutControl1
        '
        'BDateEditNarodenieDietata
        '
        resources.ApplyResources(Me.BDateEditNarodenieDietata, "BDateEditNarodenieDietata")
        Me.BDateEditNarodenieDietata.EnterIndex = 0
        Me.BDateEditNarodenieDietata.EnterStop = False
        Me.BDateEditNarodenieDietata.HodnotaAutomatickyPamatat = False
        Me.BDateEditNarodenieDietata.MenuManager = Me.BarManagerEdit
        Me.BDateEditNarodenieDietata.Name = "BDateEditNarodenieDietata"
        Me.BDateEditNarodenieDietata.NoUpAndDown = True
        Me.BDateEditNarodenieDietata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditNarodenieDietata.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditNarodenieDietata.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditNarodenieDietata.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditNarodenieDietata.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditNarodenieDietata.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditNarodenieDietata.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumOd
        '
        resources.ApplyResources(Me.BDateEditDatumOd, "BDateEditDatumOd")
        Me.BDateEditDatumOd.EnterIndex = 0
        Me.BDateEditDatumOd.EnterMoveNextControl = True
        Me.BDateEditDatumOd.EnterStop = False
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumOd.Properties.Mask.EditMask = resources.GetString("BDateEditDatumOd.Properties.Mask.EditMask")
        Me.BDateEditDatumOd.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumOd.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumDo
        '
        resources.ApplyResources(Me.BDateEditDatumDo, "BDateEditDatumDo")
        Me.BDateEditDatumDo.EnterIndex = 0
        Me.BDateEditDatumDo.EnterMoveNextControl = True
        Me.BDateEditDatumDo.EnterStop = False
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumDo.Properties.Mask.EditMask = resources.GetString("BDateEditDatumDo.Properties.Mask.EditMask")
        Me.BDateEditDatumDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumDo.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
        '
        'BCalcEdit1
        '
        Me.BCalcEdit1.EnterIndex = 0
        Me.BCalcEdit1.EnterStop = False
        Me.BCalcEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit1, "BCalcEdit1")
        Me.BCalcEdit1.Name = "BCalcEdit1"
        Me.BCalcEdit1.NemenitDisabledColor = False
        Me.BCalcEdit1.NezobrazovatKalkulacku = True
        Me.BCalcEdit1.NezobrazovatNulu = False
        Me.BCalcEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEdit1.StyleController = Me.BLayoutControl1
        Me.BCalcEdit1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BCheckEditHodinovaNepritomnost
        '
        resources.ApplyResources(Me.BCheckEditHodinovaNepritomnost, "BCheckEditHodinovaNepritomnost")
        Me.BCheckEditHodinovaNepritomnost.EnterIndex = 0
        Me.BCheckEditHodinovaNepritomnost.EnterStop = False
        Me.BCheckEditHodinovaNepritomnost.HodnotaAutomatickyPamatat = False
        Me.BCheckEditHodinovaNepritomnost.Name = "BCheckEditHodinovaNepritomnost"
        Me.BCheckEditHodinovaNepritomnost.Properties.Caption = resources.GetString("BCheckEditHodinovaNepritomnost.Properties.Caption")
        Me.BCheckEditHodinovaNepritomnost.StyleController = Me.BLayoutControl1
        Me.BCheckEditHodinovaNepritomnost.TabStop = False
        '
        'BSearchLookUpEditXnoZamestnanec
        '
        Me.BSearchLookUpEditXnoZamestnanec.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZamestnanec.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoZamestnanec.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.EnterIndex = 0
        Me.BSearchLookUpEditXnoZamestnanec.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZamestnanec.EnterStop = False
        Me.BSearchLookUpEditXnoZamestnanec.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoZamestnanec, "BSearchLookUpEditXnoZamestnanec")
        Me.BSearchLookUpEditXnoZamestnanec.Name = "BSearchLookUpEditXnoZamestnanec"
        Me.BSearchLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZamestnanec.OknoZVonka = False
        Me.BSearchLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AllowMouseWheel = False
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
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDatumOd, Me.LayoutControlItemDatumDO, Me.LayoutControlItemPocetHodin, Me.LayoutControlItemPopis, Me.lciHodinovaNepritomnost, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItemZamestnanec, Me.LCDatumNarodeniaDietata, Me.EmptySIDatumNarodeniaDietata, Me.lciDruhNepritomnosti, Me.LCNarokMaterske, Me.EmptySpaceItem1})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(657, 181)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemDatumOd
        '
        Me.LayoutControlItemDatumOd.Control = Me.BDateEditDatumOd
        resources.ApplyResources(Me.LayoutControlItemDatumOd, "LayoutControlItemDatumOd")
        Me.LayoutControlItemDatumOd.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemDatumOd.Name = "LayoutControlItemDatumOd"
        Me.LayoutControlItemDatumOd.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItemDatumOd.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItemDatumDO
        '
        Me.LayoutControlItemDatumDO.Control = Me.BDateEditDatumDo
        resources.ApplyResources(Me.LayoutControlItemDatumDO, "LayoutControlItemDatumDO")
        Me.LayoutControlItemDatumDO.Location = New System.Drawing.Point(476, 72)
        Me.LayoutControlItemDatumDO.Name = "LayoutControlItemDatumDO"
        Me.LayoutControlItemDatumDO.Size = New System.Drawing.Size(161, 24)
        Me.LayoutControlItemDatumDO.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItemPocetHodin
        '
        Me.LayoutControlItemPocetHodin.Control = Me.BCalcEdit1
        resources.ApplyResources(Me.LayoutControlItemPocetHodin, "LayoutControlItemPocetHodin")
        Me.LayoutControlItemPocetHodin.Location = New System.Drawing.Point(317, 72)
        Me.LayoutControlItemPocetHodin.Name = "LayoutControlItemPocetHodin"
        Me.LayoutControlItemPocetHodin.Size = New System.Drawing.Size(159, 24)
        Me.LayoutControlItemPocetHodin.TextSize = New System.Drawing.Size(93, 13)
        Me.LayoutControlItemPocetHodin.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItemPopis, "LayoutControlItemPopis")
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(637, 24)
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(93, 13)
        '
        'lciHodinovaNepritomnost
        '
        Me.lciHodinovaNepritomnost.Control = Me.BCheckEditHodinovaNepritomnost
        resources.ApplyResources(Me.lciHodinovaNepritomnost, "lciHodinovaNepritomnost")
        Me.lciHodinovaNepritomnost.Location = New System.Drawing.Point(99, 24)
        Me.lciHodinovaNepritomnost.Name = "lciHodinovaNepritomnost"
        Me.lciHodinovaNepritomnost.Size = New System.Drawing.Size(218, 24)
        Me.lciHodinovaNepritomnost.TextVisible = False
        '
        'EmptySpaceItem3
        '
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(99, 24)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(317, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(320, 24)
        '
        'BLayoutControlItemZamestnanec
        '
        Me.BLayoutControlItemZamestnanec.Control = Me.BSearchLookUpEditXnoZamestnanec
        resources.ApplyResources(Me.BLayoutControlItemZamestnanec, "BLayoutControlItemZamestnanec")
        Me.BLayoutControlItemZamestnanec.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemZamestnanec.Name = "BLayoutControlItemZamestnanec"
        Me.BLayoutControlItemZamestnanec.Size = New System.Drawing.Size(637, 24)
        Me.BLayoutControlItemZamestnanec.TextSize = New System.Drawing.Size(93, 13)
        '
        'LCDatumNarodeniaDietata
        '
        Me.LCDatumNarodeniaDietata.Control = Me.BDateEditNarodenieDietata
        Me.LCDatumNarodeniaDietata.Location = New System.Drawing.Point(0, 96)
        Me.LCDatumNarodeniaDietata.Name = "LCDatumNarodeniaDietata"
        Me.LCDatumNarodeniaDietata.Size = New System.Drawing.Size(318, 24)
        resources.ApplyResources(Me.LCDatumNarodeniaDietata, "LCDatumNarodeniaDietata")
        Me.LCDatumNarodeniaDietata.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySIDatumNarodeniaDietata
        '
        Me.EmptySIDatumNarodeniaDietata.Location = New System.Drawing.Point(318, 96)
        Me.EmptySIDatumNarodeniaDietata.Name = "EmptySIDatumNarodeniaDietata"
        Me.EmptySIDatumNarodeniaDietata.Size = New System.Drawing.Size(319, 24)
        '
        'lciDruhNepritomnosti
        '
        Me.lciDruhNepritomnosti.Control = Me.BImageComboBoxEditDruhNepritomnosti
        Me.lciDruhNepritomnosti.Location = New System.Drawing.Point(0, 48)
        Me.lciDruhNepritomnosti.Name = "lciDruhNepritomnosti"
        Me.lciDruhNepritomnosti.Size = New System.Drawing.Size(317, 24)
        resources.ApplyResources(Me.lciDruhNepritomnosti, "lciDruhNepritomnosti")
        Me.lciDruhNepritomnosti.TextSize = New System.Drawing.Size(93, 13)
        '
        'LCNarokMaterske
        '
        Me.LCNarokMaterske.Control = Me.BImageComboBoxEditNarokMaterske
        Me.LCNarokMaterske.Location = New System.Drawing.Point(317, 48)
        Me.LCNarokMaterske.Name = "LCNarokMaterske"
        Me.LCNarokMaterske.Size = New System.Drawing.Size(320, 24)
        resources.ApplyResources(Me.LCNarokMaterske, "LCNarokMaterske")
        Me.LCNarokMaterske.TextSize = New System.Drawing.Size(93, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(637, 17)
        '
        'EditNepritomnost
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditNepritomnost.IconOptions.Icon"), System.Drawing.Icon)
        Me.LabelDisplayColumn = "PracPomer.Zamestnanec.CeleMeno"
        Me.LabelDisplayImage = CType(resources.GetObject("$this.LabelDisplayImage"), System.Drawing.Image)
        Me.Name = "EditNepritomnost"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditNarokMaterske.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhNepritomnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditNarodenieDietata.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditNarodenieDietata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHodinovaNepritomnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPocetHodin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciHodinovaNepritomnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCDatumNarodeniaDietata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySIDatumNarodeniaDietata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDruhNepritomnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNarokMaterske, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEdit1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditHodinovaNepritomnost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BSearchLookUpEditXnoZamestnanec As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemDatumOd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemDatumDO As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemPocetHodin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemPopis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciHodinovaNepritomnost As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemZamestnanec As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditNarodenieDietata As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LCDatumNarodeniaDietata As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySIDatumNarodeniaDietata As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditDruhNepritomnosti As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents lciDruhNepritomnosti As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditNarokMaterske As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LCNarokMaterske As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
