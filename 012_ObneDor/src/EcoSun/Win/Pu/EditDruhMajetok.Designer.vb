Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDruhMajetok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDruhMajetok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditExtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPolozka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditUcetMajetku = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxTypMajetku = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditKodProdukcie = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpUcetOpravok = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDanovaSkupina = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoUctovnaSkupina = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditDatumPlatnosti = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPolozka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypMajetku = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemKodProdukcie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDanovaSkupina = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemUcetMajetku = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemUctovnaSkupina = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemUcetOpravok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutDatumPlatnosti = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPolozka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetMajetku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTypMajetku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodProdukcie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpUcetOpravok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDanovaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUctovnaSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPlatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPolozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypMajetku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKodProdukcie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDanovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetMajetku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUctovnaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcetOpravok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumPlatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExtCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPolozka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetMajetku)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTypMajetku)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodProdukcie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpUcetOpravok)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDanovaSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUctovnaSkupina)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPlatnosti)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(146, 390, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
        'BTextEditPolozka
        '
        Me.BTextEditPolozka.EnterIndex = 0
        Me.BTextEditPolozka.EnterMoveNextControl = True
        Me.BTextEditPolozka.EnterStop = False
        Me.BTextEditPolozka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPolozka, "BTextEditPolozka")
        Me.BTextEditPolozka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPolozka.Name = "BTextEditPolozka"
        Me.BTextEditPolozka.NoUpAndDown = True
        Me.BTextEditPolozka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPolozka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPolozka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPolozka.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditUcetMajetku
        '
        Me.BLookUpEditUcetMajetku.DajLenPrezeranie = False
        Me.BLookUpEditUcetMajetku.DetailMember = Nothing
        Me.BLookUpEditUcetMajetku.EditValueObject = Nothing
        Me.BLookUpEditUcetMajetku.EnterIndex = 0
        Me.BLookUpEditUcetMajetku.EnterStop = False
        Me.BLookUpEditUcetMajetku.Funkcie = Nothing
        Me.BLookUpEditUcetMajetku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcetMajetku, "BLookUpEditUcetMajetku")
        Me.BLookUpEditUcetMajetku.Name = "BLookUpEditUcetMajetku"
        Me.BLookUpEditUcetMajetku.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetMajetku.NoUpAndDown = True
        Me.BLookUpEditUcetMajetku.ParentObject = Nothing
        Me.BLookUpEditUcetMajetku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcetMajetku.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcetMajetku.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUcetMajetku.VypniEditTlacitka = False
        Me.BLookUpEditUcetMajetku.VypniGridTlacitko = False
        Me.BLookUpEditUcetMajetku.VypniNovy = False
        Me.BLookUpEditUcetMajetku.VypniTriBodkyTlacitka = False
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
        'BTextEditKodProdukcie
        '
        Me.BTextEditKodProdukcie.EnterIndex = 0
        Me.BTextEditKodProdukcie.EnterMoveNextControl = True
        Me.BTextEditKodProdukcie.EnterStop = False
        Me.BTextEditKodProdukcie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodProdukcie, "BTextEditKodProdukcie")
        Me.BTextEditKodProdukcie.Name = "BTextEditKodProdukcie"
        Me.BTextEditKodProdukcie.NoUpAndDown = True
        Me.BTextEditKodProdukcie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKodProdukcie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKodProdukcie.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodProdukcie.StyleController = Me.BLayoutControl1
        '
        'BLookUpUcetOpravok
        '
        Me.BLookUpUcetOpravok.DajLenPrezeranie = False
        Me.BLookUpUcetOpravok.DetailMember = Nothing
        Me.BLookUpUcetOpravok.EditValueObject = Nothing
        Me.BLookUpUcetOpravok.EnterIndex = 0
        Me.BLookUpUcetOpravok.EnterStop = False
        Me.BLookUpUcetOpravok.Funkcie = Nothing
        Me.BLookUpUcetOpravok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpUcetOpravok, "BLookUpUcetOpravok")
        Me.BLookUpUcetOpravok.Name = "BLookUpUcetOpravok"
        Me.BLookUpUcetOpravok.NoCriteriaAutoHodnota = False
        Me.BLookUpUcetOpravok.NoUpAndDown = True
        Me.BLookUpUcetOpravok.ParentObject = Nothing
        Me.BLookUpUcetOpravok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpUcetOpravok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpUcetOpravok.StyleController = Me.BLayoutControl1
        Me.BLookUpUcetOpravok.VypniEditTlacitka = False
        Me.BLookUpUcetOpravok.VypniGridTlacitko = False
        Me.BLookUpUcetOpravok.VypniNovy = False
        Me.BLookUpUcetOpravok.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDanovaSkupina
        '
        Me.BLookUpEditXnoDanovaSkupina.DajLenPrezeranie = False
        Me.BLookUpEditXnoDanovaSkupina.DetailMember = Nothing
        Me.BLookUpEditXnoDanovaSkupina.EditValueObject = Nothing
        Me.BLookUpEditXnoDanovaSkupina.EnterIndex = 0
        Me.BLookUpEditXnoDanovaSkupina.EnterStop = False
        Me.BLookUpEditXnoDanovaSkupina.Funkcie = Nothing
        Me.BLookUpEditXnoDanovaSkupina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDanovaSkupina, "BLookUpEditXnoDanovaSkupina")
        Me.BLookUpEditXnoDanovaSkupina.Name = "BLookUpEditXnoDanovaSkupina"
        Me.BLookUpEditXnoDanovaSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDanovaSkupina.NoUpAndDown = True
        Me.BLookUpEditXnoDanovaSkupina.ParentObject = Nothing
        Me.BLookUpEditXnoDanovaSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDanovaSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDanovaSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDanovaSkupina.VypniEditTlacitka = False
        Me.BLookUpEditXnoDanovaSkupina.VypniGridTlacitko = False
        Me.BLookUpEditXnoDanovaSkupina.VypniNovy = False
        Me.BLookUpEditXnoDanovaSkupina.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoUctovnaSkupina
        '
        Me.BLookUpEditXnoUctovnaSkupina.DajLenPrezeranie = False
        Me.BLookUpEditXnoUctovnaSkupina.DetailMember = Nothing
        Me.BLookUpEditXnoUctovnaSkupina.EditValueObject = Nothing
        Me.BLookUpEditXnoUctovnaSkupina.EnterIndex = 0
        Me.BLookUpEditXnoUctovnaSkupina.EnterStop = False
        Me.BLookUpEditXnoUctovnaSkupina.Funkcie = Nothing
        Me.BLookUpEditXnoUctovnaSkupina.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUctovnaSkupina, "BLookUpEditXnoUctovnaSkupina")
        Me.BLookUpEditXnoUctovnaSkupina.Name = "BLookUpEditXnoUctovnaSkupina"
        Me.BLookUpEditXnoUctovnaSkupina.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUctovnaSkupina.NoUpAndDown = True
        Me.BLookUpEditXnoUctovnaSkupina.ParentObject = Nothing
        Me.BLookUpEditXnoUctovnaSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUctovnaSkupina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUctovnaSkupina.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUctovnaSkupina.VypniEditTlacitka = False
        Me.BLookUpEditXnoUctovnaSkupina.VypniGridTlacitko = False
        Me.BLookUpEditXnoUctovnaSkupina.VypniNovy = False
        Me.BLookUpEditXnoUctovnaSkupina.VypniTriBodkyTlacitka = False
        '
        'BDateEditDatumPlatnosti
        '
        resources.ApplyResources(Me.BDateEditDatumPlatnosti, "BDateEditDatumPlatnosti")
        Me.BDateEditDatumPlatnosti.EnterIndex = 0
        Me.BDateEditDatumPlatnosti.EnterMoveNextControl = True
        Me.BDateEditDatumPlatnosti.EnterStop = False
        Me.BDateEditDatumPlatnosti.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPlatnosti.Name = "BDateEditDatumPlatnosti"
        Me.BDateEditDatumPlatnosti.NoUpAndDown = True
        Me.BDateEditDatumPlatnosti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumPlatnosti.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumPlatnosti.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumPlatnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPlatnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumPlatnosti.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPlatnosti.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPlatnosti.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPlatnosti.Properties.Mask.EditMask = resources.GetString("BDateEditDatumPlatnosti.Properties.Mask.EditMask")
        Me.BDateEditDatumPlatnosti.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumPlatnosti.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumPlatnosti.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPlatnosti.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPlatnosti.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPolozka, Me.EmptySpaceItem2, Me.LayoutControlItemNazov, Me.LayoutControlItemTypMajetku, Me.LayoutControlItemKodProdukcie, Me.EmptySpaceItem1, Me.BEmptySpaceItem1, Me.LayoutControlItemDanovaSkupina, Me.LayoutControlItemUcetMajetku, Me.LayoutControlItemUctovnaSkupina, Me.LayoutControlItemUcetOpravok, Me.LayoutDatumPlatnosti})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(470, 186)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemPolozka
        '
        Me.LayoutControlItemPolozka.Control = Me.BTextEditPolozka
        resources.ApplyResources(Me.LayoutControlItemPolozka, "LayoutControlItemPolozka")
        Me.LayoutControlItemPolozka.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPolozka.Name = "LayoutControlItemPolozka"
        Me.LayoutControlItemPolozka.Size = New System.Drawing.Size(138, 24)
        Me.LayoutControlItemPolozka.TextSize = New System.Drawing.Size(79, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(276, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(174, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItemNazov, "LayoutControlItemNazov")
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(450, 24)
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItemTypMajetku
        '
        Me.LayoutControlItemTypMajetku.Control = Me.BImageComboBoxTypMajetku
        resources.ApplyResources(Me.LayoutControlItemTypMajetku, "LayoutControlItemTypMajetku")
        Me.LayoutControlItemTypMajetku.Location = New System.Drawing.Point(225, 48)
        Me.LayoutControlItemTypMajetku.Name = "LayoutControlItemTypMajetku"
        Me.LayoutControlItemTypMajetku.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItemTypMajetku.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItemKodProdukcie
        '
        Me.LayoutControlItemKodProdukcie.Control = Me.BTextEditKodProdukcie
        resources.ApplyResources(Me.LayoutControlItemKodProdukcie, "LayoutControlItemKodProdukcie")
        Me.LayoutControlItemKodProdukcie.Location = New System.Drawing.Point(138, 0)
        Me.LayoutControlItemKodProdukcie.Name = "LayoutControlItemKodProdukcie"
        Me.LayoutControlItemKodProdukcie.Size = New System.Drawing.Size(138, 24)
        Me.LayoutControlItemKodProdukcie.TextSize = New System.Drawing.Size(79, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(450, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.BEmptySpaceItem1, "BEmptySpaceItem1")
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 130)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(450, 36)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemDanovaSkupina
        '
        Me.LayoutControlItemDanovaSkupina.Control = Me.BLookUpEditXnoDanovaSkupina
        resources.ApplyResources(Me.LayoutControlItemDanovaSkupina, "LayoutControlItemDanovaSkupina")
        Me.LayoutControlItemDanovaSkupina.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItemDanovaSkupina.Name = "LayoutControlItemDanovaSkupina"
        Me.LayoutControlItemDanovaSkupina.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItemDanovaSkupina.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItemUcetMajetku
        '
        Me.LayoutControlItemUcetMajetku.Control = Me.BLookUpEditUcetMajetku
        resources.ApplyResources(Me.LayoutControlItemUcetMajetku, "LayoutControlItemUcetMajetku")
        Me.LayoutControlItemUcetMajetku.Location = New System.Drawing.Point(225, 82)
        Me.LayoutControlItemUcetMajetku.Name = "LayoutControlItemUcetMajetku"
        Me.LayoutControlItemUcetMajetku.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItemUcetMajetku.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItemUctovnaSkupina
        '
        Me.LayoutControlItemUctovnaSkupina.Control = Me.BLookUpEditXnoUctovnaSkupina
        resources.ApplyResources(Me.LayoutControlItemUctovnaSkupina, "LayoutControlItemUctovnaSkupina")
        Me.LayoutControlItemUctovnaSkupina.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItemUctovnaSkupina.Name = "LayoutControlItemUctovnaSkupina"
        Me.LayoutControlItemUctovnaSkupina.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItemUctovnaSkupina.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItemUcetOpravok
        '
        Me.LayoutControlItemUcetOpravok.Control = Me.BLookUpUcetOpravok
        resources.ApplyResources(Me.LayoutControlItemUcetOpravok, "LayoutControlItemUcetOpravok")
        Me.LayoutControlItemUcetOpravok.Location = New System.Drawing.Point(225, 106)
        Me.LayoutControlItemUcetOpravok.Name = "LayoutControlItemUcetOpravok"
        Me.LayoutControlItemUcetOpravok.Size = New System.Drawing.Size(225, 24)
        Me.LayoutControlItemUcetOpravok.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutDatumPlatnosti
        '
        Me.LayoutDatumPlatnosti.Control = Me.BDateEditDatumPlatnosti
        resources.ApplyResources(Me.LayoutDatumPlatnosti, "LayoutDatumPlatnosti")
        Me.LayoutDatumPlatnosti.Location = New System.Drawing.Point(0, 48)
        Me.LayoutDatumPlatnosti.Name = "LayoutDatumPlatnosti"
        Me.LayoutDatumPlatnosti.Size = New System.Drawing.Size(225, 24)
        Me.LayoutDatumPlatnosti.TextSize = New System.Drawing.Size(79, 13)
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
        'EditDruhMajetok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditDruhMajetok.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditDruhMajetok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetMajetku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTypMajetku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodProdukcie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpUcetOpravok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDanovaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUctovnaSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPolozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypMajetku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKodProdukcie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDanovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetMajetku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUctovnaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcetOpravok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumPlatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPolozka As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPolozka As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditExtCislo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditUcetMajetku As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemUcetMajetku As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BImageComboBoxTypMajetku As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTypMajetku As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditKodProdukcie As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKodProdukcie As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpUcetOpravok As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemUcetOpravok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXnoDanovaSkupina As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemDanovaSkupina As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXnoUctovnaSkupina As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemUctovnaSkupina As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumPlatnosti As Fw.Win.bDateEdit
    Friend WithEvents LayoutDatumPlatnosti As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
