Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDeleniePol
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDeleniePol))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPlanMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BSearchLookUpEditLinqVyrobok = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditPlanPocet = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSkutMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSkutPocet = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSearchLookUpEditLinqOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView111 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqObjednavka = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1111 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSearchLookUpEditLinqPozVSkl = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layVyrobok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPlanovaneMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layPlanPocet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySkutocneMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySkutocnyPocet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layOdberatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObjednavka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.laySkladPozicia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditPlanMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqVyrobok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPlanPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkutMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkutPocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqObjednavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqPozVSkl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVyrobok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPlanovaneMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPlanPocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkutocneMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkutocnyPocet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOdberatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObjednavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkladPozicia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 350)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(572, 44)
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
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPlanMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqVyrobok)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPlanPocet)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSkutMnozstvo)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSkutPocet)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqOrganizacia)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqObjednavka)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqPozVSkl)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(832, 219, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(572, 326)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditPlanMnozstvo
        '
        Me.BCalcEditPlanMnozstvo.EnterIndex = 0
        Me.BCalcEditPlanMnozstvo.EnterStop = False
        Me.BCalcEditPlanMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlanMnozstvo.Location = New System.Drawing.Point(98, 118)
        Me.BCalcEditPlanMnozstvo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlanMnozstvo.Name = "BCalcEditPlanMnozstvo"
        Me.BCalcEditPlanMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditPlanMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditPlanMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditPlanMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlanMnozstvo.Size = New System.Drawing.Size(134, 20)
        Me.BCalcEditPlanMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPlanMnozstvo.TabIndex = 22
        Me.BCalcEditPlanMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(98, 12)
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(134, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControlMain
        Me.BTextEditCislo.TabIndex = 4
        '
        'BSearchLookUpEditLinqVyrobok
        '
        Me.BSearchLookUpEditLinqVyrobok.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqVyrobok.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqVyrobok.DetailMember = Nothing
        Me.BSearchLookUpEditLinqVyrobok.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqVyrobok.EnterIndex = 0
        Me.BSearchLookUpEditLinqVyrobok.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqVyrobok.EnterStop = False
        Me.BSearchLookUpEditLinqVyrobok.Funkcie = Nothing
        Me.BSearchLookUpEditLinqVyrobok.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqVyrobok.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqVyrobok.Location = New System.Drawing.Point(98, 36)
        Me.BSearchLookUpEditLinqVyrobok.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditLinqVyrobok.Name = "BSearchLookUpEditLinqVyrobok"
        Me.BSearchLookUpEditLinqVyrobok.NoUpAndDown = True
        Me.BSearchLookUpEditLinqVyrobok.OknoZVonka = False
        Me.BSearchLookUpEditLinqVyrobok.ParentObject = Nothing
        Me.BSearchLookUpEditLinqVyrobok.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqVyrobok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqVyrobok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqVyrobok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqVyrobok.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqVyrobok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.BSearchLookUpEditLinqVyrobok.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqVyrobok.Properties.PopupView = Me.GridView11
        Me.BSearchLookUpEditLinqVyrobok.Size = New System.Drawing.Size(462, 20)
        Me.BSearchLookUpEditLinqVyrobok.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqVyrobok.TabIndex = 21
        Me.BSearchLookUpEditLinqVyrobok.View = Nothing
        Me.BSearchLookUpEditLinqVyrobok.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqVyrobok.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqVyrobok.ZapniPictureButtons = False
        '
        'GridView11
        '
        Me.GridView11.DetailHeight = 284
        Me.GridView11.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView11.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditPlanPocet
        '
        Me.BCalcEditPlanPocet.EnterIndex = 0
        Me.BCalcEditPlanPocet.EnterStop = False
        Me.BCalcEditPlanPocet.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPlanPocet.Location = New System.Drawing.Point(98, 142)
        Me.BCalcEditPlanPocet.Name = "BCalcEditPlanPocet"
        Me.BCalcEditPlanPocet.NemenitDisabledColor = False
        Me.BCalcEditPlanPocet.NezobrazovatKalkulacku = True
        Me.BCalcEditPlanPocet.NezobrazovatNulu = False
        Me.BCalcEditPlanPocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPlanPocet.Size = New System.Drawing.Size(134, 20)
        Me.BCalcEditPlanPocet.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPlanPocet.TabIndex = 22
        Me.BCalcEditPlanPocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSkutMnozstvo
        '
        Me.BCalcEditSkutMnozstvo.EnterIndex = 0
        Me.BCalcEditSkutMnozstvo.EnterStop = False
        Me.BCalcEditSkutMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSkutMnozstvo.Location = New System.Drawing.Point(98, 176)
        Me.BCalcEditSkutMnozstvo.Name = "BCalcEditSkutMnozstvo"
        Me.BCalcEditSkutMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditSkutMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditSkutMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditSkutMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSkutMnozstvo.Size = New System.Drawing.Size(134, 20)
        Me.BCalcEditSkutMnozstvo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditSkutMnozstvo.TabIndex = 22
        Me.BCalcEditSkutMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSkutPocet
        '
        Me.BCalcEditSkutPocet.EnterIndex = 0
        Me.BCalcEditSkutPocet.EnterStop = False
        Me.BCalcEditSkutPocet.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSkutPocet.Location = New System.Drawing.Point(98, 200)
        Me.BCalcEditSkutPocet.Name = "BCalcEditSkutPocet"
        Me.BCalcEditSkutPocet.NemenitDisabledColor = False
        Me.BCalcEditSkutPocet.NezobrazovatKalkulacku = True
        Me.BCalcEditSkutPocet.NezobrazovatNulu = False
        Me.BCalcEditSkutPocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditSkutPocet.Size = New System.Drawing.Size(134, 20)
        Me.BCalcEditSkutPocet.StyleController = Me.BLayoutControlMain
        Me.BCalcEditSkutPocet.TabIndex = 22
        Me.BCalcEditSkutPocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpEditLinqOrganizacia
        '
        Me.BSearchLookUpEditLinqOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditLinqOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqOrganizacia.EnterStop = False
        Me.BSearchLookUpEditLinqOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqOrganizacia.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.Location = New System.Drawing.Point(98, 60)
        Me.BSearchLookUpEditLinqOrganizacia.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditLinqOrganizacia.Name = "BSearchLookUpEditLinqOrganizacia"
        Me.BSearchLookUpEditLinqOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditLinqOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditLinqOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqOrganizacia.Properties.PopupView = Me.GridView111
        Me.BSearchLookUpEditLinqOrganizacia.Size = New System.Drawing.Size(462, 20)
        Me.BSearchLookUpEditLinqOrganizacia.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqOrganizacia.TabIndex = 21
        Me.BSearchLookUpEditLinqOrganizacia.View = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqOrganizacia.ZapniPictureButtons = False
        '
        'GridView111
        '
        Me.GridView111.DetailHeight = 284
        Me.GridView111.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView111.Name = "GridView111"
        Me.GridView111.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView111.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqObjednavka
        '
        Me.BSearchLookUpEditLinqObjednavka.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqObjednavka.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqObjednavka.DetailMember = Nothing
        Me.BSearchLookUpEditLinqObjednavka.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqObjednavka.EnterIndex = 0
        Me.BSearchLookUpEditLinqObjednavka.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqObjednavka.EnterStop = False
        Me.BSearchLookUpEditLinqObjednavka.Funkcie = Nothing
        Me.BSearchLookUpEditLinqObjednavka.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqObjednavka.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqObjednavka.Location = New System.Drawing.Point(98, 84)
        Me.BSearchLookUpEditLinqObjednavka.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BSearchLookUpEditLinqObjednavka.Name = "BSearchLookUpEditLinqObjednavka"
        Me.BSearchLookUpEditLinqObjednavka.NoUpAndDown = True
        Me.BSearchLookUpEditLinqObjednavka.OknoZVonka = False
        Me.BSearchLookUpEditLinqObjednavka.ParentObject = Nothing
        Me.BSearchLookUpEditLinqObjednavka.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqObjednavka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqObjednavka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqObjednavka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqObjednavka.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqObjednavka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqObjednavka.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqObjednavka.Properties.PopupView = Me.GridView1111
        Me.BSearchLookUpEditLinqObjednavka.Size = New System.Drawing.Size(462, 20)
        Me.BSearchLookUpEditLinqObjednavka.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqObjednavka.TabIndex = 21
        Me.BSearchLookUpEditLinqObjednavka.View = Nothing
        Me.BSearchLookUpEditLinqObjednavka.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqObjednavka.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqObjednavka.ZapniPictureButtons = False
        '
        'GridView1111
        '
        Me.GridView1111.DetailHeight = 284
        Me.GridView1111.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1111.Name = "GridView1111"
        Me.GridView1111.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1111.OptionsView.ShowGroupPanel = False
        '
        'BSearchLookUpEditLinqPozVSkl
        '
        Me.BSearchLookUpEditLinqPozVSkl.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqPozVSkl.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqPozVSkl.DetailMember = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.EnterIndex = 0
        Me.BSearchLookUpEditLinqPozVSkl.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqPozVSkl.EnterStop = False
        Me.BSearchLookUpEditLinqPozVSkl.Funkcie = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqPozVSkl.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.Location = New System.Drawing.Point(98, 224)
        Me.BSearchLookUpEditLinqPozVSkl.Name = "BSearchLookUpEditLinqPozVSkl"
        Me.BSearchLookUpEditLinqPozVSkl.NoUpAndDown = True
        Me.BSearchLookUpEditLinqPozVSkl.OknoZVonka = False
        Me.BSearchLookUpEditLinqPozVSkl.ParentObject = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqPozVSkl.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqPozVSkl.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqPozVSkl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqPozVSkl.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqPozVSkl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqPozVSkl.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqPozVSkl.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqPozVSkl.Size = New System.Drawing.Size(134, 20)
        Me.BSearchLookUpEditLinqPozVSkl.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqPozVSkl.TabIndex = 161
        Me.BSearchLookUpEditLinqPozVSkl.View = Nothing
        Me.BSearchLookUpEditLinqPozVSkl.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqPozVSkl.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqPozVSkl.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layCislo, Me.EmptySpaceItem2, Me.layVyrobok, Me.layPlanovaneMnozstvo, Me.EmptySpaceItem3, Me.layPlanPocet, Me.laySkutocneMnozstvo, Me.laySkutocnyPocet, Me.EmptySpaceItem4, Me.layOdberatel, Me.layObjednavka, Me.laySkladPozicia, Me.EmptySpaceItem5, Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem6})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(572, 326)
        Me.Root.TextVisible = False
        '
        'layCislo
        '
        Me.layCislo.Control = Me.BTextEditCislo
        Me.layCislo.Location = New System.Drawing.Point(0, 0)
        Me.layCislo.Name = "layCislo"
        Me.layCislo.Size = New System.Drawing.Size(224, 24)
        Me.layCislo.Text = "Číslo"
        Me.layCislo.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 236)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(552, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(224, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(328, 24)
        '
        'layVyrobok
        '
        Me.layVyrobok.Control = Me.BSearchLookUpEditLinqVyrobok
        Me.layVyrobok.CustomizationFormText = "Výrobok"
        Me.layVyrobok.Location = New System.Drawing.Point(0, 24)
        Me.layVyrobok.Name = "layVyrobok"
        Me.layVyrobok.Size = New System.Drawing.Size(552, 24)
        Me.layVyrobok.Text = "Výrobok"
        Me.layVyrobok.TextSize = New System.Drawing.Size(74, 13)
        '
        'layPlanovaneMnozstvo
        '
        Me.layPlanovaneMnozstvo.Control = Me.BCalcEditPlanMnozstvo
        Me.layPlanovaneMnozstvo.CustomizationFormText = "Plánované množstvo"
        Me.layPlanovaneMnozstvo.Location = New System.Drawing.Point(0, 106)
        Me.layPlanovaneMnozstvo.Name = "layPlanovaneMnozstvo"
        Me.layPlanovaneMnozstvo.Size = New System.Drawing.Size(224, 24)
        Me.layPlanovaneMnozstvo.Text = "Plán.množstvo"
        Me.layPlanovaneMnozstvo.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(224, 106)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(328, 130)
        '
        'layPlanPocet
        '
        Me.layPlanPocet.Control = Me.BCalcEditPlanPocet
        Me.layPlanPocet.CustomizationFormText = "Plánovaný počet"
        Me.layPlanPocet.Location = New System.Drawing.Point(0, 130)
        Me.layPlanPocet.Name = "layPlanPocet"
        Me.layPlanPocet.Size = New System.Drawing.Size(224, 24)
        Me.layPlanPocet.Text = "Plán.počet"
        Me.layPlanPocet.TextSize = New System.Drawing.Size(74, 13)
        '
        'laySkutocneMnozstvo
        '
        Me.laySkutocneMnozstvo.Control = Me.BCalcEditSkutMnozstvo
        Me.laySkutocneMnozstvo.CustomizationFormText = "Skutočné množstvo"
        Me.laySkutocneMnozstvo.Location = New System.Drawing.Point(0, 164)
        Me.laySkutocneMnozstvo.Name = "laySkutocneMnozstvo"
        Me.laySkutocneMnozstvo.Size = New System.Drawing.Size(224, 24)
        Me.laySkutocneMnozstvo.Text = "Skut.množstvo"
        Me.laySkutocneMnozstvo.TextSize = New System.Drawing.Size(74, 13)
        '
        'laySkutocnyPocet
        '
        Me.laySkutocnyPocet.Control = Me.BCalcEditSkutPocet
        Me.laySkutocnyPocet.CustomizationFormText = "Skutočný počet"
        Me.laySkutocnyPocet.Location = New System.Drawing.Point(0, 188)
        Me.laySkutocnyPocet.Name = "laySkutocnyPocet"
        Me.laySkutocnyPocet.Size = New System.Drawing.Size(224, 24)
        Me.laySkutocnyPocet.Text = "Skut.počet"
        Me.laySkutocnyPocet.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 154)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(224, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layOdberatel
        '
        Me.layOdberatel.Control = Me.BSearchLookUpEditLinqOrganizacia
        Me.layOdberatel.CustomizationFormText = "Odberateľ"
        Me.layOdberatel.Location = New System.Drawing.Point(0, 48)
        Me.layOdberatel.Name = "layOdberatel"
        Me.layOdberatel.Size = New System.Drawing.Size(552, 24)
        Me.layOdberatel.Text = "Odberateľ"
        Me.layOdberatel.TextSize = New System.Drawing.Size(74, 13)
        '
        'layObjednavka
        '
        Me.layObjednavka.Control = Me.BSearchLookUpEditLinqObjednavka
        Me.layObjednavka.CustomizationFormText = "Objednávka"
        Me.layObjednavka.Location = New System.Drawing.Point(0, 72)
        Me.layObjednavka.Name = "layObjednavka"
        Me.layObjednavka.Size = New System.Drawing.Size(552, 24)
        Me.layObjednavka.Text = "Objednávka"
        Me.layObjednavka.TextSize = New System.Drawing.Size(74, 13)
        '
        'laySkladPozicia
        '
        Me.laySkladPozicia.Control = Me.BSearchLookUpEditLinqPozVSkl
        Me.laySkladPozicia.CustomizationFormText = "Pozícia v sklade"
        Me.laySkladPozicia.Location = New System.Drawing.Point(0, 212)
        Me.laySkladPozicia.Name = "laySkladPozicia"
        Me.laySkladPozicia.Size = New System.Drawing.Size(224, 24)
        Me.laySkladPozicia.Text = "Pozícia v sklade"
        Me.laySkladPozicia.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(552, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(98, 258)
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(462, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControlMain
        Me.BTextEditPoznamka.TabIndex = 162
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditPoznamka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 246)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(552, 24)
        Me.BLayoutControlItem1.Text = "Poznámka"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 270)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(552, 36)
        '
        'EditDeleniePol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 394)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditDeleniePol"
        Me.Text = "Položka delenia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditPlanMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqVyrobok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPlanPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkutMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkutPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqObjednavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqPozVSkl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyrobok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPlanovaneMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPlanPocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkutocneMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkutocnyPocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOdberatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObjednavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkladPozicia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As Fw.Win.bTextEdit
    Friend WithEvents layCislo As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqVyrobok As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView11 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layVyrobok As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPlanMnozstvo As Fw.Win.bCalcEdit
    Friend WithEvents layPlanovaneMnozstvo As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPlanPocet As Fw.Win.bCalcEdit
    Friend WithEvents layPlanPocet As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSkutMnozstvo As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSkutPocet As Fw.Win.bCalcEdit
    Friend WithEvents laySkutocneMnozstvo As Fw.Win.bLayoutControlItem
    Friend WithEvents laySkutocnyPocet As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditLinqOrganizacia As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView111 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layOdberatel As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqObjednavka As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1111 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layObjednavka As Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqPozVSkl As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents laySkladPozicia As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditPoznamka As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
