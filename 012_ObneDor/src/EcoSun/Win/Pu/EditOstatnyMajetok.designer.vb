Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditOstatnyMajetok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOstatnyMajetok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcKategoria1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditCisloDokladuText = New ObneDor.Fw.Win.bTextEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BTextEditExtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditEvidencneCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditHS = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxTypMajetku = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditTypPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumZaradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditRokVyroby = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNadobudaciaHodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoKrajina = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSearchLookUpDodavatel = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumVyradenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditKodZaradenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditKodVyradenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditZodpovedny = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditUmiestnenie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditDruh = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemEvidencneCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNazovPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyrobneCislo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemDruhPohybu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemVyrobca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemKrajina = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemDodavatel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlIRokVyroby = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemZodpovedny = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayNadobudaciaHodnota = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlIKusy = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutDatumZaradenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemKodZaradenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutDatumVyradenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemKodVyradenia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemTypPopis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemHS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemUmiestnenie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemDruh = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKategoria1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcKategoria1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladuText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTypMajetku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNadobudaciaHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKrajina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpDodavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKodZaradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKodVyradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemEvidencneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazovPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKrajina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlIRokVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayNadobudaciaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlIKusy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumZaradenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKodZaradenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumVyradenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKodVyradenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKategoria1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKategoria1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDokladuText)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExtCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditEvidencneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTypMajetku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditTypPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRokVyroby)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNadobudaciaHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKrajina)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpDodavatel)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyradenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKodZaradenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKodVyradenia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruh)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(693, 268, 450, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLookUpEditXpcKategoria1
        '
        Me.BLookUpEditXpcKategoria1.DajLenPrezeranie = False
        Me.BLookUpEditXpcKategoria1.EditValueObject = Nothing
        Me.BLookUpEditXpcKategoria1.EnterIndex = 0
        Me.BLookUpEditXpcKategoria1.EnterStop = False
        Me.BLookUpEditXpcKategoria1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKategoria1, "BLookUpEditXpcKategoria1")
        Me.BLookUpEditXpcKategoria1.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcKategoria1.Name = "BLookUpEditXpcKategoria1"
        Me.BLookUpEditXpcKategoria1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKategoria1.NoUpAndDown = True
        Me.BLookUpEditXpcKategoria1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKategoria1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKategoria1.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKategoria1.VypniTriBodkyTlacitka = False
        '
        'BTextEditCisloDokladuText
        '
        Me.BTextEditCisloDokladuText.EnterIndex = 0
        Me.BTextEditCisloDokladuText.EnterStop = False
        Me.BTextEditCisloDokladuText.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloDokladuText, "BTextEditCisloDokladuText")
        Me.BTextEditCisloDokladuText.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloDokladuText.Name = "BTextEditCisloDokladuText"
        Me.BTextEditCisloDokladuText.NoUpAndDown = True
        Me.BTextEditCisloDokladuText.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDokladuText.StyleController = Me.BLayoutControl1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabPrilohy})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoznamka, "tabPoznamka")
        Me.tabPoznamka.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'BTextEditExtCislo
        '
        Me.BTextEditExtCislo.EnterIndex = 0
        Me.BTextEditExtCislo.EnterMoveNextControl = True
        Me.BTextEditExtCislo.EnterStop = False
        Me.BTextEditExtCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExtCislo, "BTextEditExtCislo")
        Me.BTextEditExtCislo.Name = "BTextEditExtCislo"
        Me.BTextEditExtCislo.NoUpAndDown = True
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditExtCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditExtCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BCalcEditEvidencneCislo
        '
        Me.BCalcEditEvidencneCislo.EnterIndex = 0
        Me.BCalcEditEvidencneCislo.EnterMoveNextControl = True
        Me.BCalcEditEvidencneCislo.EnterStop = False
        Me.BCalcEditEvidencneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditEvidencneCislo, "BCalcEditEvidencneCislo")
        Me.BCalcEditEvidencneCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditEvidencneCislo.Name = "BCalcEditEvidencneCislo"
        Me.BCalcEditEvidencneCislo.NemenitDisabledColor = False
        Me.BCalcEditEvidencneCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditEvidencneCislo.NezobrazovatNulu = False
        Me.BCalcEditEvidencneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditEvidencneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditEvidencneCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditEvidencneCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditHS
        '
        Me.BLookUpEditHS.DajLenPrezeranie = False
        Me.BLookUpEditHS.DetailMember = Nothing
        Me.BLookUpEditHS.EditValueObject = Nothing
        Me.BLookUpEditHS.EnterIndex = 0
        Me.BLookUpEditHS.EnterStop = False
        Me.BLookUpEditHS.Funkcie = Nothing
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHS, "BLookUpEditHS")
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        Me.BLookUpEditHS.ParentObject = Nothing
        Me.BLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditHS.VypniEditTlacitka = False
        Me.BLookUpEditHS.VypniGridTlacitko = False
        Me.BLookUpEditHS.VypniNovy = False
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxTypMajetku
        '
        Me.BImageComboBoxTypMajetku.EnterIndex = 0
        Me.BImageComboBoxTypMajetku.EnterMoveNextControl = True
        Me.BImageComboBoxTypMajetku.EnterStop = False
        Me.BImageComboBoxTypMajetku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxTypMajetku, "BImageComboBoxTypMajetku")
        Me.BImageComboBoxTypMajetku.Name = "BImageComboBoxTypMajetku"
        Me.BImageComboBoxTypMajetku.NoUpAndDown = True
        Me.BImageComboBoxTypMajetku.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxTypMajetku.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxTypMajetku.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxTypMajetku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxTypMajetku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxTypMajetku.Properties.NullText = resources.GetString("BImageComboBoxTypMajetku.Properties.NullText")
        Me.BImageComboBoxTypMajetku.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypPopis
        '
        Me.BTextEditTypPopis.EnterIndex = 0
        Me.BTextEditTypPopis.EnterMoveNextControl = True
        Me.BTextEditTypPopis.EnterStop = False
        Me.BTextEditTypPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypPopis, "BTextEditTypPopis")
        Me.BTextEditTypPopis.Name = "BTextEditTypPopis"
        Me.BTextEditTypPopis.NoUpAndDown = True
        Me.BTextEditTypPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTypPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterIndex = 0
        Me.BTextEditVyrobneCislo.EnterMoveNextControl = True
        Me.BTextEditVyrobneCislo.EnterStop = False
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobneCislo, "BTextEditVyrobneCislo")
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = True
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterIndex = 0
        Me.BTextEditVyrobca.EnterMoveNextControl = True
        Me.BTextEditVyrobca.EnterStop = False
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobca, "BTextEditVyrobca")
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.NoUpAndDown = True
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobca.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumZaradenia
        '
        resources.ApplyResources(Me.BDateEditDatumZaradenia, "BDateEditDatumZaradenia")
        Me.BDateEditDatumZaradenia.EnterIndex = 0
        Me.BDateEditDatumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDatumZaradenia.EnterStop = False
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.NoUpAndDown = True
        Me.BDateEditDatumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZaradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZaradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumZaradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControl1
        '
        'BCalcEditRokVyroby
        '
        Me.BCalcEditRokVyroby.EnterIndex = 0
        Me.BCalcEditRokVyroby.EnterMoveNextControl = True
        Me.BCalcEditRokVyroby.EnterStop = False
        Me.BCalcEditRokVyroby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRokVyroby, "BCalcEditRokVyroby")
        Me.BCalcEditRokVyroby.Name = "BCalcEditRokVyroby"
        Me.BCalcEditRokVyroby.NemenitDisabledColor = False
        Me.BCalcEditRokVyroby.NezobrazovatKalkulacku = True
        Me.BCalcEditRokVyroby.NezobrazovatNulu = False
        Me.BCalcEditRokVyroby.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditRokVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditRokVyroby.StyleController = Me.BLayoutControl1
        Me.BCalcEditRokVyroby.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNadobudaciaHodnota
        '
        Me.BCalcEditNadobudaciaHodnota.EnterIndex = 0
        Me.BCalcEditNadobudaciaHodnota.EnterMoveNextControl = True
        Me.BCalcEditNadobudaciaHodnota.EnterStop = False
        Me.BCalcEditNadobudaciaHodnota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNadobudaciaHodnota, "BCalcEditNadobudaciaHodnota")
        Me.BCalcEditNadobudaciaHodnota.Name = "BCalcEditNadobudaciaHodnota"
        Me.BCalcEditNadobudaciaHodnota.NemenitDisabledColor = False
        Me.BCalcEditNadobudaciaHodnota.NezobrazovatKalkulacku = True
        Me.BCalcEditNadobudaciaHodnota.NezobrazovatNulu = False
        Me.BCalcEditNadobudaciaHodnota.StyleController = Me.BLayoutControl1
        Me.BCalcEditNadobudaciaHodnota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKusy
        '
        Me.BCalcEditKusy.EnterIndex = 0
        Me.BCalcEditKusy.EnterMoveNextControl = True
        Me.BCalcEditKusy.EnterStop = False
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKusy, "BCalcEditKusy")
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = True
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditKusy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditKusy.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoKrajina
        '
        Me.BLookUpEditXnoKrajina.DajLenPrezeranie = False
        Me.BLookUpEditXnoKrajina.DetailMember = Nothing
        Me.BLookUpEditXnoKrajina.EditValueObject = Nothing
        Me.BLookUpEditXnoKrajina.EnterIndex = 0
        Me.BLookUpEditXnoKrajina.EnterStop = False
        Me.BLookUpEditXnoKrajina.Funkcie = Nothing
        Me.BLookUpEditXnoKrajina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoKrajina, "BLookUpEditXnoKrajina")
        Me.BLookUpEditXnoKrajina.Name = "BLookUpEditXnoKrajina"
        Me.BLookUpEditXnoKrajina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKrajina.NoUpAndDown = True
        Me.BLookUpEditXnoKrajina.ParentObject = Nothing
        Me.BLookUpEditXnoKrajina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoKrajina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoKrajina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKrajina.VypniEditTlacitka = False
        Me.BLookUpEditXnoKrajina.VypniGridTlacitko = False
        Me.BLookUpEditXnoKrajina.VypniNovy = False
        Me.BLookUpEditXnoKrajina.VypniTriBodkyTlacitka = False
        '
        'BSearchLookUpDodavatel
        '
        Me.BSearchLookUpDodavatel.CriteriaIgnorovat = False
        Me.BSearchLookUpDodavatel.DajLenPrezeranie = False
        Me.BSearchLookUpDodavatel.DetailMember = Nothing
        Me.BSearchLookUpDodavatel.EditValueObject = Nothing
        Me.BSearchLookUpDodavatel.EnterIndex = 0
        Me.BSearchLookUpDodavatel.EnterMoveNextControl = True
        Me.BSearchLookUpDodavatel.EnterStop = False
        Me.BSearchLookUpDodavatel.Funkcie = Nothing
        Me.BSearchLookUpDodavatel.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpDodavatel.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpDodavatel, "BSearchLookUpDodavatel")
        Me.BSearchLookUpDodavatel.Name = "BSearchLookUpDodavatel"
        Me.BSearchLookUpDodavatel.NoUpAndDown = True
        Me.BSearchLookUpDodavatel.OknoZVonka = False
        Me.BSearchLookUpDodavatel.ParentObject = Nothing
        Me.BSearchLookUpDodavatel.Properties.AllowMouseWheel = False
        Me.BSearchLookUpDodavatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpDodavatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpDodavatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpDodavatel.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpDodavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpDodavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpDodavatel.Properties.NullText = resources.GetString("BSearchLookUpDodavatel.Properties.NullText")
        Me.BSearchLookUpDodavatel.Properties.PopupView = Me.GridView2
        Me.BSearchLookUpDodavatel.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpDodavatel.View = Nothing
        Me.BSearchLookUpDodavatel.VypniEditTlacitka = False
        Me.BSearchLookUpDodavatel.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpDodavatel.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumVyradenia
        '
        resources.ApplyResources(Me.BDateEditDatumVyradenia, "BDateEditDatumVyradenia")
        Me.BDateEditDatumVyradenia.EnterIndex = 0
        Me.BDateEditDatumVyradenia.EnterMoveNextControl = True
        Me.BDateEditDatumVyradenia.EnterStop = False
        Me.BDateEditDatumVyradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyradenia.Name = "BDateEditDatumVyradenia"
        Me.BDateEditDatumVyradenia.NoUpAndDown = True
        Me.BDateEditDatumVyradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVyradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVyradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVyradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumVyradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVyradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVyradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyradenia.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditKodZaradenia
        '
        Me.BLookUpEditKodZaradenia.DajLenPrezeranie = False
        Me.BLookUpEditKodZaradenia.DetailMember = Nothing
        Me.BLookUpEditKodZaradenia.EditValueObject = Nothing
        Me.BLookUpEditKodZaradenia.EnterIndex = 0
        Me.BLookUpEditKodZaradenia.EnterStop = False
        Me.BLookUpEditKodZaradenia.Funkcie = Nothing
        Me.BLookUpEditKodZaradenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKodZaradenia, "BLookUpEditKodZaradenia")
        Me.BLookUpEditKodZaradenia.Name = "BLookUpEditKodZaradenia"
        Me.BLookUpEditKodZaradenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKodZaradenia.NoUpAndDown = True
        Me.BLookUpEditKodZaradenia.ParentObject = Nothing
        Me.BLookUpEditKodZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKodZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKodZaradenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKodZaradenia.VypniEditTlacitka = False
        Me.BLookUpEditKodZaradenia.VypniGridTlacitko = False
        Me.BLookUpEditKodZaradenia.VypniNovy = False
        Me.BLookUpEditKodZaradenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditKodVyradenia
        '
        Me.BLookUpEditKodVyradenia.DajLenPrezeranie = False
        Me.BLookUpEditKodVyradenia.DetailMember = Nothing
        Me.BLookUpEditKodVyradenia.EditValueObject = Nothing
        Me.BLookUpEditKodVyradenia.EnterIndex = 0
        Me.BLookUpEditKodVyradenia.EnterStop = False
        Me.BLookUpEditKodVyradenia.Funkcie = Nothing
        Me.BLookUpEditKodVyradenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKodVyradenia, "BLookUpEditKodVyradenia")
        Me.BLookUpEditKodVyradenia.Name = "BLookUpEditKodVyradenia"
        Me.BLookUpEditKodVyradenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKodVyradenia.NoUpAndDown = True
        Me.BLookUpEditKodVyradenia.ParentObject = Nothing
        Me.BLookUpEditKodVyradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKodVyradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKodVyradenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKodVyradenia.VypniEditTlacitka = False
        Me.BLookUpEditKodVyradenia.VypniGridTlacitko = False
        Me.BLookUpEditKodVyradenia.VypniNovy = False
        Me.BLookUpEditKodVyradenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditZodpovedny
        '
        Me.BLookUpEditZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditZodpovedny.DetailMember = Nothing
        Me.BLookUpEditZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditZodpovedny.EnterIndex = 0
        Me.BLookUpEditZodpovedny.EnterStop = False
        Me.BLookUpEditZodpovedny.Funkcie = Nothing
        Me.BLookUpEditZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZodpovedny, "BLookUpEditZodpovedny")
        Me.BLookUpEditZodpovedny.Name = "BLookUpEditZodpovedny"
        Me.BLookUpEditZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZodpovedny.NoUpAndDown = True
        Me.BLookUpEditZodpovedny.ParentObject = Nothing
        Me.BLookUpEditZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZodpovedny.VypniEditTlacitka = False
        Me.BLookUpEditZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditZodpovedny.VypniNovy = False
        Me.BLookUpEditZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUmiestnenie
        '
        Me.BLookUpEditUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditUmiestnenie.EnterIndex = 0
        Me.BLookUpEditUmiestnenie.EnterStop = False
        Me.BLookUpEditUmiestnenie.Funkcie = Nothing
        Me.BLookUpEditUmiestnenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUmiestnenie, "BLookUpEditUmiestnenie")
        Me.BLookUpEditUmiestnenie.Name = "BLookUpEditUmiestnenie"
        Me.BLookUpEditUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUmiestnenie.NoUpAndDown = True
        Me.BLookUpEditUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUmiestnenie.VypniEditTlacitka = False
        Me.BLookUpEditUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditUmiestnenie.VypniNovy = False
        Me.BLookUpEditUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDruh
        '
        Me.BLookUpEditDruh.DajLenPrezeranie = False
        Me.BLookUpEditDruh.EditValueObject = Nothing
        Me.BLookUpEditDruh.EnterIndex = 0
        Me.BLookUpEditDruh.EnterStop = False
        Me.BLookUpEditDruh.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDruh, "BLookUpEditDruh")
        Me.BLookUpEditDruh.Name = "BLookUpEditDruh"
        Me.BLookUpEditDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruh.NoUpAndDown = True
        Me.BLookUpEditDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruh.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemEvidencneCislo, Me.LayoutControlItemNazovPohybu, Me.LayoutControlItemVyrobneCislo, Me.LayoutControlItemDruhPohybu, Me.LayoutControlItemVyrobca, Me.LayoutControlItemKrajina, Me.LayoutControlItemDodavatel, Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.LayoutControlIRokVyroby, Me.BEmptySpaceItem3, Me.BEmptySpaceItem2, Me.LayoutControlItemZodpovedny, Me.EmptySpaceItem1, Me.LayNadobudaciaHodnota, Me.LayoutControlIKusy, Me.LayoutDatumZaradenia, Me.LayoutControlItemKodZaradenia, Me.LayoutDatumVyradenia, Me.LayoutControlItemKodVyradenia, Me.EmptySpaceItem2, Me.LayoutControlItemTypPopis, Me.LayoutControlItemHS, Me.EmptySpaceItem4, Me.LayoutControlItemUmiestnenie, Me.BLayoutControlItemDruh, Me.BLayoutControlItem3, Me.BLayoutControlItemKategoria1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(632, 478)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemEvidencneCislo
        '
        Me.LayoutControlItemEvidencneCislo.Control = Me.BCalcEditEvidencneCislo
        resources.ApplyResources(Me.LayoutControlItemEvidencneCislo, "LayoutControlItemEvidencneCislo")
        Me.LayoutControlItemEvidencneCislo.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemEvidencneCislo.Name = "LayoutControlItemEvidencneCislo"
        Me.LayoutControlItemEvidencneCislo.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItemEvidencneCislo.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemNazovPohybu
        '
        Me.LayoutControlItemNazovPohybu.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItemNazovPohybu, "LayoutControlItemNazovPohybu")
        Me.LayoutControlItemNazovPohybu.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItemNazovPohybu.Name = "LayoutControlItemNazovPohybu"
        Me.LayoutControlItemNazovPohybu.Size = New System.Drawing.Size(612, 24)
        Me.LayoutControlItemNazovPohybu.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemVyrobneCislo
        '
        Me.LayoutControlItemVyrobneCislo.Control = Me.BTextEditVyrobneCislo
        resources.ApplyResources(Me.LayoutControlItemVyrobneCislo, "LayoutControlItemVyrobneCislo")
        Me.LayoutControlItemVyrobneCislo.Location = New System.Drawing.Point(0, 212)
        Me.LayoutControlItemVyrobneCislo.Name = "LayoutControlItemVyrobneCislo"
        Me.LayoutControlItemVyrobneCislo.Size = New System.Drawing.Size(273, 24)
        Me.LayoutControlItemVyrobneCislo.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemDruhPohybu
        '
        Me.LayoutControlItemDruhPohybu.Control = Me.BImageComboBoxTypMajetku
        resources.ApplyResources(Me.LayoutControlItemDruhPohybu, "LayoutControlItemDruhPohybu")
        Me.LayoutControlItemDruhPohybu.Location = New System.Drawing.Point(224, 0)
        Me.LayoutControlItemDruhPohybu.Name = "LayoutControlItemDruhPohybu"
        Me.LayoutControlItemDruhPohybu.Size = New System.Drawing.Size(388, 24)
        Me.LayoutControlItemDruhPohybu.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemVyrobca
        '
        Me.LayoutControlItemVyrobca.Control = Me.BTextEditVyrobca
        resources.ApplyResources(Me.LayoutControlItemVyrobca, "LayoutControlItemVyrobca")
        Me.LayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 188)
        Me.LayoutControlItemVyrobca.Name = "LayoutControlItemVyrobca"
        Me.LayoutControlItemVyrobca.Size = New System.Drawing.Size(273, 24)
        Me.LayoutControlItemVyrobca.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemKrajina
        '
        Me.LayoutControlItemKrajina.Control = Me.BLookUpEditXnoKrajina
        resources.ApplyResources(Me.LayoutControlItemKrajina, "LayoutControlItemKrajina")
        Me.LayoutControlItemKrajina.Location = New System.Drawing.Point(283, 188)
        Me.LayoutControlItemKrajina.Name = "LayoutControlItemKrajina"
        Me.LayoutControlItemKrajina.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItemKrajina.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemDodavatel
        '
        Me.LayoutControlItemDodavatel.Control = Me.BSearchLookUpDodavatel
        resources.ApplyResources(Me.LayoutControlItemDodavatel, "LayoutControlItemDodavatel")
        Me.LayoutControlItemDodavatel.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlItemDodavatel.Name = "LayoutControlItemDodavatel"
        Me.LayoutControlItemDodavatel.Size = New System.Drawing.Size(273, 24)
        Me.LayoutControlItemDodavatel.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(214, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 294)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(612, 164)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlIRokVyroby
        '
        Me.LayoutControlIRokVyroby.Control = Me.BCalcEditRokVyroby
        resources.ApplyResources(Me.LayoutControlIRokVyroby, "LayoutControlIRokVyroby")
        Me.LayoutControlIRokVyroby.Location = New System.Drawing.Point(283, 164)
        Me.LayoutControlIRokVyroby.Name = "LayoutControlIRokVyroby"
        Me.LayoutControlIRokVyroby.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlIRokVyroby.TextSize = New System.Drawing.Size(72, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(612, 10)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(273, 140)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 144)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemZodpovedny
        '
        Me.LayoutControlItemZodpovedny.Control = Me.BLookUpEditZodpovedny
        resources.ApplyResources(Me.LayoutControlItemZodpovedny, "LayoutControlItemZodpovedny")
        Me.LayoutControlItemZodpovedny.Location = New System.Drawing.Point(283, 212)
        Me.LayoutControlItemZodpovedny.Name = "LayoutControlItemZodpovedny"
        Me.LayoutControlItemZodpovedny.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItemZodpovedny.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(612, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayNadobudaciaHodnota
        '
        Me.LayNadobudaciaHodnota.Control = Me.BCalcEditNadobudaciaHodnota
        resources.ApplyResources(Me.LayNadobudaciaHodnota, "LayNadobudaciaHodnota")
        Me.LayNadobudaciaHodnota.Location = New System.Drawing.Point(0, 58)
        Me.LayNadobudaciaHodnota.Name = "LayNadobudaciaHodnota"
        Me.LayNadobudaciaHodnota.Size = New System.Drawing.Size(273, 24)
        Me.LayNadobudaciaHodnota.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlIKusy
        '
        Me.LayoutControlIKusy.Control = Me.BCalcEditKusy
        resources.ApplyResources(Me.LayoutControlIKusy, "LayoutControlIKusy")
        Me.LayoutControlIKusy.Location = New System.Drawing.Point(283, 58)
        Me.LayoutControlIKusy.Name = "LayoutControlIKusy"
        Me.LayoutControlIKusy.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlIKusy.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutDatumZaradenia
        '
        Me.LayoutDatumZaradenia.Control = Me.BDateEditDatumZaradenia
        resources.ApplyResources(Me.LayoutDatumZaradenia, "LayoutDatumZaradenia")
        Me.LayoutDatumZaradenia.Location = New System.Drawing.Point(0, 82)
        Me.LayoutDatumZaradenia.Name = "LayoutDatumZaradenia"
        Me.LayoutDatumZaradenia.Size = New System.Drawing.Size(273, 24)
        Me.LayoutDatumZaradenia.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemKodZaradenia
        '
        Me.LayoutControlItemKodZaradenia.Control = Me.BLookUpEditKodZaradenia
        resources.ApplyResources(Me.LayoutControlItemKodZaradenia, "LayoutControlItemKodZaradenia")
        Me.LayoutControlItemKodZaradenia.Location = New System.Drawing.Point(283, 82)
        Me.LayoutControlItemKodZaradenia.Name = "LayoutControlItemKodZaradenia"
        Me.LayoutControlItemKodZaradenia.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItemKodZaradenia.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutDatumVyradenia
        '
        Me.LayoutDatumVyradenia.Control = Me.BDateEditDatumVyradenia
        resources.ApplyResources(Me.LayoutDatumVyradenia, "LayoutDatumVyradenia")
        Me.LayoutDatumVyradenia.Location = New System.Drawing.Point(0, 106)
        Me.LayoutDatumVyradenia.Name = "LayoutDatumVyradenia"
        Me.LayoutDatumVyradenia.Size = New System.Drawing.Size(273, 24)
        Me.LayoutDatumVyradenia.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemKodVyradenia
        '
        Me.LayoutControlItemKodVyradenia.Control = Me.BLookUpEditKodVyradenia
        resources.ApplyResources(Me.LayoutControlItemKodVyradenia, "LayoutControlItemKodVyradenia")
        Me.LayoutControlItemKodVyradenia.Location = New System.Drawing.Point(283, 106)
        Me.LayoutControlItemKodVyradenia.Name = "LayoutControlItemKodVyradenia"
        Me.LayoutControlItemKodVyradenia.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItemKodVyradenia.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(273, 58)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemTypPopis
        '
        Me.LayoutControlItemTypPopis.Control = Me.BTextEditTypPopis
        resources.ApplyResources(Me.LayoutControlItemTypPopis, "LayoutControlItemTypPopis")
        Me.LayoutControlItemTypPopis.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItemTypPopis.Name = "LayoutControlItemTypPopis"
        Me.LayoutControlItemTypPopis.Size = New System.Drawing.Size(273, 24)
        Me.LayoutControlItemTypPopis.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItemHS
        '
        Me.LayoutControlItemHS.Control = Me.BLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItemHS, "LayoutControlItemHS")
        Me.LayoutControlItemHS.Location = New System.Drawing.Point(283, 140)
        Me.LayoutControlItemHS.Name = "LayoutControlItemHS"
        Me.LayoutControlItemHS.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItemHS.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 284)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(612, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemUmiestnenie
        '
        Me.LayoutControlItemUmiestnenie.Control = Me.BLookUpEditUmiestnenie
        resources.ApplyResources(Me.LayoutControlItemUmiestnenie, "LayoutControlItemUmiestnenie")
        Me.LayoutControlItemUmiestnenie.Location = New System.Drawing.Point(283, 236)
        Me.LayoutControlItemUmiestnenie.Name = "LayoutControlItemUmiestnenie"
        Me.LayoutControlItemUmiestnenie.Size = New System.Drawing.Size(329, 24)
        Me.LayoutControlItemUmiestnenie.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemDruh
        '
        Me.BLayoutControlItemDruh.Control = Me.BLookUpEditDruh
        resources.ApplyResources(Me.BLayoutControlItemDruh, "BLayoutControlItemDruh")
        Me.BLayoutControlItemDruh.Location = New System.Drawing.Point(283, 260)
        Me.BLayoutControlItemDruh.Name = "BLayoutControlItemDruh"
        Me.BLayoutControlItemDruh.Size = New System.Drawing.Size(329, 24)
        Me.BLayoutControlItemDruh.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditCisloDokladuText
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 236)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(273, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItemKategoria1
        '
        Me.BLayoutControlItemKategoria1.Control = Me.BLookUpEditXpcKategoria1
        Me.BLayoutControlItemKategoria1.Location = New System.Drawing.Point(0, 260)
        Me.BLayoutControlItemKategoria1.Name = "BLayoutControlItemKategoria1"
        Me.BLayoutControlItemKategoria1.Size = New System.Drawing.Size(273, 24)
        resources.ApplyResources(Me.BLayoutControlItemKategoria1, "BLayoutControlItemKategoria1")
        Me.BLayoutControlItemKategoria1.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'EditOstatnyMajetok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditOstatnyMajetok.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditOstatnyMajetok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcKategoria1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladuText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditEvidencneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTypMajetku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNadobudaciaHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKrajina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpDodavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyradenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKodZaradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKodVyradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemEvidencneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazovPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrobneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKrajina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlIRokVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZodpovedny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayNadobudaciaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlIKusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumZaradenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKodZaradenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumVyradenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKodVyradenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKategoria1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCalcEditEvidencneCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemEvidencneCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemNazovPohybu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditExtCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditHS As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemHS As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxTypMajetku As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemDruhPohybu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditTypPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemTypPopis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditVyrobneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVyrobneCislo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditVyrobca As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVyrobca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditDatumZaradenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutDatumZaradenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditRokVyroby As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlIRokVyroby As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditNadobudaciaHodnota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayNadobudaciaHodnota As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditKusy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlIKusy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXnoKrajina As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemKrajina As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpDodavatel As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemDodavatel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditDatumVyradenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutDatumVyradenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditKodZaradenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemKodZaradenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditKodVyradenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemKodVyradenia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabPoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditZodpovedny As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemZodpovedny As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUmiestnenie As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemUmiestnenie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditDruh As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemDruh As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloDokladuText As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcKategoria1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemKategoria1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
