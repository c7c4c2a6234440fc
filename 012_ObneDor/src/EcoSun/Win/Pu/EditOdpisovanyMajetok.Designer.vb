Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditOdpisovanyMajetok
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <Global.System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOdpisovanyMajetok))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcKategoria1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSearchLookUpEditLinqVozidlo = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditNeplatny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSearchLookUpEditLinqOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BXtraTabControlZalozky = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPohyby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOdpisyRocne = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOdpisyMesacne = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditNadobudaciaHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRokVyroby = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxTypMajetku = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditUcetMajetku = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUcetOpravok = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetOdpisov = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditJKPOV = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoistnaZmluva = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditKrajinaPovodu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUmiest = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditNeodpisovany = New ObneDor.Fw.Win.bCheckEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZalozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDruh = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemNazov = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemTypPopis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPoistnaZmluva = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemTypMajetku = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemRokVyroby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVyrobca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemNadobudaciaHodnota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUcetMajetku = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemUcetOpravok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemUcetOdpisov = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemZodpovedny = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemJKPOV = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemVyrobneCislo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKrajinaPovodu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemUmiest = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemNeodpisovany = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKategoria1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLookUpEditXpcKategoria1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqVozidlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControlZalozky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlZalozky.SuspendLayout()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNadobudaciaHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTypMajetku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetMajetku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetOpravok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetOdpisov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJKPOV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoistnaZmluva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKrajinaPovodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUmiest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNeodpisovany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZalozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoistnaZmluva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypMajetku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRokVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNadobudaciaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcetMajetku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcetOpravok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcetOdpisov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemJKPOV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKrajinaPovodu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUmiest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNeodpisovany, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategoria1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 487)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(755, 44)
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
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcKategoria1)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqVozidlo)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNeplatny)
        Me.BLayoutControlMain.Controls.Add(Me.BSearchLookUpEditLinqOrganizacia)
        Me.BLayoutControlMain.Controls.Add(Me.BXtraTabControlZalozky)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditNadobudaciaHodnota)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditRokVyroby)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxTypMajetku)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcetMajetku)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDruh)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcetOpravok)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcetOdpisov)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditJKPOV)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditTypPopis)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPoistnaZmluva)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditKrajinaPovodu)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUmiest)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditNeodpisovany)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(539, 544, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(755, 463)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BLookUpEditXpcKategoria1
        '
        Me.BLookUpEditXpcKategoria1.DajLenPrezeranie = False
        Me.BLookUpEditXpcKategoria1.EditValueObject = Nothing
        Me.BLookUpEditXpcKategoria1.EnterIndex = 0
        Me.BLookUpEditXpcKategoria1.EnterStop = False
        Me.BLookUpEditXpcKategoria1.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcKategoria1.Location = New System.Drawing.Point(571, 202)
        Me.BLookUpEditXpcKategoria1.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcKategoria1.Name = "BLookUpEditXpcKategoria1"
        Me.BLookUpEditXpcKategoria1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKategoria1.NoUpAndDown = True
        Me.BLookUpEditXpcKategoria1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcKategoria1.Size = New System.Drawing.Size(172, 20)
        Me.BLookUpEditXpcKategoria1.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcKategoria1.TabIndex = 13
        Me.BLookUpEditXpcKategoria1.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpEditLinqVozidlo
        '
        Me.BSearchLookUpEditLinqVozidlo.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqVozidlo.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqVozidlo.DetailMember = Nothing
        Me.BSearchLookUpEditLinqVozidlo.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqVozidlo.EnterIndex = 0
        Me.BSearchLookUpEditLinqVozidlo.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqVozidlo.EnterStop = False
        Me.BSearchLookUpEditLinqVozidlo.Funkcie = Nothing
        Me.BSearchLookUpEditLinqVozidlo.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqVozidlo.LinqIFSource = Nothing
        Me.BSearchLookUpEditLinqVozidlo.Location = New System.Drawing.Point(571, 178)
        Me.BSearchLookUpEditLinqVozidlo.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqVozidlo.Name = "BSearchLookUpEditLinqVozidlo"
        Me.BSearchLookUpEditLinqVozidlo.NoUpAndDown = True
        Me.BSearchLookUpEditLinqVozidlo.OknoZVonka = False
        Me.BSearchLookUpEditLinqVozidlo.ParentObject = Nothing
        Me.BSearchLookUpEditLinqVozidlo.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqVozidlo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqVozidlo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqVozidlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqVozidlo.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqVozidlo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditLinqVozidlo.Properties.NullText = "-"
        Me.BSearchLookUpEditLinqVozidlo.Properties.PopupView = Me.GridView1
        Me.BSearchLookUpEditLinqVozidlo.Size = New System.Drawing.Size(172, 20)
        Me.BSearchLookUpEditLinqVozidlo.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqVozidlo.TabIndex = 12
        Me.BSearchLookUpEditLinqVozidlo.View = Nothing
        Me.BSearchLookUpEditLinqVozidlo.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqVozidlo.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqVozidlo.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditNeplatny
        '
        Me.BCheckEditNeplatny.EnterIndex = 0
        Me.BCheckEditNeplatny.EnterStop = False
        Me.BCheckEditNeplatny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNeplatny.Location = New System.Drawing.Point(264, 202)
        Me.BCheckEditNeplatny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeplatny.Name = "BCheckEditNeplatny"
        Me.BCheckEditNeplatny.Properties.Caption = "Neplatný"
        Me.BCheckEditNeplatny.Size = New System.Drawing.Size(73, 20)
        Me.BCheckEditNeplatny.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNeplatny.TabIndex = 11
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
        Me.BSearchLookUpEditLinqOrganizacia.Location = New System.Drawing.Point(96, 96)
        Me.BSearchLookUpEditLinqOrganizacia.MenuManager = Me.BarManagerEdit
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
        Me.BSearchLookUpEditLinqOrganizacia.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpEditLinqOrganizacia.Size = New System.Drawing.Size(157, 20)
        Me.BSearchLookUpEditLinqOrganizacia.StyleController = Me.BLayoutControlMain
        Me.BSearchLookUpEditLinqOrganizacia.TabIndex = 10
        Me.BSearchLookUpEditLinqOrganizacia.View = Nothing
        Me.BSearchLookUpEditLinqOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqOrganizacia.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BXtraTabControlZalozky
        '
        Me.BXtraTabControlZalozky.AllowDrop = True
        Me.BXtraTabControlZalozky.Location = New System.Drawing.Point(12, 236)
        Me.BXtraTabControlZalozky.Name = "BXtraTabControlZalozky"
        Me.BXtraTabControlZalozky.NoRestoreFromStorage = False
        Me.BXtraTabControlZalozky.SelectedTabPage = Me.tabPohyby
        Me.BXtraTabControlZalozky.Size = New System.Drawing.Size(731, 215)
        Me.BXtraTabControlZalozky.TabIndex = 9
        Me.BXtraTabControlZalozky.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPohyby, Me.tabOdpisyRocne, Me.tabOdpisyMesacne, Me.tabPoznamka, Me.tabPrilohy})
        Me.BXtraTabControlZalozky.TabStop = False
        '
        'tabPohyby
        '
        Me.tabPohyby.ImageOptions.Image = My.Resources.Resources.insertsectionbreakcontinuous_16x16
        Me.tabPohyby.Name = "tabPohyby"
        Me.tabPohyby.PageVisibleByUser = True
        Me.tabPohyby.PageVisibleOnFirstStart = True
        Me.tabPohyby.RefreshPanelDataOnDeactivate = False
        Me.tabPohyby.Size = New System.Drawing.Size(729, 187)
        Me.tabPohyby.Text = "Pohyby"
        Me.tabPohyby.Visibility = True
        '
        'tabOdpisyRocne
        '
        Me.tabOdpisyRocne.ImageOptions.Image = My.Resources.Resources.hidedetail_16x16
        Me.tabOdpisyRocne.Name = "tabOdpisyRocne"
        Me.tabOdpisyRocne.PageVisibleByUser = True
        Me.tabOdpisyRocne.PageVisibleOnFirstStart = True
        Me.tabOdpisyRocne.RefreshPanelDataOnDeactivate = False
        Me.tabOdpisyRocne.Size = New System.Drawing.Size(729, 187)
        Me.tabOdpisyRocne.Text = "Odpisy ročné"
        Me.tabOdpisyRocne.Visibility = True
        '
        'tabOdpisyMesacne
        '
        Me.tabOdpisyMesacne.ImageOptions.Image = My.Resources.Resources.collapsefieldpivottable_16x16
        Me.tabOdpisyMesacne.Name = "tabOdpisyMesacne"
        Me.tabOdpisyMesacne.PageVisibleByUser = True
        Me.tabOdpisyMesacne.PageVisibleOnFirstStart = True
        Me.tabOdpisyMesacne.RefreshPanelDataOnDeactivate = False
        Me.tabOdpisyMesacne.Size = New System.Drawing.Size(729, 187)
        Me.tabOdpisyMesacne.Text = "Odpisy mesačné"
        Me.tabOdpisyMesacne.Visibility = True
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        Me.tabPoznamka.Size = New System.Drawing.Size(729, 187)
        Me.tabPoznamka.Text = "Poznámka"
        Me.tabPoznamka.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        Me.tabPrilohy.Size = New System.Drawing.Size(729, 187)
        Me.tabPrilohy.Text = "Prílohy"
        Me.tabPrilohy.Visibility = True
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditHS.Location = New System.Drawing.Point(571, 120)
        Me.BLookUpEditHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditHS.Size = New System.Drawing.Size(172, 20)
        Me.BLookUpEditHS.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditHS.TabIndex = 8
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'BCalcEditNadobudaciaHodnota
        '
        Me.BCalcEditNadobudaciaHodnota.Enabled = False
        Me.BCalcEditNadobudaciaHodnota.EnterIndex = 0
        Me.BCalcEditNadobudaciaHodnota.EnterStop = False
        Me.BCalcEditNadobudaciaHodnota.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNadobudaciaHodnota.Location = New System.Drawing.Point(96, 178)
        Me.BCalcEditNadobudaciaHodnota.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNadobudaciaHodnota.Name = "BCalcEditNadobudaciaHodnota"
        Me.BCalcEditNadobudaciaHodnota.NemenitDisabledColor = False
        Me.BCalcEditNadobudaciaHodnota.NezobrazovatKalkulacku = True
        Me.BCalcEditNadobudaciaHodnota.NezobrazovatNulu = False
        Me.BCalcEditNadobudaciaHodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNadobudaciaHodnota.Size = New System.Drawing.Size(154, 20)
        Me.BCalcEditNadobudaciaHodnota.StyleController = Me.BLayoutControlMain
        Me.BCalcEditNadobudaciaHodnota.TabIndex = 7
        Me.BCalcEditNadobudaciaHodnota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRokVyroby
        '
        Me.BCalcEditRokVyroby.EnterIndex = 0
        Me.BCalcEditRokVyroby.EnterStop = False
        Me.BCalcEditRokVyroby.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRokVyroby.Location = New System.Drawing.Point(571, 96)
        Me.BCalcEditRokVyroby.Name = "BCalcEditRokVyroby"
        Me.BCalcEditRokVyroby.NemenitDisabledColor = False
        Me.BCalcEditRokVyroby.NezobrazovatKalkulacku = True
        Me.BCalcEditRokVyroby.NezobrazovatNulu = False
        Me.BCalcEditRokVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRokVyroby.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRokVyroby.Size = New System.Drawing.Size(172, 20)
        Me.BCalcEditRokVyroby.StyleController = Me.BLayoutControlMain
        Me.BCalcEditRokVyroby.TabIndex = 6
        Me.BCalcEditRokVyroby.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.Enabled = False
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(96, 202)
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(154, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 5
        '
        'BCalcEditCislo
        '
        Me.BCalcEditCislo.EnterIndex = 0
        Me.BCalcEditCislo.EnterStop = False
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCislo.Location = New System.Drawing.Point(96, 12)
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NemenitDisabledColor = False
        Me.BCalcEditCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.Size = New System.Drawing.Size(157, 20)
        Me.BCalcEditCislo.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCislo.TabIndex = 4
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxTypMajetku
        '
        Me.BImageComboBoxTypMajetku.EnterIndex = 0
        Me.BImageComboBoxTypMajetku.EnterMoveNextControl = True
        Me.BImageComboBoxTypMajetku.EnterStop = False
        Me.BImageComboBoxTypMajetku.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxTypMajetku.Location = New System.Drawing.Point(351, 12)
        Me.BImageComboBoxTypMajetku.Name = "BImageComboBoxTypMajetku"
        Me.BImageComboBoxTypMajetku.NoUpAndDown = True
        Me.BImageComboBoxTypMajetku.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxTypMajetku.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxTypMajetku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxTypMajetku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxTypMajetku.Properties.NullText = "-"
        Me.BImageComboBoxTypMajetku.Size = New System.Drawing.Size(122, 20)
        Me.BImageComboBoxTypMajetku.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxTypMajetku.TabIndex = 9
        '
        'BLookUpEditUcetMajetku
        '
        Me.BLookUpEditUcetMajetku.DajLenPrezeranie = False
        Me.BLookUpEditUcetMajetku.EditValueObject = Nothing
        Me.BLookUpEditUcetMajetku.EnterIndex = 0
        Me.BLookUpEditUcetMajetku.EnterStop = False
        Me.BLookUpEditUcetMajetku.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetMajetku.Location = New System.Drawing.Point(96, 144)
        Me.BLookUpEditUcetMajetku.Name = "BLookUpEditUcetMajetku"
        Me.BLookUpEditUcetMajetku.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetMajetku.NoUpAndDown = True
        Me.BLookUpEditUcetMajetku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcetMajetku.Size = New System.Drawing.Size(157, 20)
        Me.BLookUpEditUcetMajetku.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcetMajetku.TabIndex = 8
        Me.BLookUpEditUcetMajetku.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruh
        '
        Me.BLookUpEditDruh.DajLenPrezeranie = False
        Me.BLookUpEditDruh.EditValueObject = Nothing
        Me.BLookUpEditDruh.EnterIndex = 0
        Me.BLookUpEditDruh.EnterStop = False
        Me.BLookUpEditDruh.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDruh.Location = New System.Drawing.Point(571, 12)
        Me.BLookUpEditDruh.Name = "BLookUpEditDruh"
        Me.BLookUpEditDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruh.NoUpAndDown = True
        Me.BLookUpEditDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDruh.Size = New System.Drawing.Size(172, 20)
        Me.BLookUpEditDruh.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDruh.TabIndex = 8
        Me.BLookUpEditDruh.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(96, 48)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(377, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 4
        '
        'BLookUpEditUcetOpravok
        '
        Me.BLookUpEditUcetOpravok.DajLenPrezeranie = False
        Me.BLookUpEditUcetOpravok.EditValueObject = Nothing
        Me.BLookUpEditUcetOpravok.EnterIndex = 0
        Me.BLookUpEditUcetOpravok.EnterStop = False
        Me.BLookUpEditUcetOpravok.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetOpravok.Location = New System.Drawing.Point(351, 144)
        Me.BLookUpEditUcetOpravok.Name = "BLookUpEditUcetOpravok"
        Me.BLookUpEditUcetOpravok.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetOpravok.NoUpAndDown = True
        Me.BLookUpEditUcetOpravok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcetOpravok.Size = New System.Drawing.Size(122, 20)
        Me.BLookUpEditUcetOpravok.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcetOpravok.TabIndex = 8
        Me.BLookUpEditUcetOpravok.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetOdpisov
        '
        Me.BLookUpEditUcetOdpisov.DajLenPrezeranie = False
        Me.BLookUpEditUcetOdpisov.EditValueObject = Nothing
        Me.BLookUpEditUcetOdpisov.EnterIndex = 0
        Me.BLookUpEditUcetOdpisov.EnterStop = False
        Me.BLookUpEditUcetOdpisov.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetOdpisov.Location = New System.Drawing.Point(571, 144)
        Me.BLookUpEditUcetOdpisov.Name = "BLookUpEditUcetOdpisov"
        Me.BLookUpEditUcetOdpisov.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetOdpisov.NoUpAndDown = True
        Me.BLookUpEditUcetOdpisov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUcetOdpisov.Size = New System.Drawing.Size(172, 20)
        Me.BLookUpEditUcetOdpisov.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcetOdpisov.TabIndex = 8
        Me.BLookUpEditUcetOdpisov.VypniTriBodkyTlacitka = False
        '
        'BTextEditJKPOV
        '
        Me.BTextEditJKPOV.EnterIndex = 0
        Me.BTextEditJKPOV.EnterStop = False
        Me.BTextEditJKPOV.HodnotaAutomatickyPamatat = False
        Me.BTextEditJKPOV.Location = New System.Drawing.Point(351, 120)
        Me.BTextEditJKPOV.Name = "BTextEditJKPOV"
        Me.BTextEditJKPOV.NoUpAndDown = True
        Me.BTextEditJKPOV.ReadOnlyKeepNormalColors = True
        Me.BTextEditJKPOV.Size = New System.Drawing.Size(122, 20)
        Me.BTextEditJKPOV.StyleController = Me.BLayoutControlMain
        Me.BTextEditJKPOV.TabIndex = 4
        '
        'BTextEditTypPopis
        '
        Me.BTextEditTypPopis.EnterIndex = 0
        Me.BTextEditTypPopis.EnterStop = False
        Me.BTextEditTypPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypPopis.Location = New System.Drawing.Point(96, 72)
        Me.BTextEditTypPopis.Name = "BTextEditTypPopis"
        Me.BTextEditTypPopis.NoUpAndDown = True
        Me.BTextEditTypPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypPopis.Size = New System.Drawing.Size(157, 20)
        Me.BTextEditTypPopis.StyleController = Me.BLayoutControlMain
        Me.BTextEditTypPopis.TabIndex = 4
        '
        'BTextEditPoistnaZmluva
        '
        Me.BTextEditPoistnaZmluva.EnterIndex = 0
        Me.BTextEditPoistnaZmluva.EnterStop = False
        Me.BTextEditPoistnaZmluva.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistnaZmluva.Location = New System.Drawing.Point(96, 120)
        Me.BTextEditPoistnaZmluva.Name = "BTextEditPoistnaZmluva"
        Me.BTextEditPoistnaZmluva.NoUpAndDown = True
        Me.BTextEditPoistnaZmluva.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistnaZmluva.Size = New System.Drawing.Size(157, 20)
        Me.BTextEditPoistnaZmluva.StyleController = Me.BLayoutControlMain
        Me.BTextEditPoistnaZmluva.TabIndex = 4
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterIndex = 0
        Me.BTextEditVyrobneCislo.EnterStop = False
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyrobneCislo.Location = New System.Drawing.Point(351, 72)
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = True
        Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobneCislo.Size = New System.Drawing.Size(122, 20)
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControlMain
        Me.BTextEditVyrobneCislo.TabIndex = 4
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterIndex = 0
        Me.BTextEditVyrobca.EnterStop = False
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyrobca.Location = New System.Drawing.Point(351, 96)
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.NoUpAndDown = True
        Me.BTextEditVyrobca.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobca.Size = New System.Drawing.Size(122, 20)
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControlMain
        Me.BTextEditVyrobca.TabIndex = 4
        '
        'BLookUpEditKrajinaPovodu
        '
        Me.BLookUpEditKrajinaPovodu.DajLenPrezeranie = False
        Me.BLookUpEditKrajinaPovodu.EditValueObject = Nothing
        Me.BLookUpEditKrajinaPovodu.EnterIndex = 0
        Me.BLookUpEditKrajinaPovodu.EnterStop = False
        Me.BLookUpEditKrajinaPovodu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditKrajinaPovodu.Location = New System.Drawing.Point(348, 178)
        Me.BLookUpEditKrajinaPovodu.Name = "BLookUpEditKrajinaPovodu"
        Me.BLookUpEditKrajinaPovodu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKrajinaPovodu.NoUpAndDown = True
        Me.BLookUpEditKrajinaPovodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditKrajinaPovodu.Size = New System.Drawing.Size(125, 20)
        Me.BLookUpEditKrajinaPovodu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditKrajinaPovodu.TabIndex = 8
        Me.BLookUpEditKrajinaPovodu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditZodpovedny.Location = New System.Drawing.Point(571, 48)
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditZodpovedny.Size = New System.Drawing.Size(172, 20)
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditZodpovedny.TabIndex = 8
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUmiest
        '
        Me.BLookUpEditUmiest.DajLenPrezeranie = False
        Me.BLookUpEditUmiest.EditValueObject = Nothing
        Me.BLookUpEditUmiest.EnterIndex = 0
        Me.BLookUpEditUmiest.EnterStop = False
        Me.BLookUpEditUmiest.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUmiest.Location = New System.Drawing.Point(571, 72)
        Me.BLookUpEditUmiest.Name = "BLookUpEditUmiest"
        Me.BLookUpEditUmiest.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUmiest.NoUpAndDown = True
        Me.BLookUpEditUmiest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUmiest.Size = New System.Drawing.Size(172, 20)
        Me.BLookUpEditUmiest.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUmiest.TabIndex = 8
        Me.BLookUpEditUmiest.VypniTriBodkyTlacitka = False
        '
        'BCheckEditNeodpisovany
        '
        Me.BCheckEditNeodpisovany.EnterIndex = 0
        Me.BCheckEditNeodpisovany.EnterStop = False
        Me.BCheckEditNeodpisovany.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNeodpisovany.Location = New System.Drawing.Point(341, 202)
        Me.BCheckEditNeodpisovany.Name = "BCheckEditNeodpisovany"
        Me.BCheckEditNeodpisovany.Properties.Caption = "Neodpisovaný"
        Me.BCheckEditNeodpisovany.Size = New System.Drawing.Size(132, 20)
        Me.BCheckEditNeodpisovany.StyleController = Me.BLayoutControlMain
        Me.BCheckEditNeodpisovany.TabIndex = 11
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemCislo, Me.BLayoutControlItemZalozky, Me.BLayoutControlItemDruh, Me.BLayoutControlItemNazov, Me.BEmptySpaceItem1, Me.BLayoutControlItemTypPopis, Me.BLayoutControlItemOrganizacia, Me.BLayoutControlItemPoistnaZmluva, Me.LayoutControlItemTypMajetku, Me.BEmptySpaceItem5, Me.BLayoutControlItemRokVyroby, Me.BLayoutControlItemVyrobca, Me.BLayoutControlItemDatum, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BLayoutControlItemNadobudaciaHodnota, Me.BLayoutControlItemUcetMajetku, Me.BLayoutControlItemUcetOpravok, Me.BLayoutControlItemUcetOdpisov, Me.BLayoutControlItemZodpovedny, Me.BLayoutControlItemHS, Me.EmptySpaceItem1, Me.BLayoutControlItemJKPOV, Me.BLayoutControlItemVyrobneCislo, Me.BLayoutControlItem1, Me.BLayoutControlItemKrajinaPovodu, Me.BLayoutControlItemUmiest, Me.BLayoutControlItemNeodpisovany, Me.BEmptySpaceItem6, Me.BEmptySpaceItem7, Me.BEmptySpaceItem4, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItemKategoria1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(755, 463)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemCislo
        '
        Me.BLayoutControlItemCislo.Control = Me.BCalcEditCislo
        Me.BLayoutControlItemCislo.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemCislo.Name = "BLayoutControlItemCislo"
        Me.BLayoutControlItemCislo.Size = New System.Drawing.Size(245, 24)
        Me.BLayoutControlItemCislo.Text = "Evidenčné číslo"
        Me.BLayoutControlItemCislo.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemZalozky
        '
        Me.BLayoutControlItemZalozky.Control = Me.BXtraTabControlZalozky
        Me.BLayoutControlItemZalozky.Location = New System.Drawing.Point(0, 224)
        Me.BLayoutControlItemZalozky.Name = "BLayoutControlItemZalozky"
        Me.BLayoutControlItemZalozky.Size = New System.Drawing.Size(735, 219)
        Me.BLayoutControlItemZalozky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZalozky.TextVisible = False
        '
        'BLayoutControlItemDruh
        '
        Me.BLayoutControlItemDruh.Control = Me.BLookUpEditDruh
        Me.BLayoutControlItemDruh.CustomizationFormText = "HS"
        Me.BLayoutControlItemDruh.Location = New System.Drawing.Point(475, 0)
        Me.BLayoutControlItemDruh.Name = "BLayoutControlItemDruh"
        Me.BLayoutControlItemDruh.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItemDruh.Text = "Druh"
        Me.BLayoutControlItemDruh.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.CustomizationFormText = "Evidenčné číslo"
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 36)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(465, 24)
        Me.BLayoutControlItemNazov.Text = "Názov"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(72, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 12)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 12)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(735, 12)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemTypPopis
        '
        Me.BLayoutControlItemTypPopis.Control = Me.BTextEditTypPopis
        Me.BLayoutControlItemTypPopis.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemTypPopis.CustomizationFormText = "Typ"
        Me.BLayoutControlItemTypPopis.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemTypPopis.Name = "BLayoutControlItemTypPopis"
        Me.BLayoutControlItemTypPopis.Size = New System.Drawing.Size(245, 24)
        Me.BLayoutControlItemTypPopis.Text = "Typ/popis"
        Me.BLayoutControlItemTypPopis.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemOrganizacia
        '
        Me.BLayoutControlItemOrganizacia.Control = Me.BSearchLookUpEditLinqOrganizacia
        Me.BLayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 84)
        Me.BLayoutControlItemOrganizacia.Name = "BLayoutControlItemOrganizacia"
        Me.BLayoutControlItemOrganizacia.Size = New System.Drawing.Size(245, 24)
        Me.BLayoutControlItemOrganizacia.Text = "Dodávateľ"
        Me.BLayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemPoistnaZmluva
        '
        Me.BLayoutControlItemPoistnaZmluva.Control = Me.BTextEditPoistnaZmluva
        Me.BLayoutControlItemPoistnaZmluva.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemPoistnaZmluva.CustomizationFormText = "Poist.zmluva"
        Me.BLayoutControlItemPoistnaZmluva.Location = New System.Drawing.Point(0, 108)
        Me.BLayoutControlItemPoistnaZmluva.Name = "BLayoutControlItemPoistnaZmluva"
        Me.BLayoutControlItemPoistnaZmluva.Size = New System.Drawing.Size(245, 24)
        Me.BLayoutControlItemPoistnaZmluva.Text = "Poist.zmluva"
        Me.BLayoutControlItemPoistnaZmluva.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemTypMajetku
        '
        Me.LayoutControlItemTypMajetku.Control = Me.BImageComboBoxTypMajetku
        Me.LayoutControlItemTypMajetku.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemTypMajetku.CustomizationFormText = "Typ majetku"
        Me.LayoutControlItemTypMajetku.Location = New System.Drawing.Point(255, 0)
        Me.LayoutControlItemTypMajetku.Name = "LayoutControlItemTypMajetku"
        Me.LayoutControlItemTypMajetku.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItemTypMajetku.Text = "Typ"
        Me.LayoutControlItemTypMajetku.TextSize = New System.Drawing.Size(72, 13)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(245, 0)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemRokVyroby
        '
        Me.BLayoutControlItemRokVyroby.Control = Me.BCalcEditRokVyroby
        Me.BLayoutControlItemRokVyroby.Location = New System.Drawing.Point(475, 84)
        Me.BLayoutControlItemRokVyroby.Name = "BLayoutControlItemRokVyroby"
        Me.BLayoutControlItemRokVyroby.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItemRokVyroby.Text = "Rok výroby"
        Me.BLayoutControlItemRokVyroby.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemVyrobca
        '
        Me.BLayoutControlItemVyrobca.Control = Me.BTextEditVyrobca
        Me.BLayoutControlItemVyrobca.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemVyrobca.CustomizationFormText = "Výrobca"
        Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(255, 84)
        Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
        Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(210, 24)
        Me.BLayoutControlItemVyrobca.Text = "Výrobca"
        Me.BLayoutControlItemVyrobca.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 190)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItemDatum.Text = "Dátum nadob."
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(72, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 156)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(735, 10)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(242, 166)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemNadobudaciaHodnota
        '
        Me.BLayoutControlItemNadobudaciaHodnota.Control = Me.BCalcEditNadobudaciaHodnota
        Me.BLayoutControlItemNadobudaciaHodnota.Location = New System.Drawing.Point(0, 166)
        Me.BLayoutControlItemNadobudaciaHodnota.Name = "BLayoutControlItemNadobudaciaHodnota"
        Me.BLayoutControlItemNadobudaciaHodnota.Size = New System.Drawing.Size(242, 24)
        Me.BLayoutControlItemNadobudaciaHodnota.Text = "Nadob. cena"
        Me.BLayoutControlItemNadobudaciaHodnota.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemUcetMajetku
        '
        Me.BLayoutControlItemUcetMajetku.Control = Me.BLookUpEditUcetMajetku
        Me.BLayoutControlItemUcetMajetku.CustomizationFormText = "HS"
        Me.BLayoutControlItemUcetMajetku.Location = New System.Drawing.Point(0, 132)
        Me.BLayoutControlItemUcetMajetku.Name = "BLayoutControlItemUcetMajetku"
        Me.BLayoutControlItemUcetMajetku.Size = New System.Drawing.Size(245, 24)
        Me.BLayoutControlItemUcetMajetku.Text = "Účet majetku"
        Me.BLayoutControlItemUcetMajetku.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemUcetOpravok
        '
        Me.BLayoutControlItemUcetOpravok.Control = Me.BLookUpEditUcetOpravok
        Me.BLayoutControlItemUcetOpravok.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemUcetOpravok.CustomizationFormText = "HS"
        Me.BLayoutControlItemUcetOpravok.Location = New System.Drawing.Point(255, 132)
        Me.BLayoutControlItemUcetOpravok.Name = "BLayoutControlItemUcetOpravok"
        Me.BLayoutControlItemUcetOpravok.Size = New System.Drawing.Size(210, 24)
        Me.BLayoutControlItemUcetOpravok.Text = "Účet oprávok"
        Me.BLayoutControlItemUcetOpravok.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemUcetOdpisov
        '
        Me.BLayoutControlItemUcetOdpisov.Control = Me.BLookUpEditUcetOdpisov
        Me.BLayoutControlItemUcetOdpisov.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemUcetOdpisov.CustomizationFormText = "HS"
        Me.BLayoutControlItemUcetOdpisov.Location = New System.Drawing.Point(475, 132)
        Me.BLayoutControlItemUcetOdpisov.Name = "BLayoutControlItemUcetOdpisov"
        Me.BLayoutControlItemUcetOdpisov.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItemUcetOdpisov.Text = "Účet odpisov"
        Me.BLayoutControlItemUcetOdpisov.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemZodpovedny
        '
        Me.BLayoutControlItemZodpovedny.Control = Me.BLookUpEditZodpovedny
        Me.BLayoutControlItemZodpovedny.CustomizationFormText = "Zodpovedny"
        Me.BLayoutControlItemZodpovedny.Location = New System.Drawing.Point(475, 36)
        Me.BLayoutControlItemZodpovedny.Name = "BLayoutControlItemZodpovedny"
        Me.BLayoutControlItemZodpovedny.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItemZodpovedny.Text = "Zodpovedný"
        Me.BLayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemHS
        '
        Me.BLayoutControlItemHS.Control = Me.BLookUpEditHS
        Me.BLayoutControlItemHS.Location = New System.Drawing.Point(475, 108)
        Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
        Me.BLayoutControlItemHS.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItemHS.Text = "HS"
        Me.BLayoutControlItemHS.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 214)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(735, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemJKPOV
        '
        Me.BLayoutControlItemJKPOV.Control = Me.BTextEditJKPOV
        Me.BLayoutControlItemJKPOV.CustomizationFormText = "JKPOV"
        Me.BLayoutControlItemJKPOV.Location = New System.Drawing.Point(255, 108)
        Me.BLayoutControlItemJKPOV.Name = "BLayoutControlItemJKPOV"
        Me.BLayoutControlItemJKPOV.Size = New System.Drawing.Size(210, 24)
        Me.BLayoutControlItemJKPOV.Text = "JKPOV"
        Me.BLayoutControlItemJKPOV.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemVyrobneCislo
        '
        Me.BLayoutControlItemVyrobneCislo.Control = Me.BTextEditVyrobneCislo
        Me.BLayoutControlItemVyrobneCislo.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemVyrobneCislo.CustomizationFormText = "Výrobné číslo"
        Me.BLayoutControlItemVyrobneCislo.Location = New System.Drawing.Point(255, 60)
        Me.BLayoutControlItemVyrobneCislo.Name = "BLayoutControlItemVyrobneCislo"
        Me.BLayoutControlItemVyrobneCislo.Size = New System.Drawing.Size(210, 24)
        Me.BLayoutControlItemVyrobneCislo.Text = "Výrob.číslo"
        Me.BLayoutControlItemVyrobneCislo.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNeplatny
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(252, 190)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(77, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItemKrajinaPovodu
        '
        Me.BLayoutControlItemKrajinaPovodu.Control = Me.BLookUpEditKrajinaPovodu
        Me.BLayoutControlItemKrajinaPovodu.CustomizationFormText = "Krajina pôvodu"
        Me.BLayoutControlItemKrajinaPovodu.Location = New System.Drawing.Point(252, 166)
        Me.BLayoutControlItemKrajinaPovodu.Name = "BLayoutControlItemKrajinaPovodu"
        Me.BLayoutControlItemKrajinaPovodu.Size = New System.Drawing.Size(213, 24)
        Me.BLayoutControlItemKrajinaPovodu.Text = "Krajina pôvodu"
        Me.BLayoutControlItemKrajinaPovodu.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemUmiest
        '
        Me.BLayoutControlItemUmiest.Control = Me.BLookUpEditUmiest
        Me.BLayoutControlItemUmiest.CustomizationFormText = "HS"
        Me.BLayoutControlItemUmiest.Location = New System.Drawing.Point(475, 60)
        Me.BLayoutControlItemUmiest.Name = "BLayoutControlItemUmiest"
        Me.BLayoutControlItemUmiest.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItemUmiest.Text = "Umiestnenie"
        Me.BLayoutControlItemUmiest.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemNeodpisovany
        '
        Me.BLayoutControlItemNeodpisovany.Control = Me.BCheckEditNeodpisovany
        Me.BLayoutControlItemNeodpisovany.CustomizationFormText = "BLayoutControlItemNeodpisovany"
        Me.BLayoutControlItemNeodpisovany.Location = New System.Drawing.Point(329, 190)
        Me.BLayoutControlItemNeodpisovany.Name = "BLayoutControlItemNeodpisovany"
        Me.BLayoutControlItemNeodpisovany.Size = New System.Drawing.Size(136, 24)
        Me.BLayoutControlItemNeodpisovany.Text = "BLayoutControlItem1"
        Me.BLayoutControlItemNeodpisovany.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNeodpisovany.TextVisible = False
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(465, 36)
        Me.BEmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(10, 120)
        Me.BEmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(245, 60)
        Me.BEmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(10, 96)
        Me.BEmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(465, 0)
        Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(465, 166)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSearchLookUpEditLinqVozidlo
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(475, 166)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItem2.Text = "Vozidlo"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemKategoria1
        '
        Me.BLayoutControlItemKategoria1.Control = Me.BLookUpEditXpcKategoria1
        Me.BLayoutControlItemKategoria1.Location = New System.Drawing.Point(475, 190)
        Me.BLayoutControlItemKategoria1.Name = "BLayoutControlItemKategoria1"
        Me.BLayoutControlItemKategoria1.Size = New System.Drawing.Size(260, 24)
        Me.BLayoutControlItemKategoria1.Text = "Kategória 1"
        Me.BLayoutControlItemKategoria1.TextSize = New System.Drawing.Size(72, 13)
        '
        'EditOdpisovanyMajetok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(755, 531)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditOdpisovanyMajetok"
        Me.Text = "Odpisovaný majetok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLookUpEditXpcKategoria1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqVozidlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeplatny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinqOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControlZalozky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlZalozky.ResumeLayout(False)
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNadobudaciaHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTypMajetku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetMajetku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetOpravok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetOdpisov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJKPOV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistnaZmluva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKrajinaPovodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUmiest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeodpisovany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZalozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoistnaZmluva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypMajetku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRokVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNadobudaciaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcetMajetku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcetOpravok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcetOdpisov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemJKPOV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKrajinaPovodu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUmiest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNeodpisovany, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategoria1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditNadobudaciaHodnota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRokVyroby As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCalcEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemRokVyroby As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemNadobudaciaHodnota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditHS As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControlZalozky As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabPohyby As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabOdpisyRocne As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabOdpisyMesacne As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItemZalozky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxTypMajetku As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTypMajetku As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetMajetku As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemUcetMajetku As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditDruh As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemDruh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetOpravok As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemUcetOpravok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetOdpisov As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemUcetOdpisov As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditJKPOV As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemJKPOV As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditTypPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemTypPopis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditPoistnaZmluva As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPoistnaZmluva As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditVyrobneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemVyrobneCislo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditVyrobca As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemVyrobca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditKrajinaPovodu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemKrajinaPovodu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents tabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemZodpovedny As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNeplatny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUmiest As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemUmiest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditNeodpisovany As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNeodpisovany As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSearchLookUpEditLinqVozidlo As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcKategoria1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemKategoria1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
