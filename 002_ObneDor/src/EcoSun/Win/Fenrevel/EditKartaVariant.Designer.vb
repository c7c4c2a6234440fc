Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditKartaVariant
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKartaVariant))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditKapacita = New ObneDor.Fw.Win.bCalcEdit()
        Me.BButtonEditEAN11 = New ObneDor.Fw.Win.bButtonEditEAN()
        Me.BSimpleButtonKatalog = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKatalogoveCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditPozVSklade = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BLookUpEditPozVSklade2 = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BCalcEditSpodnyLimit = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDoporZasoba = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemPozVSklade2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKatCis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemPozVSklade = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditKapacita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditEAN11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKatalogoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpodnyLimit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoporZasoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKatCis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPozVSklade, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 227)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(474, 44)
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
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKapacita)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditEAN11)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonKatalog)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKatalogoveCislo)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozVSklade)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozVSklade2)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditSpodnyLimit)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditDoporZasoba)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPozVSklade2, Me.BLayoutControlItem3})
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(568, 0, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(474, 203)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditKapacita
        '
        Me.BCalcEditKapacita.EnterIndex = 0
        Me.BCalcEditKapacita.EnterStop = False
        Me.BCalcEditKapacita.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKapacita.Location = New System.Drawing.Point(98, 117)
        Me.BCalcEditKapacita.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKapacita.Name = "BCalcEditKapacita"
        Me.BCalcEditKapacita.NemenitDisabledColor = False
        Me.BCalcEditKapacita.NezobrazovatKalkulacku = True
        Me.BCalcEditKapacita.NezobrazovatNulu = False
        Me.BCalcEditKapacita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditKapacita.Size = New System.Drawing.Size(334, 20)
        Me.BCalcEditKapacita.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKapacita.TabIndex = 47
        Me.BCalcEditKapacita.ZobrazovatNulyZaDesCiarkou = False
        '
        'BButtonEditEAN11
        '
        Me.BButtonEditEAN11.EnterIndex = 0
        Me.BButtonEditEAN11.EnterStop = False
        Me.BButtonEditEAN11.HodnotaAutomatickyPamatat = False
        Me.BButtonEditEAN11.Location = New System.Drawing.Point(98, 60)
        Me.BButtonEditEAN11.Name = "BButtonEditEAN11"
        Me.BButtonEditEAN11.NoUpAndDown = True
        ToolTipTitleItem1.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipTitleItem1.Text = "Ďalšie EAN"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Zoznam ďalších EAN kódov"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BButtonEditEAN11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BButtonEditEAN11.Size = New System.Drawing.Size(124, 20)
        Me.BButtonEditEAN11.StyleController = Me.BLayoutControlMain
        ToolTipTitleItem2.Appearance.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipTitleItem2.Text = "EAN"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Kód sa dopočíta stlačením Ctrl + Num0"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BButtonEditEAN11.SuperTip = SuperToolTip2
        Me.BButtonEditEAN11.TabIndex = 46
        '
        'BSimpleButtonKatalog
        '
        Me.BSimpleButtonKatalog.EnterIndex = 0
        Me.BSimpleButtonKatalog.EnterMoveNextControl = False
        Me.BSimpleButtonKatalog.EnterStop = False
        Me.BSimpleButtonKatalog.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BSimpleButtonKatalog.Location = New System.Drawing.Point(226, 152)
        Me.BSimpleButtonKatalog.Name = "BSimpleButtonKatalog"
        Me.BSimpleButtonKatalog.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKatalog.Size = New System.Drawing.Size(236, 22)
        Me.BSimpleButtonKatalog.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonKatalog.TabIndex = 6
        Me.BSimpleButtonKatalog.Text = "Sumárna karta"
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(98, 36)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(364, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 5
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditKod.Location = New System.Drawing.Point(98, 12)
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.Size = New System.Drawing.Size(124, 20)
        Me.BTextEditKod.StyleController = Me.BLayoutControlMain
        Me.BTextEditKod.TabIndex = 4
        '
        'BTextEditKatalogoveCislo
        '
        Me.BTextEditKatalogoveCislo.EnterIndex = 0
        Me.BTextEditKatalogoveCislo.EnterStop = False
        Me.BTextEditKatalogoveCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditKatalogoveCislo.Location = New System.Drawing.Point(312, 60)
        Me.BTextEditKatalogoveCislo.Name = "BTextEditKatalogoveCislo"
        Me.BTextEditKatalogoveCislo.NoUpAndDown = True
        Me.BTextEditKatalogoveCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditKatalogoveCislo.Size = New System.Drawing.Size(150, 20)
        Me.BTextEditKatalogoveCislo.StyleController = Me.BLayoutControlMain
        Me.BTextEditKatalogoveCislo.TabIndex = 42
        '
        'BLookUpEditPozVSklade
        '
        Me.BLookUpEditPozVSklade.CriteriaIgnorovat = False
        Me.BLookUpEditPozVSklade.DajLenPrezeranie = False
        Me.BLookUpEditPozVSklade.DetailMember = Nothing
        Me.BLookUpEditPozVSklade.EditValueObject = Nothing
        Me.BLookUpEditPozVSklade.EnterIndex = 0
        Me.BLookUpEditPozVSklade.EnterMoveNextControl = True
        Me.BLookUpEditPozVSklade.EnterStop = False
        Me.BLookUpEditPozVSklade.Funkcie = Nothing
        Me.BLookUpEditPozVSklade.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPozVSklade.LinqIFSource = Nothing
        Me.BLookUpEditPozVSklade.Location = New System.Drawing.Point(98, 94)
        Me.BLookUpEditPozVSklade.Name = "BLookUpEditPozVSklade"
        Me.BLookUpEditPozVSklade.NoUpAndDown = True
        Me.BLookUpEditPozVSklade.OknoZVonka = False
        Me.BLookUpEditPozVSklade.ParentObject = Nothing
        Me.BLookUpEditPozVSklade.Properties.AllowMouseWheel = False
        Me.BLookUpEditPozVSklade.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPozVSklade.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPozVSklade.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPozVSklade.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditPozVSklade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditPozVSklade.Properties.NullText = "-"
        Me.BLookUpEditPozVSklade.Size = New System.Drawing.Size(124, 20)
        Me.BLookUpEditPozVSklade.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPozVSklade.TabIndex = 45
        Me.BLookUpEditPozVSklade.View = Nothing
        Me.BLookUpEditPozVSklade.VypniEditTlacitka = False
        Me.BLookUpEditPozVSklade.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPozVSklade.ZapniPictureButtons = False
        '
        'BLookUpEditPozVSklade2
        '
        Me.BLookUpEditPozVSklade2.CriteriaIgnorovat = False
        Me.BLookUpEditPozVSklade2.DajLenPrezeranie = False
        Me.BLookUpEditPozVSklade2.DetailMember = Nothing
        Me.BLookUpEditPozVSklade2.EditValueObject = Nothing
        Me.BLookUpEditPozVSklade2.EnterIndex = 0
        Me.BLookUpEditPozVSklade2.EnterMoveNextControl = True
        Me.BLookUpEditPozVSklade2.EnterStop = False
        Me.BLookUpEditPozVSklade2.Funkcie = Nothing
        Me.BLookUpEditPozVSklade2.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPozVSklade2.LinqIFSource = Nothing
        Me.BLookUpEditPozVSklade2.Location = New System.Drawing.Point(107, 117)
        Me.BLookUpEditPozVSklade2.Name = "BLookUpEditPozVSklade2"
        Me.BLookUpEditPozVSklade2.NoUpAndDown = True
        Me.BLookUpEditPozVSklade2.OknoZVonka = False
        Me.BLookUpEditPozVSklade2.ParentObject = Nothing
        Me.BLookUpEditPozVSklade2.Properties.AllowMouseWheel = False
        Me.BLookUpEditPozVSklade2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPozVSklade2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPozVSklade2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPozVSklade2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditPozVSklade2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BLookUpEditPozVSklade2.Properties.NullText = "-"
        Me.BLookUpEditPozVSklade2.Size = New System.Drawing.Size(325, 20)
        Me.BLookUpEditPozVSklade2.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPozVSklade2.TabIndex = 45
        Me.BLookUpEditPozVSklade2.View = Nothing
        Me.BLookUpEditPozVSklade2.VypniEditTlacitka = False
        Me.BLookUpEditPozVSklade2.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPozVSklade2.ZapniPictureButtons = False
        '
        'BCalcEditSpodnyLimit
        '
        Me.BCalcEditSpodnyLimit.EnterIndex = 0
        Me.BCalcEditSpodnyLimit.EnterStop = False
        Me.BCalcEditSpodnyLimit.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSpodnyLimit.Location = New System.Drawing.Point(98, 118)
        Me.BCalcEditSpodnyLimit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BCalcEditSpodnyLimit.Name = "BCalcEditSpodnyLimit"
        Me.BCalcEditSpodnyLimit.NemenitDisabledColor = False
        Me.BCalcEditSpodnyLimit.NezobrazovatKalkulacku = True
        Me.BCalcEditSpodnyLimit.NezobrazovatNulu = False
        Me.BCalcEditSpodnyLimit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditSpodnyLimit.Size = New System.Drawing.Size(124, 20)
        Me.BCalcEditSpodnyLimit.StyleController = Me.BLayoutControlMain
        Me.BCalcEditSpodnyLimit.TabIndex = 10
        Me.BCalcEditSpodnyLimit.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDoporZasoba
        '
        Me.BCalcEditDoporZasoba.EnterIndex = 0
        Me.BCalcEditDoporZasoba.EnterStop = False
        Me.BCalcEditDoporZasoba.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoporZasoba.Location = New System.Drawing.Point(312, 118)
        Me.BCalcEditDoporZasoba.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BCalcEditDoporZasoba.Name = "BCalcEditDoporZasoba"
        Me.BCalcEditDoporZasoba.NemenitDisabledColor = False
        Me.BCalcEditDoporZasoba.NezobrazovatKalkulacku = True
        Me.BCalcEditDoporZasoba.NezobrazovatNulu = False
        Me.BCalcEditDoporZasoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditDoporZasoba.Size = New System.Drawing.Size(150, 20)
        Me.BCalcEditDoporZasoba.StyleController = Me.BLayoutControlMain
        Me.BCalcEditDoporZasoba.TabIndex = 11
        Me.BCalcEditDoporZasoba.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemPozVSklade2
        '
        Me.BLayoutControlItemPozVSklade2.Control = Me.BLookUpEditPozVSklade2
        Me.BLayoutControlItemPozVSklade2.CustomizationFormText = "Pozícia v sklade 2"
        Me.BLayoutControlItemPozVSklade2.Location = New System.Drawing.Point(0, 126)
        Me.BLayoutControlItemPozVSklade2.Name = "BLayoutControlItemPozVSklade2"
        Me.BLayoutControlItemPozVSklade2.Size = New System.Drawing.Size(424, 24)
        Me.BLayoutControlItemPozVSklade2.Text = "Pozícia v sklade 2"
        Me.BLayoutControlItemPozVSklade2.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditKapacita
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 126)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(424, 24)
        Me.BLayoutControlItem3.Text = "Kapacita"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemKod, Me.EmptySpaceItem1, Me.BLayoutControlItemNazov, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.BLayoutControlItem2, Me.LayoutControlItemKatCis, Me.BLayoutControlItemPozVSklade, Me.LayoutControlItem1, Me.BLayoutControlItem1, Me.EmptySpaceItem3, Me.LayoutControlItem2, Me.EmptySpaceItem6})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(474, 203)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemKod
        '
        Me.BLayoutControlItemKod.Control = Me.BTextEditKod
        Me.BLayoutControlItemKod.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemKod.Name = "BLayoutControlItemKod"
        Me.BLayoutControlItemKod.Size = New System.Drawing.Size(214, 24)
        Me.BLayoutControlItemKod.Text = "Kód"
        Me.BLayoutControlItemKod.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(454, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(454, 24)
        Me.BLayoutControlItemNazov.Text = "Názov"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(214, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(240, 24)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 130)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(454, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 140)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(214, 26)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BButtonEditEAN11
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(214, 24)
        Me.BLayoutControlItem2.Text = "EAN"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItemKatCis
        '
        Me.LayoutControlItemKatCis.Control = Me.BTextEditKatalogoveCislo
        Me.LayoutControlItemKatCis.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemKatCis.CustomizationFormText = "Kat.číslo"
        Me.LayoutControlItemKatCis.Location = New System.Drawing.Point(214, 48)
        Me.LayoutControlItemKatCis.Name = "LayoutControlItemKatCis"
        Me.LayoutControlItemKatCis.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItemKatCis.Text = "Kat.číslo"
        Me.LayoutControlItemKatCis.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItemPozVSklade
        '
        Me.BLayoutControlItemPozVSklade.Control = Me.BLookUpEditPozVSklade
        Me.BLayoutControlItemPozVSklade.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemPozVSklade.CustomizationFormText = "Pozicia v sklade"
        Me.BLayoutControlItemPozVSklade.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItemPozVSklade.Name = "BLayoutControlItemPozVSklade"
        Me.BLayoutControlItemPozVSklade.Size = New System.Drawing.Size(214, 24)
        Me.BLayoutControlItemPozVSklade.Text = "Pozícia v sklade"
        Me.BLayoutControlItemPozVSklade.TextSize = New System.Drawing.Size(74, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditSpodnyLimit
        Me.LayoutControlItem1.CustomizationFormText = "Spodný limit"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem1.Text = "Spodný limit"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonKatalog
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(214, 140)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(240, 26)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(214, 82)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(240, 24)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditDoporZasoba
        Me.LayoutControlItem2.CustomizationFormText = "Dop.zásoba"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(214, 106)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Dop.zásoba"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 166)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(454, 17)
        '
        'EditKartaVariant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 271)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditKartaVariant"
        Me.Text = "Variant"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditKapacita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditEAN11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKatalogoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpodnyLimit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoporZasoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKatCis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPozVSklade, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BTextEditKod As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemKod As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonKatalog As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BButtonEditEAN11 As Fw.Win.bButtonEditEAN
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKatalogoveCislo As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKatCis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditPozVSklade As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLayoutControlItemPozVSklade As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditPozVSklade2 As Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLayoutControlItemPozVSklade2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKapacita As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSpodnyLimit As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDoporZasoba As Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
