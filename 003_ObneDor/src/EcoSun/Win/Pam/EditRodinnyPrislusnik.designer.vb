Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditRodinnyPrislusnik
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRodinnyPrislusnik))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditObedyZadarmo = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatumZvyseniaDovolenky = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelEditLabel1 = New ObneDor.Fw.Win.uPanelEditLabel()
        Me.BTextEditRodnePriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditZdravotnePostihnutie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVyzivovanaOsoba = New ObneDor.Fw.Win.bCheckEdit()
        Me.bDateEditDanovyBonusDo = New ObneDor.Fw.Win.bDateEdit()
        Me.bDateEditDanovyBonusOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditDanovyBonus = New ObneDor.Fw.Win.bCheckEdit()
        Me.BEnumGridLookUpEditTypPrislusnika = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditRodneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumNarodenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditPriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditTitulZa = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditTitulPred = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcDanovyBonusOD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcDanovyBonusDO = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciDatumZvyseniaDovolenky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditObedyZadarmo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZvyseniaDovolenky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZvyseniaDovolenky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodnePriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZdravotnePostihnutie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVyzivovanaOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDanovyBonusDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDanovyBonusDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDanovyBonusOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditDanovyBonusOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTypPrislusnika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTitulPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcDanovyBonusOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcDanovyBonusDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDatumZvyseniaDovolenky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditObedyZadarmo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZvyseniaDovolenky)
        Me.BLayoutControl1.Controls.Add(Me.UPanelEditLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRodnePriezvisko)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZdravotnePostihnutie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyzivovanaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditDanovyBonusDo)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditDanovyBonusOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDanovyBonus)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypPrislusnika)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRodneCislo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumNarodenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriezvisko)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMeno)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTitulZa)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTitulPred)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(596, 211, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditObedyZadarmo
        '
        Me.BCheckEditObedyZadarmo.EnterIndex = 0
        Me.BCheckEditObedyZadarmo.EnterStop = False
        Me.BCheckEditObedyZadarmo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditObedyZadarmo, "BCheckEditObedyZadarmo")
        Me.BCheckEditObedyZadarmo.MenuManager = Me.BarManagerEdit
        Me.BCheckEditObedyZadarmo.Name = "BCheckEditObedyZadarmo"
        Me.BCheckEditObedyZadarmo.Properties.Caption = resources.GetString("BCheckEditObedyZadarmo.Properties.Caption")
        Me.BCheckEditObedyZadarmo.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumZvyseniaDovolenky
        '
        resources.ApplyResources(Me.BDateEditDatumZvyseniaDovolenky, "BDateEditDatumZvyseniaDovolenky")
        Me.BDateEditDatumZvyseniaDovolenky.EnterIndex = 0
        Me.BDateEditDatumZvyseniaDovolenky.EnterStop = False
        Me.BDateEditDatumZvyseniaDovolenky.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZvyseniaDovolenky.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumZvyseniaDovolenky.Name = "BDateEditDatumZvyseniaDovolenky"
        Me.BDateEditDatumZvyseniaDovolenky.NoUpAndDown = True
        Me.BDateEditDatumZvyseniaDovolenky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZvyseniaDovolenky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZvyseniaDovolenky.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZvyseniaDovolenky.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZvyseniaDovolenky.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZvyseniaDovolenky.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZvyseniaDovolenky.StyleController = Me.BLayoutControl1
        '
        'UPanelEditLabel1
        '
        resources.ApplyResources(Me.UPanelEditLabel1, "UPanelEditLabel1")
        Me.UPanelEditLabel1.Name = "UPanelEditLabel1"
        '
        'BTextEditRodnePriezvisko
        '
        Me.BTextEditRodnePriezvisko.EnterIndex = 0
        Me.BTextEditRodnePriezvisko.EnterMoveNextControl = True
        Me.BTextEditRodnePriezvisko.EnterStop = False
        Me.BTextEditRodnePriezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRodnePriezvisko, "BTextEditRodnePriezvisko")
        Me.BTextEditRodnePriezvisko.MenuManager = Me.BarManagerEdit
        Me.BTextEditRodnePriezvisko.Name = "BTextEditRodnePriezvisko"
        Me.BTextEditRodnePriezvisko.NoUpAndDown = True
        Me.BTextEditRodnePriezvisko.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRodnePriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRodnePriezvisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditRodnePriezvisko.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZdravotnePostihnutie
        '
        Me.BCheckEditZdravotnePostihnutie.EnterIndex = 0
        Me.BCheckEditZdravotnePostihnutie.EnterMoveNextControl = True
        Me.BCheckEditZdravotnePostihnutie.EnterStop = False
        Me.BCheckEditZdravotnePostihnutie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZdravotnePostihnutie, "BCheckEditZdravotnePostihnutie")
        Me.BCheckEditZdravotnePostihnutie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZdravotnePostihnutie.Name = "BCheckEditZdravotnePostihnutie"
        Me.BCheckEditZdravotnePostihnutie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZdravotnePostihnutie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZdravotnePostihnutie.Properties.Caption = resources.GetString("BCheckEditZdravotnePostihnutie.Properties.Caption")
        Me.BCheckEditZdravotnePostihnutie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyzivovanaOsoba
        '
        Me.BCheckEditVyzivovanaOsoba.EnterIndex = 0
        Me.BCheckEditVyzivovanaOsoba.EnterMoveNextControl = True
        Me.BCheckEditVyzivovanaOsoba.EnterStop = False
        Me.BCheckEditVyzivovanaOsoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyzivovanaOsoba, "BCheckEditVyzivovanaOsoba")
        Me.BCheckEditVyzivovanaOsoba.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyzivovanaOsoba.Name = "BCheckEditVyzivovanaOsoba"
        Me.BCheckEditVyzivovanaOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVyzivovanaOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyzivovanaOsoba.Properties.Caption = resources.GetString("BCheckEditVyzivovanaOsoba.Properties.Caption")
        Me.BCheckEditVyzivovanaOsoba.StyleController = Me.BLayoutControl1
        '
        'bDateEditDanovyBonusDo
        '
        resources.ApplyResources(Me.bDateEditDanovyBonusDo, "bDateEditDanovyBonusDo")
        Me.bDateEditDanovyBonusDo.EnterIndex = 0
        Me.bDateEditDanovyBonusDo.EnterMoveNextControl = True
        Me.bDateEditDanovyBonusDo.EnterStop = False
        Me.bDateEditDanovyBonusDo.HodnotaAutomatickyPamatat = False
        Me.bDateEditDanovyBonusDo.MenuManager = Me.BarManagerEdit
        Me.bDateEditDanovyBonusDo.Name = "bDateEditDanovyBonusDo"
        Me.bDateEditDanovyBonusDo.NoUpAndDown = True
        CType(Me.bDateEditDanovyBonusDo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditDanovyBonusDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditDanovyBonusDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditDanovyBonusDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditDanovyBonusDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditDanovyBonusDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditDanovyBonusDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditDanovyBonusDo.Properties.Mask.EditMask = resources.GetString("bDateEditDanovyBonusDo.Properties.Mask.EditMask")
        Me.bDateEditDanovyBonusDo.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditDanovyBonusDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditDanovyBonusDo.Properties.ShowWeekNumbers = True
        Me.bDateEditDanovyBonusDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditDanovyBonusDo.StyleController = Me.BLayoutControl1
        '
        'bDateEditDanovyBonusOd
        '
        resources.ApplyResources(Me.bDateEditDanovyBonusOd, "bDateEditDanovyBonusOd")
        Me.bDateEditDanovyBonusOd.EnterIndex = 0
        Me.bDateEditDanovyBonusOd.EnterMoveNextControl = True
        Me.bDateEditDanovyBonusOd.EnterStop = False
        Me.bDateEditDanovyBonusOd.HodnotaAutomatickyPamatat = False
        Me.bDateEditDanovyBonusOd.MenuManager = Me.BarManagerEdit
        Me.bDateEditDanovyBonusOd.Name = "bDateEditDanovyBonusOd"
        Me.bDateEditDanovyBonusOd.NoUpAndDown = True
        CType(Me.bDateEditDanovyBonusOd.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEditDanovyBonusOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditDanovyBonusOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditDanovyBonusOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEditDanovyBonusOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEditDanovyBonusOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditDanovyBonusOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditDanovyBonusOd.Properties.Mask.EditMask = resources.GetString("bDateEditDanovyBonusOd.Properties.Mask.EditMask")
        Me.bDateEditDanovyBonusOd.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditDanovyBonusOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditDanovyBonusOd.Properties.ShowWeekNumbers = True
        Me.bDateEditDanovyBonusOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditDanovyBonusOd.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDanovyBonus
        '
        Me.BCheckEditDanovyBonus.EnterIndex = 0
        Me.BCheckEditDanovyBonus.EnterMoveNextControl = True
        Me.BCheckEditDanovyBonus.EnterStop = False
        Me.BCheckEditDanovyBonus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDanovyBonus, "BCheckEditDanovyBonus")
        Me.BCheckEditDanovyBonus.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDanovyBonus.Name = "BCheckEditDanovyBonus"
        Me.BCheckEditDanovyBonus.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDanovyBonus.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDanovyBonus.Properties.Caption = resources.GetString("BCheckEditDanovyBonus.Properties.Caption")
        Me.BCheckEditDanovyBonus.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditTypPrislusnika
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTypPrislusnika, "BEnumGridLookUpEditTypPrislusnika")
        Me.BEnumGridLookUpEditTypPrislusnika.EnterIndex = 0
        Me.BEnumGridLookUpEditTypPrislusnika.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTypPrislusnika.EnterStop = False
        Me.BEnumGridLookUpEditTypPrislusnika.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTypPrislusnika.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditTypPrislusnika.Name = "BEnumGridLookUpEditTypPrislusnika"
        Me.BEnumGridLookUpEditTypPrislusnika.NoUpAndDown = True
        Me.BEnumGridLookUpEditTypPrislusnika.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTypPrislusnika.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTypPrislusnika.Properties.NullText = resources.GetString("BEnumGridLookUpEditTypPrislusnika.Properties.NullText")
        Me.BEnumGridLookUpEditTypPrislusnika.StyleController = Me.BLayoutControl1
        '
        'BTextEditRodneCislo
        '
        Me.BTextEditRodneCislo.EnterIndex = 0
        Me.BTextEditRodneCislo.EnterMoveNextControl = True
        Me.BTextEditRodneCislo.EnterStop = False
        Me.BTextEditRodneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRodneCislo, "BTextEditRodneCislo")
        Me.BTextEditRodneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditRodneCislo.Name = "BTextEditRodneCislo"
        Me.BTextEditRodneCislo.NoUpAndDown = True
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRodneCislo.Properties.Mask.BeepOnError = CType(resources.GetObject("BTextEditRodneCislo.Properties.Mask.BeepOnError"), Boolean)
        Me.BTextEditRodneCislo.Properties.Mask.EditMask = resources.GetString("BTextEditRodneCislo.Properties.Mask.EditMask")
        Me.BTextEditRodneCislo.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditRodneCislo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditRodneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditRodneCislo.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumNarodenia
        '
        resources.ApplyResources(Me.BDateEditDatumNarodenia, "BDateEditDatumNarodenia")
        Me.BDateEditDatumNarodenia.EnterIndex = 0
        Me.BDateEditDatumNarodenia.EnterMoveNextControl = True
        Me.BDateEditDatumNarodenia.EnterStop = False
        Me.BDateEditDatumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNarodenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumNarodenia.Name = "BDateEditDatumNarodenia"
        Me.BDateEditDatumNarodenia.NoUpAndDown = True
        CType(Me.BDateEditDatumNarodenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNarodenia.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNarodenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumNarodenia.Properties.Mask.EditMask")
        Me.BDateEditDatumNarodenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumNarodenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNarodenia.StyleController = Me.BLayoutControl1
        '
        'BTextEditPriezvisko
        '
        Me.BTextEditPriezvisko.EnterIndex = 0
        Me.BTextEditPriezvisko.EnterMoveNextControl = True
        Me.BTextEditPriezvisko.EnterStop = False
        Me.BTextEditPriezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriezvisko, "BTextEditPriezvisko")
        Me.BTextEditPriezvisko.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriezvisko.Name = "BTextEditPriezvisko"
        Me.BTextEditPriezvisko.NoUpAndDown = True
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriezvisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditPriezvisko.StyleController = Me.BLayoutControl1
        '
        'BTextEditMeno
        '
        Me.BTextEditMeno.EnterIndex = 0
        Me.BTextEditMeno.EnterMoveNextControl = True
        Me.BTextEditMeno.EnterStop = False
        Me.BTextEditMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMeno, "BTextEditMeno")
        Me.BTextEditMeno.MenuManager = Me.BarManagerEdit
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditMeno.NoUpAndDown = True
        Me.BTextEditMeno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditMeno.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditTitulZa
        '
        Me.BLookUpEditTitulZa.DajLenPrezeranie = False
        Me.BLookUpEditTitulZa.EditValueObject = Nothing
        Me.BLookUpEditTitulZa.EnterIndex = 0
        Me.BLookUpEditTitulZa.EnterMoveNextControl = True
        Me.BLookUpEditTitulZa.EnterStop = False
        Me.BLookUpEditTitulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTitulZa, "BLookUpEditTitulZa")
        Me.BLookUpEditTitulZa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTitulZa.Name = "BLookUpEditTitulZa"
        Me.BLookUpEditTitulZa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTitulZa.NoUpAndDown = True
        CType(Me.BLookUpEditTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTitulZa.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTitulZa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTitulZa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTitulZa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTitulZa.Properties.NullText = resources.GetString("BLookUpEditTitulZa.Properties.NullText")
        Me.BLookUpEditTitulZa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTitulZa.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTitulPred
        '
        Me.BLookUpEditTitulPred.DajLenPrezeranie = False
        Me.BLookUpEditTitulPred.EditValueObject = Nothing
        Me.BLookUpEditTitulPred.EnterIndex = 0
        Me.BLookUpEditTitulPred.EnterMoveNextControl = True
        Me.BLookUpEditTitulPred.EnterStop = False
        Me.BLookUpEditTitulPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTitulPred, "BLookUpEditTitulPred")
        Me.BLookUpEditTitulPred.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTitulPred.Name = "BLookUpEditTitulPred"
        Me.BLookUpEditTitulPred.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTitulPred.NoUpAndDown = True
        CType(Me.BLookUpEditTitulPred.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTitulPred.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTitulPred.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTitulPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTitulPred.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTitulPred.Properties.NullText = resources.GetString("BLookUpEditTitulPred.Properties.NullText")
        Me.BLookUpEditTitulPred.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTitulPred.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem8, Me.lcDanovyBonusOD, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.lcDanovyBonusDO, Me.EmptySpaceItem5, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.lciDatumZvyseniaDovolenky, Me.BLayoutControlItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(684, 295)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditMeno
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 276)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(684, 19)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditTitulPred
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BEnumGridLookUpEditTypPrislusnika
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 34)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPriezvisko
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(198, 58)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(228, 24)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(47, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditTitulZa
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(198, 82)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditDanovyBonus
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 176)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(401, 23)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'lcDanovyBonusOD
        '
        Me.lcDanovyBonusOD.Control = Me.bDateEditDanovyBonusOd
        resources.ApplyResources(Me.lcDanovyBonusOD, "lcDanovyBonusOD")
        Me.lcDanovyBonusOD.Location = New System.Drawing.Point(0, 199)
        Me.lcDanovyBonusOD.Name = "lcDanovyBonusOD"
        Me.lcDanovyBonusOD.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lcDanovyBonusOD.Size = New System.Drawing.Size(198, 24)
        Me.lcDanovyBonusOD.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditRodnePriezvisko
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(426, 58)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(81, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.UPanelEditLabel1
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(0, 34)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(394, 34)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(684, 34)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(401, 106)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(283, 170)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(240, 34)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(444, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditRodneCislo
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(198, 24)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(54, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumNarodenia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(198, 106)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'lcDanovyBonusDO
        '
        Me.lcDanovyBonusDO.Control = Me.bDateEditDanovyBonusDo
        resources.ApplyResources(Me.lcDanovyBonusDO, "lcDanovyBonusDO")
        Me.lcDanovyBonusDO.Location = New System.Drawing.Point(198, 199)
        Me.lcDanovyBonusDO.Name = "lcDanovyBonusDO"
        Me.lcDanovyBonusDO.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lcDanovyBonusDO.Size = New System.Drawing.Size(203, 24)
        Me.lcDanovyBonusDO.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(401, 82)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(283, 24)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditVyzivovanaOsoba
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 153)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(401, 23)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditZdravotnePostihnutie
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(401, 23)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'lciDatumZvyseniaDovolenky
        '
        Me.lciDatumZvyseniaDovolenky.Control = Me.BDateEditDatumZvyseniaDovolenky
        Me.lciDatumZvyseniaDovolenky.Location = New System.Drawing.Point(0, 252)
        Me.lciDatumZvyseniaDovolenky.Name = "lciDatumZvyseniaDovolenky"
        Me.lciDatumZvyseniaDovolenky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciDatumZvyseniaDovolenky.Size = New System.Drawing.Size(401, 24)
        resources.ApplyResources(Me.lciDatumZvyseniaDovolenky, "lciDatumZvyseniaDovolenky")
        Me.lciDatumZvyseniaDovolenky.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciDatumZvyseniaDovolenky.TextSize = New System.Drawing.Size(285, 20)
        Me.lciDatumZvyseniaDovolenky.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditObedyZadarmo
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 223)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(198, 29)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(198, 223)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(203, 29)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditRodinnyPrislusnik
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditRodinnyPrislusnik.IconOptions.Icon"), System.Drawing.Icon)
        Me.LabelDisplayColumn = "PamKmen.CeleMeno"
        Me.LabelDisplayImage = CType(resources.GetObject("$this.LabelDisplayImage"), System.Drawing.Image)
        Me.Name = "EditRodinnyPrislusnik"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditObedyZadarmo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZvyseniaDovolenky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZvyseniaDovolenky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodnePriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZdravotnePostihnutie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVyzivovanaOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDanovyBonusDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDanovyBonusDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDanovyBonusOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditDanovyBonusOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypPrislusnika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTitulZa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTitulPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcDanovyBonusOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcDanovyBonusDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDatumZvyseniaDovolenky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditTitulZa As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditTitulPred As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPriezvisko As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRodneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatumNarodenia As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEnumGridLookUpEditTypPrislusnika As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDanovyBonus As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents bDateEditDanovyBonusDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents bDateEditDanovyBonusOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents lcDanovyBonusOD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcDanovyBonusDO As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVyzivovanaOsoba As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZdravotnePostihnutie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRodnePriezvisko As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelEditLabel1 As ObneDor.Fw.Win.uPanelEditLabel
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumZvyseniaDovolenky As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents lciDatumZvyseniaDovolenky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditObedyZadarmo As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
