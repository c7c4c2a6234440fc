Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDokladCrm
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDokladCrm))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BDateEditDatUhrady = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatVystavenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcTypUhr = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEdit1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEdit1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditCisloObj = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloFa = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatSpl = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditLinqPripad = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatObjed = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatDodania = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemCisFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDatSplat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatVyst = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatUhr = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatObj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatDod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEdit1 = New ObneDor.Fw.Win.bDateEdit()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BDateEditDatUhrady.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatVystavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypUhr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloObj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatSpl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatSpl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPripad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatObjed.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatObjed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDodania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatDodania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatSplat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatVyst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatUhr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatObj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatDod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatVystavenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypUhr)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloObj)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFa)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatSpl)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqPripad)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatObjed)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatDodania)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPoznamka, Me.BXtraTabPrilohy})
        '
        'BXtraTabPoznamka
        '
        Me.BXtraTabPoznamka.Name = "BXtraTabPoznamka"
        Me.BXtraTabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPoznamka, "BXtraTabPoznamka")
        '
        'BXtraTabPrilohy
        '
        Me.BXtraTabPrilohy.Name = "BXtraTabPrilohy"
        Me.BXtraTabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPrilohy, "BXtraTabPrilohy")
        '
        'BDateEditDatUhrady
        '
        resources.ApplyResources(Me.BDateEditDatUhrady, "BDateEditDatUhrady")
        Me.BDateEditDatUhrady.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatUhrady.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatUhrady.Name = "BDateEditDatUhrady"
        Me.BDateEditDatUhrady.NoUpAndDown = True
        Me.BDateEditDatUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUhrady.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatUhrady.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatUhrady.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatVystavenia
        '
        resources.ApplyResources(Me.BDateEditDatVystavenia, "BDateEditDatVystavenia")
        Me.BDateEditDatVystavenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatVystavenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatVystavenia.Name = "BDateEditDatVystavenia"
        Me.BDateEditDatVystavenia.NoUpAndDown = True
        Me.BDateEditDatVystavenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatVystavenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatVystavenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatVystavenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatVystavenia.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcTypUhr
        '
        Me.BLookUpEditXpcTypUhr.EditValueObject = Nothing
        Me.BLookUpEditXpcTypUhr.EnterMoveNextControl = True
        Me.BLookUpEditXpcTypUhr.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXpcTypUhr, "BLookUpEditXpcTypUhr")
        Me.BLookUpEditXpcTypUhr.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcTypUhr.Name = "BLookUpEditXpcTypUhr"
        Me.BLookUpEditXpcTypUhr.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypUhr.NoUpAndDown = True
        Me.BLookUpEditXpcTypUhr.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcTypUhr.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcTypUhr.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcTypUhr.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcTypUhr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcTypUhr.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcTypUhr.Properties.NullText = resources.GetString("BLookUpEditXpcTypUhr.Properties.NullText")
        Me.BLookUpEditXpcTypUhr.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypUhr.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditOrganizacia
        '
        Me.BSearchLookUpEditOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditOrganizacia.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditOrganizacia, "BSearchLookUpEditOrganizacia")
        Me.BSearchLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditOrganizacia.Name = "BSearchLookUpEditOrganizacia"
        Me.BSearchLookUpEditOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditOrganizacia.Properties.NullText = resources.GetString("BSearchLookUpEditOrganizacia.Properties.NullText")
        Me.BSearchLookUpEditOrganizacia.Properties.View = Me.GridView5
        Me.BSearchLookUpEditOrganizacia.StyleController = Me.BLayoutControl1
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
        'BCalcEdit1
        '
        Me.BCalcEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEdit1, "BCalcEdit1")
        Me.BCalcEdit1.MenuManager = Me.BarManagerEdit
        Me.BCalcEdit1.Name = "BCalcEdit1"
        Me.BCalcEdit1.NezobrazovatKalkulacku = True
        Me.BCalcEdit1.NezobrazovatNulu = False
        Me.BCalcEdit1.Properties.Mask.EditMask = resources.GetString("BCalcEdit1.Properties.Mask.EditMask")
        Me.BCalcEdit1.StyleController = Me.BLayoutControl1
        Me.BCalcEdit1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEdit1
        '
        Me.BImageComboBoxEdit1.EnterMoveNextControl = True
        Me.BImageComboBoxEdit1.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEdit1, "BImageComboBoxEdit1")
        Me.BImageComboBoxEdit1.Name = "BImageComboBoxEdit1"
        Me.BImageComboBoxEdit1.NoUpAndDown = True
        Me.BImageComboBoxEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BImageComboBoxEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BImageComboBoxEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEdit1.Properties.NullText = resources.GetString("BImageComboBoxEdit1.Properties.NullText")
        Me.BImageComboBoxEdit1.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloObj
        '
        Me.BTextEditCisloObj.EnterMoveNextControl = True
        Me.BTextEditCisloObj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloObj, "BTextEditCisloObj")
        Me.BTextEditCisloObj.Name = "BTextEditCisloObj"
        Me.BTextEditCisloObj.NoUpAndDown = True
        Me.BTextEditCisloObj.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCisloObj.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCisloObj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloObj.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloFa
        '
        Me.BTextEditCisloFa.EnterMoveNextControl = True
        Me.BTextEditCisloFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloFa, "BTextEditCisloFa")
        Me.BTextEditCisloFa.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloFa.Name = "BTextEditCisloFa"
        Me.BTextEditCisloFa.NoUpAndDown = True
        Me.BTextEditCisloFa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCisloFa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCisloFa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCisloFa.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatSpl
        '
        resources.ApplyResources(Me.BDateEditDatSpl, "BDateEditDatSpl")
        Me.BDateEditDatSpl.EnterMoveNextControl = True
        Me.BDateEditDatSpl.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatSpl.Name = "BDateEditDatSpl"
        Me.BDateEditDatSpl.NoUpAndDown = True
        Me.BDateEditDatSpl.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatSpl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatSpl.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatSpl.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatSpl.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatSpl.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatSpl.Properties.Mask.EditMask = resources.GetString("BDateEditDatSpl.Properties.Mask.EditMask")
        Me.BDateEditDatSpl.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatSpl.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatSpl.Properties.ShowWeekNumbers = True
        Me.BDateEditDatSpl.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditLinqPripad
        '
        Me.BSearchLookUpEditLinqPripad.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPripad.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPripad.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPripad.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPripad.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPripad.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPripad.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqPripad, "BSearchLookUpEditLinqPripad")
        Me.BSearchLookUpEditLinqPripad.Name = "BSearchLookUpEditLinqPripad"
        Me.BSearchLookUpEditLinqPripad.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPripad.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPripad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPripad.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditLinqPripad.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditLinqPripad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPripad.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPripad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqPripad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqPripad.Properties.NullText = resources.GetString("BSearchLookUpEditLinqPripad.Properties.NullText")
        Me.BSearchLookUpEditLinqPripad.Properties.View = Me.GridView1
        Me.BSearchLookUpEditLinqPripad.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqPripad.View = Nothing
        Me.BSearchLookUpEditLinqPripad.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPripad.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPripad.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatObjed
        '
        resources.ApplyResources(Me.BDateEditDatObjed, "BDateEditDatObjed")
        Me.BDateEditDatObjed.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatObjed.Name = "BDateEditDatObjed"
        Me.BDateEditDatObjed.NoUpAndDown = True
        Me.BDateEditDatObjed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatObjed.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatObjed.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatObjed.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatObjed.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatDodania
        '
        resources.ApplyResources(Me.BDateEditDatDodania, "BDateEditDatDodania")
        Me.BDateEditDatDodania.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatDodania.Name = "BDateEditDatDodania"
        Me.BDateEditDatDodania.NoUpAndDown = True
        Me.BDateEditDatDodania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatDodania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatDodania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatDodania.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatDodania.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemCisFA, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.LayoutControlItemDatSplat, Me.LayoutControlItem10, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlItem11, Me.EmptySpaceItem2, Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItemDatVyst, Me.LayoutControlItemDatUhr, Me.LayoutControlItemDatObj, Me.LayoutControlItemDatDod, Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(739, 470)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemCisFA
        '
        Me.LayoutControlItemCisFA.Control = Me.BTextEditCisloFa
        resources.ApplyResources(Me.LayoutControlItemCisFA, "LayoutControlItemCisFA")
        Me.LayoutControlItemCisFA.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemCisFA.Name = "LayoutControlItemCisFA"
        Me.LayoutControlItemCisFA.Size = New System.Drawing.Size(362, 30)
        Me.LayoutControlItemCisFA.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditCisloObj
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(362, 90)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(341, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxEdit1
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(416, 30)
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(416, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(323, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemDatSplat
        '
        Me.LayoutControlItemDatSplat.Control = Me.BDateEditDatSpl
        resources.ApplyResources(Me.LayoutControlItemDatSplat, "LayoutControlItemDatSplat")
        Me.LayoutControlItemDatSplat.Location = New System.Drawing.Point(362, 150)
        Me.LayoutControlItemDatSplat.Name = "LayoutControlItemDatSplat"
        Me.LayoutControlItemDatSplat.Size = New System.Drawing.Size(341, 30)
        Me.LayoutControlItemDatSplat.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEdit1
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(362, 30)
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(362, 210)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(377, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(703, 120)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(36, 60)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(703, 90)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(36, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpEditOrganizacia
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(739, 30)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(703, 180)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(36, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXpcTypUhr
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(362, 30)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditLinqPripad
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(386, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItemDatVyst
        '
        Me.LayoutControlItemDatVyst.Control = Me.BDateEditDatVystavenia
        Me.LayoutControlItemDatVyst.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItemDatVyst.Name = "LayoutControlItemDatVyst"
        Me.LayoutControlItemDatVyst.Size = New System.Drawing.Size(362, 30)
        resources.ApplyResources(Me.LayoutControlItemDatVyst, "LayoutControlItemDatVyst")
        Me.LayoutControlItemDatVyst.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItemDatUhr
        '
        Me.LayoutControlItemDatUhr.Control = Me.BDateEditDatUhrady
        Me.LayoutControlItemDatUhr.Location = New System.Drawing.Point(362, 180)
        Me.LayoutControlItemDatUhr.Name = "LayoutControlItemDatUhr"
        Me.LayoutControlItemDatUhr.Size = New System.Drawing.Size(341, 30)
        resources.ApplyResources(Me.LayoutControlItemDatUhr, "LayoutControlItemDatUhr")
        Me.LayoutControlItemDatUhr.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItemDatObj
        '
        Me.LayoutControlItemDatObj.Control = Me.BDateEditDatObjed
        resources.ApplyResources(Me.LayoutControlItemDatObj, "LayoutControlItemDatObj")
        Me.LayoutControlItemDatObj.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemDatObj.Name = "LayoutControlItemDatObj"
        Me.LayoutControlItemDatObj.Size = New System.Drawing.Size(362, 30)
        Me.LayoutControlItemDatObj.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItemDatDod
        '
        Me.LayoutControlItemDatDod.Control = Me.BDateEditDatDodania
        resources.ApplyResources(Me.LayoutControlItemDatDod, "LayoutControlItemDatDod")
        Me.LayoutControlItemDatDod.Location = New System.Drawing.Point(362, 120)
        Me.LayoutControlItemDatDod.Name = "LayoutControlItemDatDod"
        Me.LayoutControlItemDatDod.Size = New System.Drawing.Size(341, 30)
        Me.LayoutControlItemDatDod.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BXtraTabControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(739, 230)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditCisloObj
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'BDateEdit1
        '
        resources.ApplyResources(Me.BDateEdit1, "BDateEdit1")
        Me.BDateEdit1.EnterMoveNextControl = True
        Me.BDateEdit1.HodnotaAutomatickyPamatat = False
        Me.BDateEdit1.Name = "BDateEdit1"
        Me.BDateEdit1.NoUpAndDown = False
        Me.BDateEdit1.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEdit1.Properties.Mask.EditMask = resources.GetString("BDateEdit1.Properties.Mask.EditMask")
        Me.BDateEdit1.Properties.Mask.MaskType = CType(resources.GetObject("BDateEdit1.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEdit1.Properties.ShowWeekNumbers = True
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 19
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BTextEdit1
        '
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        Me.BTextEdit1.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEdit1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(386, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(353, 30)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(90, 13)
        '
        'EditDokladCrm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDokladCrm"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BDateEditDatUhrady.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatVystavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypUhr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloObj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatSpl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatSpl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPripad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatObjed.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatObjed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDodania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatDodania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatSplat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatVyst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatUhr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatObj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatDod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCisloFa As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemCisFA As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloObj As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEdit1 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEdit1 As Fw.Win.bDateEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BDateEditDatSpl As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatSplat As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEdit1 As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditOrganizacia As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcTypUhr As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqPripad As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatVystavenia As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatVyst As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatUhrady As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatUhr As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatObjed As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatObj As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatDodania As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatDod As Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPoznamka As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit1 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
End Class
End Namespace
