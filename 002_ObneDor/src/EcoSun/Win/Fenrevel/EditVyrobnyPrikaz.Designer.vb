Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditVyrobnyPrikaz
    Inherits EditDoklad

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(EditVyrobnyPrikaz))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonVybratObjednavky = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDatumVyroby = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.XtraTabControlVP = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BTextEditCisloInv = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatInv = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditZakazka = New ObneDor.EcoSun.Win.bSearchLookUpEditLinqPripad()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutZakazka = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layoutDatumVyroby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVybratObjednavky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.tabUkoloveListky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabDoklady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPohyby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabStavy = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControlVP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControlVP.SuspendLayout()
        CType(Me.BTextEditCisloInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatInv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutDatumVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVybratObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 434)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(684, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVybratObjednavky)
        Me.BLayoutControl1.Controls.Add(Me.BDatumVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControlVP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloInv)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatInv)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(674, 187, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(684, 410)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonVybratObjednavky
        '
        Me.BSimpleButtonVybratObjednavky.EnterIndex = 0
        Me.BSimpleButtonVybratObjednavky.EnterMoveNextControl = False
        Me.BSimpleButtonVybratObjednavky.EnterStop = False
        Me.BSimpleButtonVybratObjednavky.Location = New System.Drawing.Point(549, 12)
        Me.BSimpleButtonVybratObjednavky.Name = "BSimpleButtonVybratObjednavky"
        Me.BSimpleButtonVybratObjednavky.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVybratObjednavky.Size = New System.Drawing.Size(123, 22)
        Me.BSimpleButtonVybratObjednavky.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonVybratObjednavky.TabIndex = 163
        Me.BSimpleButtonVybratObjednavky.Text = "Vybrať objednávky"
        '
        'BDatumVyroby
        '
        Me.BDatumVyroby.EditValue = Nothing
        Me.BDatumVyroby.EnterIndex = 0
        Me.BDatumVyroby.EnterStop = False
        Me.BDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDatumVyroby.Location = New System.Drawing.Point(423, 12)
        Me.BDatumVyroby.MenuManager = Me.BarManagerEdit
        Me.BDatumVyroby.Name = "BDatumVyroby"
        Me.BDatumVyroby.NoUpAndDown = True
        Me.BDatumVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDatumVyroby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDatumVyroby.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDatumVyroby.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDatumVyroby.Size = New System.Drawing.Size(96, 20)
        Me.BDatumVyroby.StyleController = Me.BLayoutControl1
        Me.BDatumVyroby.TabIndex = 162
        '
        'BLookUpEditXpcSklad
        '
        Me.BLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad.EnterIndex = 0
        Me.BLookUpEditXpcSklad.EnterStop = False
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcSklad.Location = New System.Drawing.Point(85, 62)
        Me.BLookUpEditXpcSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSklad.Name = "BLookUpEditXpcSklad"
        Me.BLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad.NoUpAndDown = True
        Me.BLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcSklad.Size = New System.Drawing.Size(94, 20)
        Me.BLookUpEditXpcSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad.TabIndex = 25
        Me.BLookUpEditXpcSklad.VypniTriBodkyTlacitka = False
        '
        'XtraTabControlVP
        '
        Me.XtraTabControlVP.AllowDrop = True
        Me.XtraTabControlVP.Location = New System.Drawing.Point(12, 96)
        Me.XtraTabControlVP.Name = "XtraTabControlVP"
        Me.XtraTabControlVP.NoRestoreFromStorage = False
        Me.XtraTabControlVP.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControlVP.Size = New System.Drawing.Size(660, 302)
        Me.XtraTabControlVP.TabIndex = 24
        Me.XtraTabControlVP.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.tabDoklady, Me.tabPohyby, Me.tabUkoloveListky, Me.tabStavy, Me.TabPagePoznamka})
        Me.XtraTabControlVP.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        Me.TabPagePolozky.Size = New System.Drawing.Size(658, 274)
        Me.TabPagePolozky.Text = "Výrobky"
        Me.TabPagePolozky.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.TabPagePoznamka.Size = New System.Drawing.Size(658, 274)
        Me.TabPagePoznamka.Text = "Poznámka"
        Me.TabPagePoznamka.Visibility = True
        '
        'BTextEditCisloInv
        '
        Me.BTextEditCisloInv.EnterIndex = 0
        Me.BTextEditCisloInv.EnterStop = False
        Me.BTextEditCisloInv.HodnotaAutomatickyPamatat = True
        Me.BTextEditCisloInv.Location = New System.Drawing.Point(266, 12)
        Me.BTextEditCisloInv.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloInv.Name = "BTextEditCisloInv"
        Me.BTextEditCisloInv.NemenitDisabledColor = False
        Me.BTextEditCisloInv.NezobrazovatKalkulacku = True
        Me.BTextEditCisloInv.NezobrazovatNulu = False
        Me.BTextEditCisloInv.Size = New System.Drawing.Size(70, 20)
        Me.BTextEditCisloInv.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloInv.TabIndex = 7
        Me.BTextEditCisloInv.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatInv
        '
        Me.BDateEditDatInv.EditValue = Nothing
        Me.BDateEditDatInv.EnterIndex = 0
        Me.BDateEditDatInv.EnterStop = False
        Me.BDateEditDatInv.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatInv.Location = New System.Drawing.Point(266, 62)
        Me.BDateEditDatInv.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatInv.Name = "BDateEditDatInv"
        Me.BDateEditDatInv.NoUpAndDown = True
        Me.BDateEditDatInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatInv.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatInv.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatInv.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatInv.Size = New System.Drawing.Size(70, 20)
        Me.BDateEditDatInv.StyleController = Me.BLayoutControl1
        Me.BDateEditDatInv.TabIndex = 6
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(85, 38)
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(587, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.TabIndex = 5
        '
        'BLookUpTypDokladu
        '
        Me.BLookUpTypDokladu.DajLenPrezeranie = False
        Me.BLookUpTypDokladu.EditValueObject = Nothing
        Me.BLookUpTypDokladu.EnterIndex = 0
        Me.BLookUpTypDokladu.EnterStop = False
        Me.BLookUpTypDokladu.HodnotaAutomatickyPamatat = False
        Me.BLookUpTypDokladu.Location = New System.Drawing.Point(85, 12)
        Me.BLookUpTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpTypDokladu.Name = "BLookUpTypDokladu"
        Me.BLookUpTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpTypDokladu.NoUpAndDown = True
        Me.BLookUpTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpTypDokladu.Size = New System.Drawing.Size(94, 20)
        Me.BLookUpTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpTypDokladu.TabIndex = 4
        Me.BLookUpTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditZakazka
        '
        Me.BSearchLookUpEditZakazka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditZakazka.DajLenPrezeranie = False
        Me.BSearchLookUpEditZakazka.DetailMember = Nothing
        Me.BSearchLookUpEditZakazka.EditValueObject = Nothing
        Me.BSearchLookUpEditZakazka.EnterIndex = 0
        Me.BSearchLookUpEditZakazka.EnterMoveNextControl = True
        Me.BSearchLookUpEditZakazka.EnterStop = False
        Me.BSearchLookUpEditZakazka.Funkcie = Nothing
        Me.BSearchLookUpEditZakazka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditZakazka.LinqIFSource = Nothing
        Me.BSearchLookUpEditZakazka.Location = New System.Drawing.Point(423, 62)
        Me.BSearchLookUpEditZakazka.Name = "BSearchLookUpEditZakazka"
        Me.BSearchLookUpEditZakazka.NoUpAndDown = True
        Me.BSearchLookUpEditZakazka.OknoZVonka = False
        Me.BSearchLookUpEditZakazka.ParentObject = Nothing
        Me.BSearchLookUpEditZakazka.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditZakazka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditZakazka.Properties.NullText = "-"
        Me.BSearchLookUpEditZakazka.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditZakazka.Size = New System.Drawing.Size(194, 20)
        Me.BSearchLookUpEditZakazka.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditZakazka.TabIndex = 161
        Me.BSearchLookUpEditZakazka.View = Nothing
        Me.BSearchLookUpEditZakazka.VypniEditTlacitka = True
        Me.BSearchLookUpEditZakazka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditZakazka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTyp, Me.LayoutControlItemPopis, Me.LayoutControlItemDatum, Me.EmptySpaceItem3, Me.LayoutControlItemCislo, Me.LayoutControlItem5, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.BLayoutControlItemSklad, Me.EmptySpaceItem2, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutZakazka, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.layoutDatumVyroby, Me.BLayoutControlItemVybratObjednavky, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(684, 410)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemTyp
        '
        Me.LayoutControlItemTyp.Control = Me.BLookUpTypDokladu
        Me.LayoutControlItemTyp.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemTyp.Name = "LayoutControlItemTyp"
        Me.LayoutControlItemTyp.Size = New System.Drawing.Size(171, 26)
        Me.LayoutControlItemTyp.Text = "Typ"
        Me.LayoutControlItemTyp.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(664, 24)
        Me.LayoutControlItemPopis.Text = "Popis"
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItemDatum
        '
        Me.LayoutControlItemDatum.Control = Me.BDateEditDatInv
        Me.LayoutControlItemDatum.Location = New System.Drawing.Point(181, 50)
        Me.LayoutControlItemDatum.Name = "LayoutControlItemDatum"
        Me.LayoutControlItemDatum.Size = New System.Drawing.Size(147, 24)
        Me.LayoutControlItemDatum.Text = "Dátum"
        Me.LayoutControlItemDatum.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(609, 50)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(55, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemCislo
        '
        Me.LayoutControlItemCislo.Control = Me.BTextEditCisloInv
        Me.LayoutControlItemCislo.Location = New System.Drawing.Point(181, 0)
        Me.LayoutControlItemCislo.Name = "LayoutControlItemCislo"
        Me.LayoutControlItemCislo.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItemCislo.Text = "Číslo"
        Me.LayoutControlItemCislo.TextSize = New System.Drawing.Size(68, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.XtraTabControlVP
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(664, 306)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(171, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(328, 74)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(336, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BLookUpEditXpcSklad
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(0, 50)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(171, 24)
        Me.BLayoutControlItemSklad.Text = "Sklad"
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(171, 50)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 74)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(171, 10)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(171, 74)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(157, 10)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutZakazka
        '
        Me.LayoutZakazka.Control = Me.BSearchLookUpEditZakazka
        Me.LayoutZakazka.CustomizationFormText = "Zákazka"
        Me.LayoutZakazka.Location = New System.Drawing.Point(338, 50)
        Me.LayoutZakazka.Name = "LayoutZakazka"
        Me.LayoutZakazka.Size = New System.Drawing.Size(271, 24)
        Me.LayoutZakazka.Text = "Zákazka"
        Me.LayoutZakazka.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(328, 50)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(328, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'layoutDatumVyroby
        '
        Me.layoutDatumVyroby.Control = Me.BDatumVyroby
        Me.layoutDatumVyroby.Location = New System.Drawing.Point(338, 0)
        Me.layoutDatumVyroby.Name = "layoutDatumVyroby"
        Me.layoutDatumVyroby.Size = New System.Drawing.Size(173, 26)
        Me.layoutDatumVyroby.Text = "Dátum výroby"
        Me.layoutDatumVyroby.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemVybratObjednavky
        '
        Me.BLayoutControlItemVybratObjednavky.Control = Me.BSimpleButtonVybratObjednavky
        Me.BLayoutControlItemVybratObjednavky.Location = New System.Drawing.Point(537, 0)
        Me.BLayoutControlItemVybratObjednavky.Name = "BLayoutControlItemVybratObjednavky"
        Me.BLayoutControlItemVybratObjednavky.Size = New System.Drawing.Size(127, 26)
        Me.BLayoutControlItemVybratObjednavky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVybratObjednavky.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(511, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(26, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'tabUkoloveListky
        '
        Me.tabUkoloveListky.ImageOptions.Image = My.Resources.Resources.ukolovy_listok
        Me.tabUkoloveListky.Name = "tabUkoloveListky"
        Me.tabUkoloveListky.PageVisibleByUser = True
        Me.tabUkoloveListky.PageVisibleOnFirstStart = True
        Me.tabUkoloveListky.RefreshPanelDataOnDeactivate = False
        Me.tabUkoloveListky.Size = New System.Drawing.Size(658, 274)
        Me.tabUkoloveListky.Text = "Mzdové (úkolové) lístky"
        Me.tabUkoloveListky.Visibility = True
        '
        'tabDoklady
        '
        Me.tabDoklady.ImageOptions.Image = My.Resources.Resources.faktury
        Me.tabDoklady.Name = "tabDoklady"
        Me.tabDoklady.PageVisibleByUser = True
        Me.tabDoklady.PageVisibleOnFirstStart = True
        Me.tabDoklady.RefreshPanelDataOnDeactivate = False
        Me.tabDoklady.Size = New System.Drawing.Size(658, 274)
        Me.tabDoklady.Text = "Doklady"
        Me.tabDoklady.Visibility = True
        '
        'tabPohyby
        '
        Me.tabPohyby.ImageOptions.Image = My.Resources.Resources.pol
        Me.tabPohyby.Name = "tabPohyby"
        Me.tabPohyby.PageVisibleByUser = True
        Me.tabPohyby.PageVisibleOnFirstStart = True
        Me.tabPohyby.RefreshPanelDataOnDeactivate = False
        Me.tabPohyby.Size = New System.Drawing.Size(0, 0)
        Me.tabPohyby.Text = "Pohyby"
        Me.tabPohyby.Visibility = True
        '
        'tabStavy
        '
        Me.tabStavy.ImageOptions.Image = My.Resources.Resources.pivotgrid_16x16
        Me.tabStavy.Name = "tabNV"
        Me.tabStavy.PageVisibleByUser = True
        Me.tabStavy.PageVisibleOnFirstStart = True
        Me.tabStavy.RefreshPanelDataOnDeactivate = False
        Me.tabStavy.Size = New System.Drawing.Size(0, 0)
        Me.tabStavy.Text = "Nedokončená výroba (stavy)"
        Me.tabStavy.Visibility = True
        '
        'EditVyrobnyPrikaz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(684, 478)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVyrobnyPrikaz"
        Me.Text = "Výrobný príkaz"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDatumVyroby.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDatumVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControlVP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControlVP.ResumeLayout(False)
        CType(Me.BTextEditCisloInv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatInv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatInv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZakazka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutDatumVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVybratObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLookUpTypDokladu As bLookUpEditXpc
    Friend WithEvents LayoutControlItemTyp As bLayoutControlItem
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents LayoutControlItemPopis As bLayoutControlItem
    Friend WithEvents LayoutControlItemDatum As bLayoutControlItem
    Friend WithEvents BDateEditDatInv As bDateEdit
    Friend WithEvents BTextEditCisloInv As bCalcEdit
    Friend WithEvents LayoutControlItemCislo As bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents XtraTabControlVP As bXtraTabControl
    Friend WithEvents TabPagePolozky As bXtraTabPage
    Friend WithEvents TabPagePoznamka As bXtraTabPage
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcSklad As bLookUpEditXpc
    Friend WithEvents BLayoutControlItemSklad As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditZakazka As bSearchLookUpEditLinqPripad
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutZakazka As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDatumVyroby As bDateEdit
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layoutDatumVyroby As bLayoutControlItem
    Friend WithEvents BSimpleButtonVybratObjednavky As bSimpleButton
    Friend WithEvents BLayoutControlItemVybratObjednavky As bLayoutControlItem
    Friend WithEvents tabUkoloveListky As bXtraTabPage
    Friend WithEvents tabDoklady As bXtraTabPage
    Friend WithEvents tabPohyby As bXtraTabPage
    Friend WithEvents tabStavy As bXtraTabPage
End Class
End Namespace
