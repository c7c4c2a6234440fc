Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditSablonaMail
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSablonaMail))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditTeloAjZTypu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditXnoData = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BTextEditOdosielatelMail = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditOdosielatelMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditStavOD = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditPredmet = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckedComboBoxEditKategorie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLookUpEditXpcData = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BRichEditControlNahladTelo = New ObneDor.Fw.Win.bRichEditControl()
        Me.BLookUpEditSablonaCesta = New ObneDor.Fw.Win.bLookUpEditSablona()
        Me.BImageComboBoxEditAgenda = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSablonaCesta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemNahlad = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemNahladTeloMailu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAgenda = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKategorie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNahladPredmetMailu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemFilter = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemZmena = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemStavOD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemZakladne = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemOdosielatel = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemOdosielatelMeno = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdosielatelMail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemData1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemData = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTeloZTypu = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditTeloAjZTypu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOdosielatelMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOdosielatelMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditStavOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditKategorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSablonaCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditAgenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSablonaCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNahlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNahladTeloMailu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAgenda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNahladPredmetMailu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZmena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStavOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemOdosielatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdosielatelMeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdosielatelMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemData1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTeloZTypu, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 528)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(758, 44)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTeloAjZTypu)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditXnoData)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditOdosielatelMail)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditOdosielatelMeno)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditStavOD)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPredmet)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditKategorie)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcData)
        Me.BLayoutControlMain.Controls.Add(Me.BRichEditControlNahladTelo)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSablonaCesta)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditAgenda)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(914, 234, 650, 400))
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(758, 504)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckEditTeloAjZTypu
        '
        Me.BCheckEditTeloAjZTypu.EnterIndex = 0
        Me.BCheckEditTeloAjZTypu.EnterStop = False
        Me.BCheckEditTeloAjZTypu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTeloAjZTypu.Location = New System.Drawing.Point(12, 77)
        Me.BCheckEditTeloAjZTypu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTeloAjZTypu.Name = "BCheckEditTeloAjZTypu"
        Me.BCheckEditTeloAjZTypu.Properties.Caption = "Telo aj z typu (k telu sa pripojí text1 z typu dokladu)"
        Me.BCheckEditTeloAjZTypu.Size = New System.Drawing.Size(734, 20)
        Me.BCheckEditTeloAjZTypu.StyleController = Me.BLayoutControlMain
        Me.BCheckEditTeloAjZTypu.TabIndex = 16
        '
        'BSearchLookUpEditXnoData
        '
        Me.BSearchLookUpEditXnoData.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoData.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoData.DetailMember = Nothing
        Me.BSearchLookUpEditXnoData.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoData.EnterIndex = 0
        Me.BSearchLookUpEditXnoData.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoData.EnterStop = False
        Me.BSearchLookUpEditXnoData.Funkcie = Nothing
        Me.BSearchLookUpEditXnoData.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoData.Location = New System.Drawing.Point(113, 305)
        Me.BSearchLookUpEditXnoData.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoData.Name = "BSearchLookUpEditXnoData"
        Me.BSearchLookUpEditXnoData.NoUpAndDown = True
        Me.BSearchLookUpEditXnoData.OknoZVonka = False
        Me.BSearchLookUpEditXnoData.ParentObject = Nothing
        Me.BSearchLookUpEditXnoData.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoData.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoData.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoData.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoData.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSearchLookUpEditXnoData.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoData.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoData.Size = New System.Drawing.Size(633, 20)
        Me.BSearchLookUpEditXnoData.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditXnoData.TabIndex = 15
        Me.BSearchLookUpEditXnoData.VypniEditTlacitka = True
        Me.BSearchLookUpEditXnoData.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoData.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditOdosielatelMail
        '
        Me.BTextEditOdosielatelMail.EnterIndex = 0
        Me.BTextEditOdosielatelMail.EnterStop = False
        Me.BTextEditOdosielatelMail.HodnotaAutomatickyPamatat = False
        Me.BTextEditOdosielatelMail.Location = New System.Drawing.Point(456, 128)
        Me.BTextEditOdosielatelMail.MenuManager = Me.BarManagerEdit
        Me.BTextEditOdosielatelMail.Name = "BTextEditOdosielatelMail"
        Me.BTextEditOdosielatelMail.NoUpAndDown = True
        Me.BTextEditOdosielatelMail.ReadOnlyKeepNormalColors = True
        Me.BTextEditOdosielatelMail.Size = New System.Drawing.Size(290, 20)
        Me.BTextEditOdosielatelMail.StyleController = Me.BLayoutControlMain
        Me.BTextEditOdosielatelMail.TabIndex = 14
        '
        'BTextEditOdosielatelMeno
        '
        Me.BTextEditOdosielatelMeno.EnterIndex = 0
        Me.BTextEditOdosielatelMeno.EnterStop = False
        Me.BTextEditOdosielatelMeno.HodnotaAutomatickyPamatat = False
        Me.BTextEditOdosielatelMeno.Location = New System.Drawing.Point(113, 128)
        Me.BTextEditOdosielatelMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditOdosielatelMeno.Name = "BTextEditOdosielatelMeno"
        Me.BTextEditOdosielatelMeno.NoUpAndDown = True
        Me.BTextEditOdosielatelMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditOdosielatelMeno.Size = New System.Drawing.Size(264, 20)
        Me.BTextEditOdosielatelMeno.StyleController = Me.BLayoutControlMain
        Me.BTextEditOdosielatelMeno.TabIndex = 13
        '
        'BLookUpEditStavOD
        '
        Me.BLookUpEditStavOD.DajLenPrezeranie = False
        Me.BLookUpEditStavOD.EditValueObject = Nothing
        Me.BLookUpEditStavOD.EnterIndex = 0
        Me.BLookUpEditStavOD.EnterStop = False
        Me.BLookUpEditStavOD.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditStavOD.Location = New System.Drawing.Point(113, 230)
        Me.BLookUpEditStavOD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditStavOD.Name = "BLookUpEditStavOD"
        Me.BLookUpEditStavOD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditStavOD.NoUpAndDown = True
        Me.BLookUpEditStavOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditStavOD.Size = New System.Drawing.Size(264, 20)
        Me.BLookUpEditStavOD.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditStavOD.TabIndex = 12
        Me.BLookUpEditStavOD.VypniTriBodkyTlacitka = False
        '
        'BTextEditPredmet
        '
        Me.BTextEditPredmet.EnterIndex = 0
        Me.BTextEditPredmet.EnterStop = False
        Me.BTextEditPredmet.HodnotaAutomatickyPamatat = False
        Me.BTextEditPredmet.Location = New System.Drawing.Point(113, 329)
        Me.BTextEditPredmet.MenuManager = Me.BarManagerEdit
        Me.BTextEditPredmet.Name = "BTextEditPredmet"
        Me.BTextEditPredmet.NoUpAndDown = True
        Me.BTextEditPredmet.Properties.ReadOnly = True
        Me.BTextEditPredmet.Properties.UseReadOnlyAppearance = False
        Me.BTextEditPredmet.ReadOnlyKeepNormalColors = True
        Me.BTextEditPredmet.Size = New System.Drawing.Size(633, 20)
        Me.BTextEditPredmet.StyleController = Me.BLayoutControlMain
        Me.BTextEditPredmet.TabIndex = 11
        '
        'BCheckedComboBoxEditKategorie
        '
        Me.BCheckedComboBoxEditKategorie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditKategorie.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditKategorie.Location = New System.Drawing.Point(113, 179)
        Me.BCheckedComboBoxEditKategorie.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditKategorie.Name = "BCheckedComboBoxEditKategorie"
        Me.BCheckedComboBoxEditKategorie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditKategorie.NoUpAndDown = False
        Me.BCheckedComboBoxEditKategorie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditKategorie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditKategorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCheckedComboBoxEditKategorie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditKategorie.Size = New System.Drawing.Size(633, 20)
        Me.BCheckedComboBoxEditKategorie.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditKategorie.TabIndex = 10
        '
        'BLookUpEditXpcData
        '
        Me.BLookUpEditXpcData.DajLenPrezeranie = False
        Me.BLookUpEditXpcData.EditValueObject = Nothing
        Me.BLookUpEditXpcData.EnterIndex = 0
        Me.BLookUpEditXpcData.EnterStop = False
        Me.BLookUpEditXpcData.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcData.Location = New System.Drawing.Point(113, 281)
        Me.BLookUpEditXpcData.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcData.Name = "BLookUpEditXpcData"
        Me.BLookUpEditXpcData.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcData.NoUpAndDown = True
        Me.BLookUpEditXpcData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditXpcData.Size = New System.Drawing.Size(633, 20)
        Me.BLookUpEditXpcData.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcData.TabIndex = 9
        Me.BLookUpEditXpcData.VypniTriBodkyTlacitka = False
        '
        'BRichEditControlNahladTelo
        '
        Me.BRichEditControlNahladTelo.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.BRichEditControlNahladTelo.LayoutUnit = DevExpress.XtraRichEdit.DocumentLayoutUnit.Pixel
        Me.BRichEditControlNahladTelo.Location = New System.Drawing.Point(113, 353)
        Me.BRichEditControlNahladTelo.MenuManager = Me.BarManagerEdit
        Me.BRichEditControlNahladTelo.Name = "BRichEditControlNahladTelo"
        Me.BRichEditControlNahladTelo.ReadOnly = True
        Me.BRichEditControlNahladTelo.Size = New System.Drawing.Size(633, 139)
        Me.BRichEditControlNahladTelo.TabIndex = 8
        '
        'BLookUpEditSablonaCesta
        '
        Me.BLookUpEditSablonaCesta.DajLenPrezeranie = False
        Me.BLookUpEditSablonaCesta.EditValueObject = Nothing
        Me.BLookUpEditSablonaCesta.EditValueString = Nothing
        Me.BLookUpEditSablonaCesta.EnterIndex = 0
        Me.BLookUpEditSablonaCesta.EnterStop = False
        Me.BLookUpEditSablonaCesta.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditSablonaCesta.Location = New System.Drawing.Point(113, 53)
        Me.BLookUpEditSablonaCesta.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditSablonaCesta.Name = "BLookUpEditSablonaCesta"
        Me.BLookUpEditSablonaCesta.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSablonaCesta.NoUpAndDown = True
        Me.BLookUpEditSablonaCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditSablonaCesta.Size = New System.Drawing.Size(633, 20)
        Me.BLookUpEditSablonaCesta.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSablonaCesta.TabIndex = 6
        Me.BLookUpEditSablonaCesta.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditAgenda
        '
        Me.BImageComboBoxEditAgenda.EnterIndex = 0
        Me.BImageComboBoxEditAgenda.EnterStop = False
        Me.BImageComboBoxEditAgenda.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditAgenda.Location = New System.Drawing.Point(456, 29)
        Me.BImageComboBoxEditAgenda.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditAgenda.Name = "BImageComboBoxEditAgenda"
        Me.BImageComboBoxEditAgenda.NoUpAndDown = True
        Me.BImageComboBoxEditAgenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BImageComboBoxEditAgenda.Size = New System.Drawing.Size(290, 20)
        Me.BImageComboBoxEditAgenda.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditAgenda.TabIndex = 5
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(113, 29)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(264, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 4
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemNazov, Me.BLayoutControlItemSablonaCesta, Me.EmptySpaceItem2, Me.SimpleLabelItemNahlad, Me.BLayoutControlItemNahladTeloMailu, Me.BLayoutControlItemAgenda, Me.BLayoutControlItemKategorie, Me.BLayoutControlItemNahladPredmetMailu, Me.SimpleLabelItemFilter, Me.EmptySpaceItem1, Me.SimpleLabelItemZmena, Me.EmptySpaceItem3, Me.BLayoutControlItemStavOD, Me.EmptySpaceItem4, Me.SimpleLabelItemZakladne, Me.EmptySpaceItem5, Me.SimpleLabelItemOdosielatel, Me.BLayoutControlItemOdosielatelMeno, Me.BLayoutControlItemOdosielatelMail, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.BLayoutControlItemData1, Me.BLayoutControlItemData, Me.BLayoutControlItemTeloZTypu})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(758, 504)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(369, 24)
        Me.BLayoutControlItemNazov.Text = "Názov"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemSablonaCesta
        '
        Me.BLayoutControlItemSablonaCesta.Control = Me.BLookUpEditSablonaCesta
        Me.BLayoutControlItemSablonaCesta.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItemSablonaCesta.Name = "BLayoutControlItemSablonaCesta"
        Me.BLayoutControlItemSablonaCesta.Size = New System.Drawing.Size(738, 24)
        Me.BLayoutControlItemSablonaCesta.Text = "Šablóna"
        Me.BLayoutControlItemSablonaCesta.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 242)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(738, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemNahlad
        '
        Me.SimpleLabelItemNahlad.AllowHotTrack = False
        Me.SimpleLabelItemNahlad.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemNahlad.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNahlad.CustomizationFormText = "Náhľad"
        Me.SimpleLabelItemNahlad.Location = New System.Drawing.Point(0, 252)
        Me.SimpleLabelItemNahlad.Name = "SimpleLabelItemNahlad"
        Me.SimpleLabelItemNahlad.Size = New System.Drawing.Size(738, 17)
        Me.SimpleLabelItemNahlad.Text = "Náhľad"
        Me.SimpleLabelItemNahlad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemNahlad.TextSize = New System.Drawing.Size(40, 13)
        '
        'BLayoutControlItemNahladTeloMailu
        '
        Me.BLayoutControlItemNahladTeloMailu.Control = Me.BRichEditControlNahladTelo
        Me.BLayoutControlItemNahladTeloMailu.Location = New System.Drawing.Point(0, 341)
        Me.BLayoutControlItemNahladTeloMailu.Name = "BLayoutControlItemNahladTeloMailu"
        Me.BLayoutControlItemNahladTeloMailu.Size = New System.Drawing.Size(738, 143)
        Me.BLayoutControlItemNahladTeloMailu.Text = "Telo"
        Me.BLayoutControlItemNahladTeloMailu.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemAgenda
        '
        Me.BLayoutControlItemAgenda.Control = Me.BImageComboBoxEditAgenda
        Me.BLayoutControlItemAgenda.Location = New System.Drawing.Point(379, 17)
        Me.BLayoutControlItemAgenda.Name = "BLayoutControlItemAgenda"
        Me.BLayoutControlItemAgenda.Size = New System.Drawing.Size(359, 24)
        Me.BLayoutControlItemAgenda.Text = "Agenda"
        Me.BLayoutControlItemAgenda.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemAgenda.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemAgenda.TextToControlDistance = 5
        '
        'BLayoutControlItemKategorie
        '
        Me.BLayoutControlItemKategorie.Control = Me.BCheckedComboBoxEditKategorie
        Me.BLayoutControlItemKategorie.Location = New System.Drawing.Point(0, 167)
        Me.BLayoutControlItemKategorie.Name = "BLayoutControlItemKategorie"
        Me.BLayoutControlItemKategorie.Size = New System.Drawing.Size(738, 24)
        Me.BLayoutControlItemKategorie.Text = "Kategórie e-mailov"
        Me.BLayoutControlItemKategorie.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemNahladPredmetMailu
        '
        Me.BLayoutControlItemNahladPredmetMailu.Control = Me.BTextEditPredmet
        Me.BLayoutControlItemNahladPredmetMailu.Location = New System.Drawing.Point(0, 317)
        Me.BLayoutControlItemNahladPredmetMailu.Name = "BLayoutControlItemNahladPredmetMailu"
        Me.BLayoutControlItemNahladPredmetMailu.Size = New System.Drawing.Size(738, 24)
        Me.BLayoutControlItemNahladPredmetMailu.Text = "Predmet"
        Me.BLayoutControlItemNahladPredmetMailu.TextSize = New System.Drawing.Size(89, 13)
        '
        'SimpleLabelItemFilter
        '
        Me.SimpleLabelItemFilter.AllowHotTrack = False
        Me.SimpleLabelItemFilter.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemFilter.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemFilter.Location = New System.Drawing.Point(0, 150)
        Me.SimpleLabelItemFilter.Name = "SimpleLabelItemFilter"
        Me.SimpleLabelItemFilter.Size = New System.Drawing.Size(738, 17)
        Me.SimpleLabelItemFilter.Text = "Šablóna platí pre"
        Me.SimpleLabelItemFilter.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemFilter.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 140)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(738, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemZmena
        '
        Me.SimpleLabelItemZmena.AllowHotTrack = False
        Me.SimpleLabelItemZmena.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemZmena.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZmena.Location = New System.Drawing.Point(0, 201)
        Me.SimpleLabelItemZmena.Name = "SimpleLabelItemZmena"
        Me.SimpleLabelItemZmena.Size = New System.Drawing.Size(738, 17)
        Me.SimpleLabelItemZmena.Text = "Po spustení zmeniť dáta"
        Me.SimpleLabelItemZmena.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemZmena.TextSize = New System.Drawing.Size(138, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 191)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(738, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemStavOD
        '
        Me.BLayoutControlItemStavOD.Control = Me.BLookUpEditStavOD
        Me.BLayoutControlItemStavOD.Location = New System.Drawing.Point(0, 218)
        Me.BLayoutControlItemStavOD.Name = "BLayoutControlItemStavOD"
        Me.BLayoutControlItemStavOD.Size = New System.Drawing.Size(369, 24)
        Me.BLayoutControlItemStavOD.Text = "Stav OD"
        Me.BLayoutControlItemStavOD.TextSize = New System.Drawing.Size(89, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(369, 218)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(369, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemZakladne
        '
        Me.SimpleLabelItemZakladne.AllowHotTrack = False
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemZakladne.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemZakladne.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemZakladne.Name = "SimpleLabelItemZakladne"
        Me.SimpleLabelItemZakladne.Size = New System.Drawing.Size(738, 17)
        Me.SimpleLabelItemZakladne.Text = "Základné nastavenia"
        Me.SimpleLabelItemZakladne.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemZakladne.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(738, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemOdosielatel
        '
        Me.SimpleLabelItemOdosielatel.AllowHotTrack = False
        Me.SimpleLabelItemOdosielatel.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemOdosielatel.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemOdosielatel.Location = New System.Drawing.Point(0, 99)
        Me.SimpleLabelItemOdosielatel.Name = "SimpleLabelItemOdosielatel"
        Me.SimpleLabelItemOdosielatel.Size = New System.Drawing.Size(738, 17)
        Me.SimpleLabelItemOdosielatel.Text = "Informácie o odosielateľovi"
        Me.SimpleLabelItemOdosielatel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemOdosielatel.TextSize = New System.Drawing.Size(156, 13)
        '
        'BLayoutControlItemOdosielatelMeno
        '
        Me.BLayoutControlItemOdosielatelMeno.Control = Me.BTextEditOdosielatelMeno
        Me.BLayoutControlItemOdosielatelMeno.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemOdosielatelMeno.Name = "BLayoutControlItemOdosielatelMeno"
        Me.BLayoutControlItemOdosielatelMeno.Size = New System.Drawing.Size(369, 24)
        Me.BLayoutControlItemOdosielatelMeno.Text = "Meno"
        Me.BLayoutControlItemOdosielatelMeno.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemOdosielatelMail
        '
        Me.BLayoutControlItemOdosielatelMail.Control = Me.BTextEditOdosielatelMail
        Me.BLayoutControlItemOdosielatelMail.Location = New System.Drawing.Point(379, 116)
        Me.BLayoutControlItemOdosielatelMail.Name = "BLayoutControlItemOdosielatelMail"
        Me.BLayoutControlItemOdosielatelMail.Size = New System.Drawing.Size(359, 24)
        Me.BLayoutControlItemOdosielatelMail.Text = "E-mail"
        Me.BLayoutControlItemOdosielatelMail.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemOdosielatelMail.TextSize = New System.Drawing.Size(60, 13)
        Me.BLayoutControlItemOdosielatelMail.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(369, 17)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(369, 116)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemData1
        '
        Me.BLayoutControlItemData1.Control = Me.BSearchLookUpEditXnoData
        Me.BLayoutControlItemData1.Location = New System.Drawing.Point(0, 293)
        Me.BLayoutControlItemData1.Name = "BLayoutControlItemData1"
        Me.BLayoutControlItemData1.Size = New System.Drawing.Size(738, 24)
        Me.BLayoutControlItemData1.Text = "Skladové karty"
        Me.BLayoutControlItemData1.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemData
        '
        Me.BLayoutControlItemData.Control = Me.BLookUpEditXpcData
        Me.BLayoutControlItemData.Location = New System.Drawing.Point(0, 269)
        Me.BLayoutControlItemData.Name = "BLayoutControlItemData"
        Me.BLayoutControlItemData.Size = New System.Drawing.Size(738, 24)
        Me.BLayoutControlItemData.Text = "Dáta agendy"
        Me.BLayoutControlItemData.TextSize = New System.Drawing.Size(89, 13)
        '
        'BLayoutControlItemTeloZTypu
        '
        Me.BLayoutControlItemTeloZTypu.Control = Me.BCheckEditTeloAjZTypu
        Me.BLayoutControlItemTeloZTypu.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItemTeloZTypu.Name = "BLayoutControlItemTeloZTypu"
        Me.BLayoutControlItemTeloZTypu.Size = New System.Drawing.Size(738, 24)
        Me.BLayoutControlItemTeloZTypu.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTeloZTypu.TextVisible = False
        '
        'EditSablonaMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(758, 572)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditSablonaMail"
        Me.Text = "Šablóna emailu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditTeloAjZTypu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOdosielatelMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOdosielatelMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditStavOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditKategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSablonaCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditAgenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSablonaCesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNahlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNahladTeloMailu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAgenda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNahladPredmetMailu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZmena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStavOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemZakladne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemOdosielatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdosielatelMeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdosielatelMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemData1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTeloZTypu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup

    Friend WithEvents BImageComboBoxEditAgenda As bImageComboBoxEdit
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BLayoutControlItemNazov As bLayoutControlItem
    Friend WithEvents BLayoutControlItemAgenda As bLayoutControlItem
    Friend WithEvents BLookUpEditSablonaCesta As bLookUpEditSablona
    Friend WithEvents BLayoutControlItemSablonaCesta As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As EmptySpaceItem
    Friend WithEvents SimpleLabelItemNahlad As SimpleLabelItem
    Friend WithEvents BRichEditControlNahladTelo As bRichEditControl
    Friend WithEvents BLayoutControlItemNahladTeloMailu As bLayoutControlItem
    Friend WithEvents BLookUpEditXpcData As bLookUpEditXpc
    Friend WithEvents BLayoutControlItemData As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditKategorie As bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemKategorie As bLayoutControlItem
    Friend WithEvents BTextEditPredmet As bTextEdit
    Friend WithEvents BLayoutControlItemNahladPredmetMailu As bLayoutControlItem
    Friend WithEvents SimpleLabelItemFilter As SimpleLabelItem
    Friend WithEvents EmptySpaceItem1 As EmptySpaceItem
    Friend WithEvents SimpleLabelItemZmena As SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As EmptySpaceItem
    Friend WithEvents BLookUpEditStavOD As bLookUpEdit
    Friend WithEvents BLayoutControlItemStavOD As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As EmptySpaceItem
    Friend WithEvents BTextEditOdosielatelMail As bTextEdit
    Friend WithEvents BTextEditOdosielatelMeno As bTextEdit
    Friend WithEvents SimpleLabelItemZakladne As SimpleLabelItem
    Friend WithEvents EmptySpaceItem5 As EmptySpaceItem
    Friend WithEvents SimpleLabelItemOdosielatel As SimpleLabelItem
    Friend WithEvents BLayoutControlItemOdosielatelMeno As bLayoutControlItem
    Friend WithEvents BLayoutControlItemOdosielatelMail As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As EmptySpaceItem
    Friend WithEvents BSearchLookUpEditXnoData As bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemData1 As bLayoutControlItem
    Friend WithEvents BCheckEditTeloAjZTypu As bCheckEdit
    Friend WithEvents BLayoutControlItemTeloZTypu As bLayoutControlItem
End Class
