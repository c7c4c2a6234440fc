Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyrobaGenerovatVPzObjednavok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVyrobaGenerovatVPzObjednavok))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDatumExpedicieDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumExpedicieOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumObjDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumObjOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BSimpleButtonAktualizuj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditTyp = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckedComboBoxEditOrganizacie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditSklad = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDodavatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.PanelGridPolozky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridGenerovatVPzObjednavok()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BDateEditDatumExpedicieDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumExpedicieDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumExpedicieOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumExpedicieOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumObjDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumObjDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumObjOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumObjOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumExpedicieDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumExpedicieOd)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumObjDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumObjOd)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonAktualizuj)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTyp)
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridPolozky)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGenerovat)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditOrganizacie)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckedComboBoxEditSklad)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(836, 147, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(840, 429)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BDateEditDatumExpedicieDo
        '
        Me.BDateEditDatumExpedicieDo.EditValue = Nothing
        Me.BDateEditDatumExpedicieDo.EnterIndex = 0
        Me.BDateEditDatumExpedicieDo.EnterStop = False
        Me.BDateEditDatumExpedicieDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumExpedicieDo.Location = New System.Drawing.Point(296, 36)
        Me.BDateEditDatumExpedicieDo.MaximumSize = New System.Drawing.Size(100, 100)
        Me.BDateEditDatumExpedicieDo.Name = "BDateEditDatumExpedicieDo"
        Me.BDateEditDatumExpedicieDo.NoUpAndDown = True
        Me.BDateEditDatumExpedicieDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumExpedicieDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumExpedicieDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumExpedicieDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumExpedicieDo.Size = New System.Drawing.Size(100, 20)
        Me.BDateEditDatumExpedicieDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumExpedicieDo.TabIndex = 17
        '
        'BDateEditDatumExpedicieOd
        '
        Me.BDateEditDatumExpedicieOd.EditValue = Nothing
        Me.BDateEditDatumExpedicieOd.EnterIndex = 0
        Me.BDateEditDatumExpedicieOd.EnterStop = False
        Me.BDateEditDatumExpedicieOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumExpedicieOd.Location = New System.Drawing.Point(165, 36)
        Me.BDateEditDatumExpedicieOd.MaximumSize = New System.Drawing.Size(100, 100)
        Me.BDateEditDatumExpedicieOd.Name = "BDateEditDatumExpedicieOd"
        Me.BDateEditDatumExpedicieOd.NoUpAndDown = True
        Me.BDateEditDatumExpedicieOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumExpedicieOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumExpedicieOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumExpedicieOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumExpedicieOd.Size = New System.Drawing.Size(100, 20)
        Me.BDateEditDatumExpedicieOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumExpedicieOd.TabIndex = 16
        '
        'BDateEditDatumObjDo
        '
        Me.BDateEditDatumObjDo.EditValue = Nothing
        Me.BDateEditDatumObjDo.EnterIndex = 0
        Me.BDateEditDatumObjDo.EnterStop = False
        Me.BDateEditDatumObjDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumObjDo.Location = New System.Drawing.Point(296, 12)
        Me.BDateEditDatumObjDo.MaximumSize = New System.Drawing.Size(100, 100)
        Me.BDateEditDatumObjDo.Name = "BDateEditDatumObjDo"
        Me.BDateEditDatumObjDo.NoUpAndDown = True
        Me.BDateEditDatumObjDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumObjDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumObjDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumObjDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumObjDo.Size = New System.Drawing.Size(100, 20)
        Me.BDateEditDatumObjDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumObjDo.TabIndex = 15
        '
        'BDateEditDatumObjOd
        '
        Me.BDateEditDatumObjOd.EditValue = Nothing
        Me.BDateEditDatumObjOd.EnterIndex = 0
        Me.BDateEditDatumObjOd.EnterStop = False
        Me.BDateEditDatumObjOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumObjOd.Location = New System.Drawing.Point(165, 12)
        Me.BDateEditDatumObjOd.MaximumSize = New System.Drawing.Size(100, 100)
        Me.BDateEditDatumObjOd.Name = "BDateEditDatumObjOd"
        Me.BDateEditDatumObjOd.NoUpAndDown = True
        Me.BDateEditDatumObjOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumObjOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumObjOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumObjOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumObjOd.Size = New System.Drawing.Size(100, 20)
        Me.BDateEditDatumObjOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumObjOd.TabIndex = 14
        '
        'BSimpleButtonAktualizuj
        '
        Me.BSimpleButtonAktualizuj.EnterIndex = 0
        Me.BSimpleButtonAktualizuj.EnterMoveNextControl = False
        Me.BSimpleButtonAktualizuj.EnterStop = False
        Me.BSimpleButtonAktualizuj.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.db_refresh
        Me.BSimpleButtonAktualizuj.Location = New System.Drawing.Point(12, 120)
        Me.BSimpleButtonAktualizuj.Name = "BSimpleButtonAktualizuj"
        Me.BSimpleButtonAktualizuj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAktualizuj.Size = New System.Drawing.Size(200, 22)
        Me.BSimpleButtonAktualizuj.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonAktualizuj.TabIndex = 13
        Me.BSimpleButtonAktualizuj.Text = "Aktualizovať zoznam"
        '
        'BLookUpEditTyp
        '
        Me.BLookUpEditTyp.DajLenPrezeranie = False
        Me.BLookUpEditTyp.EditValueObject = Nothing
        Me.BLookUpEditTyp.EnterIndex = 0
        Me.BLookUpEditTyp.EnterStop = False
        Me.BLookUpEditTyp.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTyp.Location = New System.Drawing.Point(50, 395)
        Me.BLookUpEditTyp.Name = "BLookUpEditTyp"
        Me.BLookUpEditTyp.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTyp.NoUpAndDown = True
        Me.BLookUpEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTyp.Size = New System.Drawing.Size(51, 20)
        Me.BLookUpEditTyp.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTyp.TabIndex = 11
        Me.BLookUpEditTyp.VypniTriBodkyTlacitka = True
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(301, 395)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(527, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonGenerovat
        '
        Me.BSimpleButtonGenerovat.EnterIndex = 0
        Me.BSimpleButtonGenerovat.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovat.EnterStop = False
        Me.BSimpleButtonGenerovat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenerovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenerovat.Location = New System.Drawing.Point(204, 395)
        Me.BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        Me.BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovat.Size = New System.Drawing.Size(93, 22)
        Me.BSimpleButtonGenerovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGenerovat.TabIndex = 4
        Me.BSimpleButtonGenerovat.Text = "Generovať VP"
        '
        'BCheckedComboBoxEditOrganizacie
        '
        Me.BCheckedComboBoxEditOrganizacie.EditValue = ""
        Me.BCheckedComboBoxEditOrganizacie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditOrganizacie.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditOrganizacie.Location = New System.Drawing.Point(165, 84)
        Me.BCheckedComboBoxEditOrganizacie.Name = "BCheckedComboBoxEditOrganizacie"
        Me.BCheckedComboBoxEditOrganizacie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditOrganizacie.NoUpAndDown = False
        Me.BCheckedComboBoxEditOrganizacie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditOrganizacie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditOrganizacie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditOrganizacie.Size = New System.Drawing.Size(231, 20)
        Me.BCheckedComboBoxEditOrganizacie.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditOrganizacie.TabIndex = 6
        '
        'BCheckedComboBoxEditSklad
        '
        Me.BCheckedComboBoxEditSklad.EditValue = ""
        Me.BCheckedComboBoxEditSklad.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSklad.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSklad.Location = New System.Drawing.Point(165, 60)
        Me.BCheckedComboBoxEditSklad.Name = "BCheckedComboBoxEditSklad"
        Me.BCheckedComboBoxEditSklad.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSklad.NoUpAndDown = False
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditSklad.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSklad.Size = New System.Drawing.Size(442, 20)
        Me.BCheckedComboBoxEditSklad.StyleController = Me.BLayoutControlMain
        Me.BCheckedComboBoxEditSklad.TabIndex = 7
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterIndex = 10
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.EnterStop = True
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        Me.BSearchLookUpEditOrganizacia.Location = New System.Drawing.Point(440, 84)
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditOrganizacia.Properties.PopupView = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.Size = New System.Drawing.Size(167, 20)
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditOrganizacia.TabIndex = 135
        Me.BSearchLookUpEditOrganizacia.View = Nothing
        Me.BSearchLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'GridView5
        '
        Me.GridView5.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BEmptySpaceItem2, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BEmptySpaceItem3, Me.BEmptySpaceItem1, Me.BEmptySpaceItem5, Me.BEmptySpaceItem4, Me.BLayoutControlItemDodavatel, Me.BLayoutControlItemSklad, Me.LayoutOrganizacia})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(840, 429)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(93, 383)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(99, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonGenerovat
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(192, 383)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(97, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(289, 383)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(531, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditTyp
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 383)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(93, 26)
        Me.BLayoutControlItem2.Text = "Typ VP"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(33, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonAktualizuj
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 108)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(204, 26)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(204, 26)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(204, 26)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(204, 108)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(616, 26)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BDateEditDatumObjOd
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(257, 24)
        Me.BLayoutControlItem4.Text = "Dátum prijatia objednávky od"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(141, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BDateEditDatumObjDo
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(267, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem5.Text = "do"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BDateEditDatumExpedicieOd
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(257, 24)
        Me.BLayoutControlItem6.Text = "Dátum expedície od"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(141, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BDateEditDatumExpedicieDo
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(267, 24)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(121, 24)
        Me.BLayoutControlItem7.Text = "do"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 96)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(820, 12)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(599, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(221, 96)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(257, 0)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(388, 0)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(211, 48)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDodavatel
        '
        Me.BLayoutControlItemDodavatel.Control = Me.BCheckedComboBoxEditOrganizacie
        Me.BLayoutControlItemDodavatel.CustomizationFormText = "Hlavný dodávateľ"
        Me.BLayoutControlItemDodavatel.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemDodavatel.Name = "BLayoutControlItemDodavatel"
        Me.BLayoutControlItemDodavatel.Size = New System.Drawing.Size(388, 24)
        Me.BLayoutControlItemDodavatel.Text = "Obchodný partner"
        Me.BLayoutControlItemDodavatel.TextSize = New System.Drawing.Size(141, 13)
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BCheckedComboBoxEditSklad
        Me.BLayoutControlItemSklad.CustomizationFormText = "Sklad"
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(599, 24)
        Me.BLayoutControlItemSklad.Text = "Sklad"
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(141, 13)
        '
        'LayoutOrganizacia
        '
        Me.LayoutOrganizacia.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutOrganizacia.CustomizationFormText = "Hľadať"
        Me.LayoutOrganizacia.Location = New System.Drawing.Point(388, 72)
        Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
        Me.LayoutOrganizacia.Size = New System.Drawing.Size(211, 24)
        Me.LayoutOrganizacia.Text = "Hľadať"
        Me.LayoutOrganizacia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutOrganizacia.TextSize = New System.Drawing.Size(35, 13)
        Me.LayoutOrganizacia.TextToControlDistance = 5
        '
        'PanelGridPolozky
        '
        Me.PanelGridPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridPolozky.ChangeColumnsDict = Nothing
        Me.PanelGridPolozky.DataObjectType = Nothing
        Me.PanelGridPolozky.DataSource = Nothing
        Me.PanelGridPolozky.DataTypeCollection = Nothing
        Me.PanelGridPolozky.DC_Postfix = ""
        Me.PanelGridPolozky.filteringUIContext = Nothing
        Me.PanelGridPolozky.FormatColumnsDict = Nothing
        Me.PanelGridPolozky.GridID = Nothing
        Me.PanelGridPolozky.GridStatusBar = Nothing
        Me.PanelGridPolozky.IsLinqDatasource = False
        Me.PanelGridPolozky.jePrezeraciMod = False
        Me.PanelGridPolozky.LinqIFSource = Nothing
        Me.PanelGridPolozky.Location = New System.Drawing.Point(12, 146)
        Me.PanelGridPolozky.MaSumary = False
        Me.PanelGridPolozky.NahradnyTypPreTlacak = Nothing
        Me.PanelGridPolozky.Name = "PanelGridPolozky"
        Me.PanelGridPolozky.NazovPracovnehoPrvku = Nothing
        Me.PanelGridPolozky.NechcemNacitavatPohlady = False
        Me.PanelGridPolozky.NechcemSpravuFiltrov = False
        Me.PanelGridPolozky.NedavatMesiacDoTextu = False
        Me.PanelGridPolozky.NotSaveRestore = False
        Me.PanelGridPolozky.oAplikaciaData = Nothing
        Me.PanelGridPolozky.oAplikaciaWin = Nothing
        Me.PanelGridPolozky.ObdobiePanelu = Nothing
        Me.PanelGridPolozky.Oid = ""
        Me.PanelGridPolozky.oStlpceHelper = Nothing
        Me.PanelGridPolozky.ParentPanel = Nothing
        Me.PanelGridPolozky.PivotForm = Nothing
        Me.PanelGridPolozky.PomObjectType = Nothing
        Me.PanelGridPolozky.PovolDragDropNaPaneli = False
        Me.PanelGridPolozky.PriamaTlac = False
        Me.PanelGridPolozky.QuickSearchEnabled = False
        Me.PanelGridPolozky.RiadkovaEditacia = False
        Me.PanelGridPolozky.RokVisible = False
        Me.PanelGridPolozky.SchovavatTooBar = False
        Me.PanelGridPolozky.SchovavatZalozku = False
        Me.PanelGridPolozky.Size = New System.Drawing.Size(816, 245)
        Me.PanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.PanelGridPolozky.StlpcePostFix = Nothing
        Me.PanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.PanelGridPolozky.TabIndex = 6
        Me.PanelGridPolozky.Uow = Nothing
        Me.PanelGridPolozky.UseQuickSearch = True
        Me.PanelGridPolozky.ZakazKopia = False
        Me.PanelGridPolozky.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.PanelGridPolozky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 134)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(820, 249)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridVyrobaGenerovatVPzObjednavok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(840, 429)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GridVyrobaGenerovatVPzObjednavok"
        Me.Text = "Generovanie VP z objednávok"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BDateEditDatumExpedicieDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumExpedicieDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumExpedicieOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumExpedicieOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumObjDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumObjDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumObjOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumObjOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents PanelGridPolozky As uPanelGridGenerovatVPzObjednavok
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTyp As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditOrganizacie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemDodavatel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditSklad As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemSklad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonAktualizuj As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumExpedicieDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumExpedicieOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumObjDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumObjOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
