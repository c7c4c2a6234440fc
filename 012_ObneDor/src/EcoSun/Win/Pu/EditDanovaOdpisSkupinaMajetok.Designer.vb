Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDanovaOdpisSkupinaMajetok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDanovaOdpisSkupinaMajetok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditExtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditDobaOdpisovania = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditRovnomerneV1roku = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRovnomerneVDalsichRokoch = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRovnomerneZvysenaCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZrychleneV1roku = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZrychleneVDalsichRokoch = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditZrychleneZvysenaCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatumPlatnosti = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayRovnomerne1rok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayRovnomerneDalsieRoky = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayRovnomerneZvysenaCena = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayZrychleneV1roku = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayZrychleneDalsieRoky = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayZrychleneZvysenaCena = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutDatumPlatnosti = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDobaOdpisovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRovnomerneV1roku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRovnomerneVDalsichRokoch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRovnomerneZvysenaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZrychleneV1roku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZrychleneVDalsichRokoch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZrychleneZvysenaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPlatnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayRovnomerne1rok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayRovnomerneDalsieRoky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayRovnomerneZvysenaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayZrychleneV1roku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayZrychleneDalsieRoky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayZrychleneZvysenaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutDatumPlatnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDobaOdpisovania)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRovnomerneV1roku)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRovnomerneVDalsichRokoch)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRovnomerneZvysenaCena)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZrychleneV1roku)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZrychleneVDalsichRokoch)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZrychleneZvysenaCena)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPlatnosti)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayRovnomerne1rok, Me.LayZrychleneV1roku, Me.LayRovnomerneDalsieRoky, Me.LayZrychleneDalsieRoky, Me.LayRovnomerneZvysenaCena, Me.LayZrychleneZvysenaCena})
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
        'BCalcEditDobaOdpisovania
        '
        Me.BCalcEditDobaOdpisovania.EnterIndex = 0
        Me.BCalcEditDobaOdpisovania.EnterMoveNextControl = True
        Me.BCalcEditDobaOdpisovania.EnterStop = False
        Me.BCalcEditDobaOdpisovania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDobaOdpisovania, "BCalcEditDobaOdpisovania")
        Me.BCalcEditDobaOdpisovania.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDobaOdpisovania.Name = "BCalcEditDobaOdpisovania"
        Me.BCalcEditDobaOdpisovania.NemenitDisabledColor = False
        Me.BCalcEditDobaOdpisovania.NezobrazovatKalkulacku = True
        Me.BCalcEditDobaOdpisovania.NezobrazovatNulu = False
        Me.BCalcEditDobaOdpisovania.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditDobaOdpisovania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditDobaOdpisovania.StyleController = Me.BLayoutControl1
        Me.BCalcEditDobaOdpisovania.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BCalcEditRovnomerneV1roku
        '
        Me.BCalcEditRovnomerneV1roku.EnterIndex = 0
        Me.BCalcEditRovnomerneV1roku.EnterMoveNextControl = True
        Me.BCalcEditRovnomerneV1roku.EnterStop = False
        Me.BCalcEditRovnomerneV1roku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRovnomerneV1roku, "BCalcEditRovnomerneV1roku")
        Me.BCalcEditRovnomerneV1roku.Name = "BCalcEditRovnomerneV1roku"
        Me.BCalcEditRovnomerneV1roku.NemenitDisabledColor = False
        Me.BCalcEditRovnomerneV1roku.NezobrazovatKalkulacku = True
        Me.BCalcEditRovnomerneV1roku.NezobrazovatNulu = False
        Me.BCalcEditRovnomerneV1roku.StyleController = Me.BLayoutControl1
        Me.BCalcEditRovnomerneV1roku.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRovnomerneVDalsichRokoch
        '
        Me.BCalcEditRovnomerneVDalsichRokoch.EnterIndex = 0
        Me.BCalcEditRovnomerneVDalsichRokoch.EnterMoveNextControl = True
        Me.BCalcEditRovnomerneVDalsichRokoch.EnterStop = False
        Me.BCalcEditRovnomerneVDalsichRokoch.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRovnomerneVDalsichRokoch, "BCalcEditRovnomerneVDalsichRokoch")
        Me.BCalcEditRovnomerneVDalsichRokoch.Name = "BCalcEditRovnomerneVDalsichRokoch"
        Me.BCalcEditRovnomerneVDalsichRokoch.NemenitDisabledColor = False
        Me.BCalcEditRovnomerneVDalsichRokoch.NezobrazovatKalkulacku = True
        Me.BCalcEditRovnomerneVDalsichRokoch.NezobrazovatNulu = False
        Me.BCalcEditRovnomerneVDalsichRokoch.StyleController = Me.BLayoutControl1
        Me.BCalcEditRovnomerneVDalsichRokoch.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRovnomerneZvysenaCena
        '
        Me.BCalcEditRovnomerneZvysenaCena.EnterIndex = 0
        Me.BCalcEditRovnomerneZvysenaCena.EnterMoveNextControl = True
        Me.BCalcEditRovnomerneZvysenaCena.EnterStop = False
        Me.BCalcEditRovnomerneZvysenaCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRovnomerneZvysenaCena, "BCalcEditRovnomerneZvysenaCena")
        Me.BCalcEditRovnomerneZvysenaCena.Name = "BCalcEditRovnomerneZvysenaCena"
        Me.BCalcEditRovnomerneZvysenaCena.NemenitDisabledColor = False
        Me.BCalcEditRovnomerneZvysenaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditRovnomerneZvysenaCena.NezobrazovatNulu = False
        Me.BCalcEditRovnomerneZvysenaCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditRovnomerneZvysenaCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZrychleneV1roku
        '
        Me.BCalcEditZrychleneV1roku.EnterIndex = 0
        Me.BCalcEditZrychleneV1roku.EnterMoveNextControl = True
        Me.BCalcEditZrychleneV1roku.EnterStop = False
        Me.BCalcEditZrychleneV1roku.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZrychleneV1roku, "BCalcEditZrychleneV1roku")
        Me.BCalcEditZrychleneV1roku.Name = "BCalcEditZrychleneV1roku"
        Me.BCalcEditZrychleneV1roku.NemenitDisabledColor = False
        Me.BCalcEditZrychleneV1roku.NezobrazovatKalkulacku = True
        Me.BCalcEditZrychleneV1roku.NezobrazovatNulu = False
        Me.BCalcEditZrychleneV1roku.StyleController = Me.BLayoutControl1
        Me.BCalcEditZrychleneV1roku.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZrychleneVDalsichRokoch
        '
        Me.BCalcEditZrychleneVDalsichRokoch.EnterIndex = 0
        Me.BCalcEditZrychleneVDalsichRokoch.EnterMoveNextControl = True
        Me.BCalcEditZrychleneVDalsichRokoch.EnterStop = False
        Me.BCalcEditZrychleneVDalsichRokoch.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZrychleneVDalsichRokoch, "BCalcEditZrychleneVDalsichRokoch")
        Me.BCalcEditZrychleneVDalsichRokoch.Name = "BCalcEditZrychleneVDalsichRokoch"
        Me.BCalcEditZrychleneVDalsichRokoch.NemenitDisabledColor = False
        Me.BCalcEditZrychleneVDalsichRokoch.NezobrazovatKalkulacku = True
        Me.BCalcEditZrychleneVDalsichRokoch.NezobrazovatNulu = False
        Me.BCalcEditZrychleneVDalsichRokoch.StyleController = Me.BLayoutControl1
        Me.BCalcEditZrychleneVDalsichRokoch.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZrychleneZvysenaCena
        '
        Me.BCalcEditZrychleneZvysenaCena.EnterIndex = 0
        Me.BCalcEditZrychleneZvysenaCena.EnterMoveNextControl = True
        Me.BCalcEditZrychleneZvysenaCena.EnterStop = False
        Me.BCalcEditZrychleneZvysenaCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZrychleneZvysenaCena, "BCalcEditZrychleneZvysenaCena")
        Me.BCalcEditZrychleneZvysenaCena.Name = "BCalcEditZrychleneZvysenaCena"
        Me.BCalcEditZrychleneZvysenaCena.NemenitDisabledColor = False
        Me.BCalcEditZrychleneZvysenaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditZrychleneZvysenaCena.NezobrazovatNulu = False
        Me.BCalcEditZrychleneZvysenaCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditZrychleneZvysenaCena.ZobrazovatNulyZaDesCiarkou = False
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.BEmptySpaceItem4, Me.LayoutDatumPlatnosti, Me.EmptySpaceItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(408, 120)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(196, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayRovnomerne1rok
        '
        Me.LayRovnomerne1rok.Control = Me.BCalcEditRovnomerneV1roku
        resources.ApplyResources(Me.LayRovnomerne1rok, "LayRovnomerne1rok")
        Me.LayRovnomerne1rok.Location = New System.Drawing.Point(0, 58)
        Me.LayRovnomerne1rok.Name = "LayRovnomerne1rok"
        Me.LayRovnomerne1rok.Size = New System.Drawing.Size(227, 24)
        Me.LayRovnomerne1rok.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayRovnomerneDalsieRoky
        '
        Me.LayRovnomerneDalsieRoky.Control = Me.BCalcEditRovnomerneVDalsichRokoch
        resources.ApplyResources(Me.LayRovnomerneDalsieRoky, "LayRovnomerneDalsieRoky")
        Me.LayRovnomerneDalsieRoky.Location = New System.Drawing.Point(0, 58)
        Me.LayRovnomerneDalsieRoky.Name = "LayRovnomerneDalsieRoky"
        Me.LayRovnomerneDalsieRoky.Size = New System.Drawing.Size(227, 24)
        Me.LayRovnomerneDalsieRoky.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayRovnomerneZvysenaCena
        '
        Me.LayRovnomerneZvysenaCena.Control = Me.BCalcEditRovnomerneZvysenaCena
        resources.ApplyResources(Me.LayRovnomerneZvysenaCena, "LayRovnomerneZvysenaCena")
        Me.LayRovnomerneZvysenaCena.Location = New System.Drawing.Point(0, 58)
        Me.LayRovnomerneZvysenaCena.Name = "LayRovnomerneZvysenaCena"
        Me.LayRovnomerneZvysenaCena.Size = New System.Drawing.Size(227, 24)
        Me.LayRovnomerneZvysenaCena.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayZrychleneV1roku
        '
        Me.LayZrychleneV1roku.Control = Me.BCalcEditZrychleneV1roku
        resources.ApplyResources(Me.LayZrychleneV1roku, "LayZrychleneV1roku")
        Me.LayZrychleneV1roku.Location = New System.Drawing.Point(237, 58)
        Me.LayZrychleneV1roku.Name = "LayZrychleneV1roku"
        Me.LayZrychleneV1roku.Size = New System.Drawing.Size(213, 24)
        Me.LayZrychleneV1roku.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayZrychleneDalsieRoky
        '
        Me.LayZrychleneDalsieRoky.Control = Me.BCalcEditZrychleneVDalsichRokoch
        resources.ApplyResources(Me.LayZrychleneDalsieRoky, "LayZrychleneDalsieRoky")
        Me.LayZrychleneDalsieRoky.Location = New System.Drawing.Point(237, 58)
        Me.LayZrychleneDalsieRoky.Name = "LayZrychleneDalsieRoky"
        Me.LayZrychleneDalsieRoky.Size = New System.Drawing.Size(213, 24)
        Me.LayZrychleneDalsieRoky.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayZrychleneZvysenaCena
        '
        Me.LayZrychleneZvysenaCena.Control = Me.BCalcEditZrychleneZvysenaCena
        resources.ApplyResources(Me.LayZrychleneZvysenaCena, "LayZrychleneZvysenaCena")
        Me.LayZrychleneZvysenaCena.Location = New System.Drawing.Point(10, 58)
        Me.LayZrychleneZvysenaCena.Name = "LayZrychleneZvysenaCena"
        Me.LayZrychleneZvysenaCena.Size = New System.Drawing.Size(440, 24)
        Me.LayZrychleneZvysenaCena.TextSize = New System.Drawing.Size(85, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditDobaOdpisovania
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(206, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(182, 24)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(206, 24)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(182, 24)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutDatumPlatnosti
        '
        Me.LayoutDatumPlatnosti.Control = Me.BDateEditDatumPlatnosti
        resources.ApplyResources(Me.LayoutDatumPlatnosti, "LayoutDatumPlatnosti")
        Me.LayoutDatumPlatnosti.Location = New System.Drawing.Point(0, 24)
        Me.LayoutDatumPlatnosti.Name = "LayoutDatumPlatnosti"
        Me.LayoutDatumPlatnosti.Size = New System.Drawing.Size(196, 24)
        Me.LayoutDatumPlatnosti.TextSize = New System.Drawing.Size(37, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(196, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(388, 52)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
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
        'EditDanovaOdpisSkupinaMajetok
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditDanovaOdpisSkupinaMajetok.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditDanovaOdpisSkupinaMajetok"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDobaOdpisovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRovnomerneV1roku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRovnomerneVDalsichRokoch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRovnomerneZvysenaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZrychleneV1roku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZrychleneVDalsichRokoch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZrychleneZvysenaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlatnosti.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPlatnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayRovnomerne1rok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayRovnomerneDalsieRoky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayRovnomerneZvysenaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayZrychleneV1roku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayZrychleneDalsieRoky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayZrychleneZvysenaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutDatumPlatnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditDobaOdpisovania As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditExtCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRovnomerneV1roku As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditRovnomerneVDalsichRokoch As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayRovnomerne1rok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayRovnomerneDalsieRoky As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditRovnomerneZvysenaCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayRovnomerneZvysenaCena As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditZrychleneV1roku As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayZrychleneV1roku As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditZrychleneVDalsichRokoch As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayZrychleneDalsieRoky As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditZrychleneZvysenaCena As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayZrychleneZvysenaCena As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BDateEditDatumPlatnosti As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutDatumPlatnosti As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
