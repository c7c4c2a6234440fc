<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditMailing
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMailing))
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroup1 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditPredmet = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridFilePrilohyMailu = New uPanelGridFileEcoSun()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BButtonEditSablona = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLookUpKategoria = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.UPanelGridOdoslane = New uPanelGridMailingZoznam()
        Me.UPanelGridPripravene = New uPanelGridMailingZoznam()
        Me.BLookUpVytvoril = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BDateEditVytvorene = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloMailingu = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSablona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVytvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVytvorene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloMailingu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroup1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPredmet)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFilePrilohyMailu)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditSablona)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpKategoria)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdoslane)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPripravene)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpVytvoril)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVytvorene)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloMailingu)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(909, 317, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        '
        'BRadioGroup1
        '
        Me.BRadioGroup1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroup1, "BRadioGroup1")
        Me.BRadioGroup1.MenuManager = Me.BarManagerEdit
        Me.BRadioGroup1.Name = "BRadioGroup1"
        Me.BRadioGroup1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroup1.Properties.Columns = 1
        Me.BRadioGroup1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BRadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup1.Properties.Items"), resources.GetString("BRadioGroup1.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup1.Properties.Items2"), resources.GetString("BRadioGroup1.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup1.Properties.Items4"), resources.GetString("BRadioGroup1.Properties.Items5"), CType(resources.GetObject("BRadioGroup1.Properties.Items6"), Boolean))})
        Me.BRadioGroup1.StyleController = Me.BLayoutControl1
        '
        'BTextEditPredmet
        '
        Me.BTextEditPredmet.EnterIndex = 0
        Me.BTextEditPredmet.EnterMoveNextControl = True
        Me.BTextEditPredmet.EnterStop = False
        Me.BTextEditPredmet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPredmet, "BTextEditPredmet")
        Me.BTextEditPredmet.MenuManager = Me.BarManagerEdit
        Me.BTextEditPredmet.Name = "BTextEditPredmet"
        Me.BTextEditPredmet.NoUpAndDown = True
        Me.BTextEditPredmet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPredmet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPredmet.ReadOnlyKeepNormalColors = True
        Me.BTextEditPredmet.StyleController = Me.BLayoutControl1
        '
        'UPanelGridFilePrilohyMailu
        '
        Me.UPanelGridFilePrilohyMailu.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohyMailu.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFilePrilohyMailu.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohyMailu.DataObjectType = Nothing
        Me.UPanelGridFilePrilohyMailu.DataSource = Nothing
        Me.UPanelGridFilePrilohyMailu.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohyMailu.DC_Postfix = ""
        Me.UPanelGridFilePrilohyMailu.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohyMailu.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohyMailu.GridID = Nothing
        Me.UPanelGridFilePrilohyMailu.GridStatusBar = CType(0, Byte)
        Me.UPanelGridFilePrilohyMailu.IsLinqDatasource = False
        Me.UPanelGridFilePrilohyMailu.jePrezeraciMod = False
        Me.UPanelGridFilePrilohyMailu.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohyMailu, "UPanelGridFilePrilohyMailu")
        Me.UPanelGridFilePrilohyMailu.MaSumary = False
        Me.UPanelGridFilePrilohyMailu.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFilePrilohyMailu.Name = "UPanelGridFilePrilohyMailu"
        Me.UPanelGridFilePrilohyMailu.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohyMailu.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohyMailu.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohyMailu.NedavatMesiacDoTextu = False
        Me.UPanelGridFilePrilohyMailu.NotSaveRestore = False
        Me.UPanelGridFilePrilohyMailu.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohyMailu.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohyMailu.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohyMailu.Oid = ""
        Me.UPanelGridFilePrilohyMailu.oStlpceHelper = Nothing
        Me.UPanelGridFilePrilohyMailu.ParentForm1 = Me
        Me.UPanelGridFilePrilohyMailu.ParentPanel = Nothing
        Me.UPanelGridFilePrilohyMailu.PivotForm = Nothing
        Me.UPanelGridFilePrilohyMailu.PomObjectType = Nothing
        Me.UPanelGridFilePrilohyMailu.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohyMailu.PriamaTlac = False
        Me.UPanelGridFilePrilohyMailu.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohyMailu.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohyMailu.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohyMailu.RokVisible = False
        Me.UPanelGridFilePrilohyMailu.SchovavatTooBar = False
        Me.UPanelGridFilePrilohyMailu.SchovavatZalozku = False
        Me.UPanelGridFilePrilohyMailu.SpravcaRozlozeni = Nothing
        Me.UPanelGridFilePrilohyMailu.StlpcePostFix = Nothing
        Me.UPanelGridFilePrilohyMailu.StlpcePostFixPivot = Nothing
        Me.UPanelGridFilePrilohyMailu.Uow = Nothing
        Me.UPanelGridFilePrilohyMailu.UseQuickSearch = True
        Me.UPanelGridFilePrilohyMailu.ZakazKopia = False
        Me.UPanelGridFilePrilohyMailu.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BButtonEditSablona
        '
        Me.BButtonEditSablona.EnterIndex = 0
        Me.BButtonEditSablona.EnterStop = False
        Me.BButtonEditSablona.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditSablona, "BButtonEditSablona")
        Me.BButtonEditSablona.Name = "BButtonEditSablona"
        Me.BButtonEditSablona.NoUpAndDown = True
        EditorButtonImageOptions1.Image = My.Resources.Resources.MenuBar_New
        EditorButtonImageOptions2.Image = My.Resources.Resources.article_16x16
        Me.BButtonEditSablona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditSablona.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditSablona.Properties.Buttons1"), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BButtonEditSablona.Properties.Buttons6"), resources.GetObject("BButtonEditSablona.Properties.Buttons7"), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditSablona.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditSablona.Properties.Buttons11"), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons15"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BButtonEditSablona.Properties.Buttons16"), resources.GetObject("BButtonEditSablona.Properties.Buttons17"), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditSablona.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditSablona.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditSablona.StyleController = Me.BLayoutControl1
        '
        'BLookUpKategoria
        '
        Me.BLookUpKategoria.DajLenPrezeranie = False
        Me.BLookUpKategoria.EditValueObject = Nothing
        Me.BLookUpKategoria.EnterIndex = 0
        Me.BLookUpKategoria.EnterMoveNextControl = True
        Me.BLookUpKategoria.EnterStop = False
        Me.BLookUpKategoria.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKategoria, "BLookUpKategoria")
        Me.BLookUpKategoria.Name = "BLookUpKategoria"
        Me.BLookUpKategoria.NoCriteriaAutoHodnota = False
        Me.BLookUpKategoria.NoUpAndDown = True
        Me.BLookUpKategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpKategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKategoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKategoria.Properties.NullText = resources.GetString("BLookUpKategoria.Properties.NullText")
        Me.BLookUpKategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpKategoria.VypniTriBodkyTlacitka = False
        '
        'UPanelGridOdoslane
        '
        Me.UPanelGridOdoslane.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOdoslane.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOdoslane.ChangeColumnsDict = Nothing
        Me.UPanelGridOdoslane.DataObjectType = Nothing
        Me.UPanelGridOdoslane.DataSource = Nothing
        Me.UPanelGridOdoslane.DataTypeCollection = Nothing
        Me.UPanelGridOdoslane.DC_Postfix = ""
        Me.UPanelGridOdoslane.filteringUIContext = Nothing
        Me.UPanelGridOdoslane.FormatColumnsDict = Nothing
        Me.UPanelGridOdoslane.GridID = Nothing
        Me.UPanelGridOdoslane.GridStatusBar = CType(0, Byte)
        Me.UPanelGridOdoslane.IsLinqDatasource = False
        Me.UPanelGridOdoslane.jePrezeraciMod = False
        Me.UPanelGridOdoslane.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOdoslane, "UPanelGridOdoslane")
        Me.UPanelGridOdoslane.MaSumary = False
        Me.UPanelGridOdoslane.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOdoslane.Name = "UPanelGridOdoslane"
        Me.UPanelGridOdoslane.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOdoslane.NechcemNacitavatPohlady = False
        Me.UPanelGridOdoslane.NechcemSpravuFiltrov = False
        Me.UPanelGridOdoslane.NedavatMesiacDoTextu = False
        Me.UPanelGridOdoslane.NotSaveRestore = False
        Me.UPanelGridOdoslane.oAplikaciaData = Nothing
        Me.UPanelGridOdoslane.oAplikaciaWin = Nothing
        Me.UPanelGridOdoslane.ObdobiePanelu = Nothing
        Me.UPanelGridOdoslane.Oid = ""
        Me.UPanelGridOdoslane.oStlpceHelper = Nothing
        Me.UPanelGridOdoslane.ParentPanel = Nothing
        Me.UPanelGridOdoslane.PivotForm = Nothing
        Me.UPanelGridOdoslane.PomObjectType = Nothing
        Me.UPanelGridOdoslane.PovolDragDropNaPaneli = False
        Me.UPanelGridOdoslane.PriamaTlac = False
        Me.UPanelGridOdoslane.QuickSearchEnabled = False
        Me.UPanelGridOdoslane.RiadkovaEditacia = False
        Me.UPanelGridOdoslane.RokVisible = False
        Me.UPanelGridOdoslane.SchovavatTooBar = False
        Me.UPanelGridOdoslane.SchovavatZalozku = False
        Me.UPanelGridOdoslane.SpravcaRozlozeni = Nothing
        Me.UPanelGridOdoslane.StlpcePostFix = Nothing
        Me.UPanelGridOdoslane.StlpcePostFixPivot = Nothing
        Me.UPanelGridOdoslane.Uow = Nothing
        Me.UPanelGridOdoslane.UseQuickSearch = True
        Me.UPanelGridOdoslane.ZakazKopia = False
        Me.UPanelGridOdoslane.ZobrazitBarNadpis = True
        '
        'UPanelGridPripravene
        '
        Me.UPanelGridPripravene.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPripravene.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPripravene.ChangeColumnsDict = Nothing
        Me.UPanelGridPripravene.DataObjectType = Nothing
        Me.UPanelGridPripravene.DataSource = Nothing
        Me.UPanelGridPripravene.DataTypeCollection = Nothing
        Me.UPanelGridPripravene.DC_Postfix = ""
        Me.UPanelGridPripravene.filteringUIContext = Nothing
        Me.UPanelGridPripravene.FormatColumnsDict = Nothing
        Me.UPanelGridPripravene.GridID = Nothing
        Me.UPanelGridPripravene.GridStatusBar = CType(0, Byte)
        Me.UPanelGridPripravene.IsLinqDatasource = False
        Me.UPanelGridPripravene.jePrezeraciMod = False
        Me.UPanelGridPripravene.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPripravene, "UPanelGridPripravene")
        Me.UPanelGridPripravene.MaSumary = False
        Me.UPanelGridPripravene.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPripravene.Name = "UPanelGridPripravene"
        Me.UPanelGridPripravene.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPripravene.NechcemNacitavatPohlady = False
        Me.UPanelGridPripravene.NechcemSpravuFiltrov = False
        Me.UPanelGridPripravene.NedavatMesiacDoTextu = False
        Me.UPanelGridPripravene.NotSaveRestore = False
        Me.UPanelGridPripravene.oAplikaciaData = Nothing
        Me.UPanelGridPripravene.oAplikaciaWin = Nothing
        Me.UPanelGridPripravene.ObdobiePanelu = Nothing
        Me.UPanelGridPripravene.Oid = ""
        Me.UPanelGridPripravene.oStlpceHelper = Nothing
        Me.UPanelGridPripravene.ParentPanel = Nothing
        Me.UPanelGridPripravene.PivotForm = Nothing
        Me.UPanelGridPripravene.PomObjectType = Nothing
        Me.UPanelGridPripravene.PovolDragDropNaPaneli = False
        Me.UPanelGridPripravene.PriamaTlac = False
        Me.UPanelGridPripravene.QuickSearchEnabled = False
        Me.UPanelGridPripravene.RiadkovaEditacia = False
        Me.UPanelGridPripravene.RokVisible = False
        Me.UPanelGridPripravene.SchovavatTooBar = False
        Me.UPanelGridPripravene.SchovavatZalozku = False
        Me.UPanelGridPripravene.SpravcaRozlozeni = Nothing
        Me.UPanelGridPripravene.StlpcePostFix = Nothing
        Me.UPanelGridPripravene.StlpcePostFixPivot = Nothing
        Me.UPanelGridPripravene.Uow = Nothing
        Me.UPanelGridPripravene.UseQuickSearch = True
        Me.UPanelGridPripravene.ZakazKopia = False
        Me.UPanelGridPripravene.ZobrazitBarNadpis = True
        '
        'BLookUpVytvoril
        '
        Me.BLookUpVytvoril.DajLenPrezeranie = False
        Me.BLookUpVytvoril.EditValueObject = Nothing
        Me.BLookUpVytvoril.EnterIndex = 0
        Me.BLookUpVytvoril.EnterMoveNextControl = True
        Me.BLookUpVytvoril.EnterStop = False
        Me.BLookUpVytvoril.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpVytvoril, "BLookUpVytvoril")
        Me.BLookUpVytvoril.Name = "BLookUpVytvoril"
        Me.BLookUpVytvoril.NoCriteriaAutoHodnota = False
        Me.BLookUpVytvoril.NoUpAndDown = True
        Me.BLookUpVytvoril.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpVytvoril.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpVytvoril.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpVytvoril.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpVytvoril.Properties.NullText = resources.GetString("BLookUpVytvoril.Properties.NullText")
        Me.BLookUpVytvoril.StyleController = Me.BLayoutControl1
        Me.BLookUpVytvoril.VypniTriBodkyTlacitka = False
        '
        'BDateEditVytvorene
        '
        resources.ApplyResources(Me.BDateEditVytvorene, "BDateEditVytvorene")
        Me.BDateEditVytvorene.EnterIndex = 0
        Me.BDateEditVytvorene.EnterMoveNextControl = True
        Me.BDateEditVytvorene.EnterStop = False
        Me.BDateEditVytvorene.HodnotaAutomatickyPamatat = False
        Me.BDateEditVytvorene.Name = "BDateEditVytvorene"
        Me.BDateEditVytvorene.NoUpAndDown = True
        Me.BDateEditVytvorene.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditVytvorene.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditVytvorene.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditVytvorene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVytvorene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVytvorene.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditVytvorene.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVytvorene.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditVytvorene.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditVytvorene.Properties.Mask.EditMask = resources.GetString("BDateEditVytvorene.Properties.Mask.EditMask")
        Me.BDateEditVytvorene.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditVytvorene.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditVytvorene.Properties.ShowWeekNumbers = True
        Me.BDateEditVytvorene.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVytvorene.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloMailingu
        '
        Me.BTextEditCisloMailingu.EnterIndex = 0
        Me.BTextEditCisloMailingu.EnterMoveNextControl = True
        Me.BTextEditCisloMailingu.EnterStop = False
        Me.BTextEditCisloMailingu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloMailingu, "BTextEditCisloMailingu")
        Me.BTextEditCisloMailingu.Name = "BTextEditCisloMailingu"
        Me.BTextEditCisloMailingu.NoUpAndDown = True
        Me.BTextEditCisloMailingu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCisloMailingu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloMailingu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloMailingu.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEdit1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 121)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(538, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(66, 13)
        Me.LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.TabbedControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(561, 382)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup4.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(559, 120)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCisloMailingu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(276, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(553, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpKategoria
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(276, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditVytvorene
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(276, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpVytvoril
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(276, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(277, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(76, 13)
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 120)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup6
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(559, 260)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6, Me.LayoutControlGroup5, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup6.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem11, Me.EmptySpaceItem1, Me.LayoutControlItem12})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(551, 227)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BButtonEditSablona
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 126)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(551, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditPredmet
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(551, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 158)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(551, 69)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BRadioGroup1
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(551, 96)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(76, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup5.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(551, 227)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.UPanelGridFilePrilohyMailu
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(551, 227)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup2.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(551, 227)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridPripravene
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(551, 227)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImageOptions.Image = CType(resources.GetObject("LayoutControlGroup3.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(551, 227)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridOdoslane
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(551, 227)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EditMailing
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMailing"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSablona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpVytvoril.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVytvorene.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVytvorene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloMailingu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCisloMailingu As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpVytvoril As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BDateEditVytvorene As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPripravene As uPanelGridMailingZoznam
    Friend WithEvents UPanelGridOdoslane As uPanelGridMailingZoznam
    Friend WithEvents BLookUpKategoria As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditSablona As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridFilePrilohyMailu As uPanelGridFileEcoSun
    Friend WithEvents BTextEditPredmet As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroup1 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
