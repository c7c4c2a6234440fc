Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Win

Partial Class EditZamestnanec
    Inherits _frmEditDetail


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZamestnanec))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControlOsoba = New ObneDor.Fw.Win.bLayoutControl()
        Me.BColorPickEditFarba = New ObneDor.Fw.Win.bColorPickEdit()
        Me.BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BTextEditOSC = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXpcStatObcianstvo = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXnoMiestoPodnikania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPriezzSlo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMenozSlo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTag1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoPrechPobyt = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.RtFpanelPoznamka = New ObneDor.Fw.Win.RTFpanel()
        Me.BLookUpTitulZa = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpOslovenie = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditXnoFax = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoAdresa = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoMail = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoMobil = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTelefon = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BSimpleButtonPartner = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelUlohy = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLookUpZodpovedny = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditFunkcia = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumNarodenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditCOP = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRodneCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpFunkcia = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpTitul = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPriezvisko = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelCisla = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelAdresy = New ObneDor.Fw.Win.uPanelGrid()
        Me.BTextEditMeno = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemFax = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMenoZaSlobodna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemPriezZaSlobodna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem30 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.GroupPoznamka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupCisla = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupAdresy = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupHlavna = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup12 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemTelefon = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMobil = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMail = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup10 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemAdresa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlOsoba.SuspendLayout()
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcStatObcianstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMiestoPodnikania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezzSlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMenozSlo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTitulZa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpOslovenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoAdresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMobil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpFunkcia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpTitul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMenoZaSlobodna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPriezZaSlobodna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupAdresy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHlavna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMobil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'LayoutControlOsoba
        '
        Me.LayoutControlOsoba.Controls.Add(Me.BColorPickEditFarba)
        Me.LayoutControlOsoba.Controls.Add(Me.BLayoutControl2)
        Me.LayoutControlOsoba.Controls.Add(Me.BLayoutControl1)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditOSC)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXpcStatObcianstvo)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoMiestoPodnikania)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditPriezzSlo)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditMenozSlo)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditTag1)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoPrechPobyt)
        Me.LayoutControlOsoba.Controls.Add(Me.RtFpanelPoznamka)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpTitulZa)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpOslovenie)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoFax)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoAdresa)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoMail)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoMobil)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpEditXnoTelefon)
        Me.LayoutControlOsoba.Controls.Add(Me.BSimpleButtonPartner)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelUlohy)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpZodpovedny)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditFunkcia)
        Me.LayoutControlOsoba.Controls.Add(Me.BDateEditDatumNarodenia)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditCOP)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditRodneCislo)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpFunkcia)
        Me.LayoutControlOsoba.Controls.Add(Me.BLookUpTitul)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditPriezvisko)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelCisla)
        Me.LayoutControlOsoba.Controls.Add(Me.UPanelAdresy)
        Me.LayoutControlOsoba.Controls.Add(Me.BTextEditMeno)
        resources.ApplyResources(Me.LayoutControlOsoba, "LayoutControlOsoba")
        Me.LayoutControlOsoba.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem29, Me.LayoutControlItemFax, Me.LayoutControlItem19, Me.LayoutControlItemMenoZaSlobodna, Me.LayoutControlItemPriezZaSlobodna, Me.LayoutControlItem30})
        Me.LayoutControlOsoba.LayoutVersion = "4"
        Me.LayoutControlOsoba.Name = "LayoutControlOsoba"
        Me.LayoutControlOsoba.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(534, 549, 250, 350)
        Me.LayoutControlOsoba.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControlOsoba.OptionsView.UseSkinIndents = False
        Me.LayoutControlOsoba.Root = Me.LayoutControlGroup1
        '
        'BColorPickEditFarba
        '
        resources.ApplyResources(Me.BColorPickEditFarba, "BColorPickEditFarba")
        Me.BColorPickEditFarba.MenuManager = Me.BarManagerEdit
        Me.BColorPickEditFarba.Name = "BColorPickEditFarba"
        Me.BColorPickEditFarba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BColorPickEditFarba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BColorPickEditFarba.StyleController = Me.LayoutControlOsoba
        '
        'BLayoutControl2
        '
        resources.ApplyResources(Me.BLayoutControl2, "BLayoutControl2")
        Me.BLayoutControl2.Name = "BLayoutControl2"
        Me.BLayoutControl2.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl2.OptionsView.UseSkinIndents = False
        Me.BLayoutControl2.Root = Me.LayoutControlGroup3
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(659, 12)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'BLayoutControl1
        '
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(1, 20)
        Me.Root.TextVisible = False
        '
        'BTextEditOSC
        '
        Me.BTextEditOSC.EnterMoveNextControl = True
        Me.BTextEditOSC.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOSC, "BTextEditOSC")
        Me.BTextEditOSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditOSC.Name = "BTextEditOSC"
        Me.BTextEditOSC.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOSC.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOSC.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOSC.Properties.ReadOnly = True
        Me.BTextEditOSC.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpEditXpcStatObcianstvo
        '
        Me.BLookUpEditXpcStatObcianstvo.EnterMoveNextControl = True
        Me.BLookUpEditXpcStatObcianstvo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStatObcianstvo, "BLookUpEditXpcStatObcianstvo")
        Me.BLookUpEditXpcStatObcianstvo.Name = "BLookUpEditXpcStatObcianstvo"
        Me.BLookUpEditXpcStatObcianstvo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcStatObcianstvo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXpcStatObcianstvo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXpcStatObcianstvo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcStatObcianstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStatObcianstvo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStatObcianstvo.Properties.NullText = resources.GetString("BLookUpEditXpcStatObcianstvo.Properties.NullText")
        Me.BLookUpEditXpcStatObcianstvo.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXpcStatObcianstvo.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMiestoPodnikania
        '
        Me.BLookUpEditXnoMiestoPodnikania.DetailMember = Nothing
        Me.BLookUpEditXnoMiestoPodnikania.EnterMoveNextControl = True
        Me.BLookUpEditXnoMiestoPodnikania.Funkcie = Nothing
        Me.BLookUpEditXnoMiestoPodnikania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMiestoPodnikania, "BLookUpEditXnoMiestoPodnikania")
        Me.BLookUpEditXnoMiestoPodnikania.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMiestoPodnikania.Name = "BLookUpEditXnoMiestoPodnikania"
        Me.BLookUpEditXnoMiestoPodnikania.ParentObject = Nothing
        Me.BLookUpEditXnoMiestoPodnikania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMiestoPodnikania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMiestoPodnikania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMiestoPodnikania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons6"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons9"), resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons10"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons12"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons13"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons14"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons15"), Integer), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons16"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons17"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons18"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons19"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons20"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons21"), resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons22"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons23"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons24"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons25"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons26"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons27"), Integer), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons28"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons29"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons30"), Boolean), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons31"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons32"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.Buttons33"), resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons34"), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons35"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMiestoPodnikania.Properties.Buttons36"), Boolean))})
        Me.BLookUpEditXnoMiestoPodnikania.Properties.NullText = resources.GetString("BLookUpEditXnoMiestoPodnikania.Properties.NullText")
        Me.BLookUpEditXnoMiestoPodnikania.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoMiestoPodnikania.VypniEditTlacitka = False
        Me.BLookUpEditXnoMiestoPodnikania.VypniGridTlacitko = True
        Me.BLookUpEditXnoMiestoPodnikania.VypniTriBodkyTlacitka = False
        '
        'BTextEditPriezzSlo
        '
        Me.BTextEditPriezzSlo.EnterMoveNextControl = True
        Me.BTextEditPriezzSlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriezzSlo, "BTextEditPriezzSlo")
        Me.BTextEditPriezzSlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditPriezzSlo.Name = "BTextEditPriezzSlo"
        Me.BTextEditPriezzSlo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPriezzSlo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPriezzSlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriezzSlo.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditMenozSlo
        '
        Me.BTextEditMenozSlo.EnterMoveNextControl = True
        Me.BTextEditMenozSlo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMenozSlo, "BTextEditMenozSlo")
        Me.BTextEditMenozSlo.MenuManager = Me.BarManagerEdit
        Me.BTextEditMenozSlo.Name = "BTextEditMenozSlo"
        Me.BTextEditMenozSlo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMenozSlo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMenozSlo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMenozSlo.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditTag1
        '
        Me.BTextEditTag1.EnterMoveNextControl = True
        Me.BTextEditTag1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag1, "BTextEditTag1")
        Me.BTextEditTag1.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag1.Name = "BTextEditTag1"
        Me.BTextEditTag1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTag1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTag1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag1.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpEditXnoPrechPobyt
        '
        Me.BLookUpEditXnoPrechPobyt.DetailMember = Nothing
        Me.BLookUpEditXnoPrechPobyt.EnterMoveNextControl = True
        Me.BLookUpEditXnoPrechPobyt.Funkcie = Nothing
        Me.BLookUpEditXnoPrechPobyt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrechPobyt, "BLookUpEditXnoPrechPobyt")
        Me.BLookUpEditXnoPrechPobyt.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrechPobyt.Name = "BLookUpEditXnoPrechPobyt"
        Me.BLookUpEditXnoPrechPobyt.ParentObject = Nothing
        Me.BLookUpEditXnoPrechPobyt.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPrechPobyt.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoPrechPobyt.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPrechPobyt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoPrechPobyt.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons6"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, resources.GetString("BLookUpEditXnoPrechPobyt.Properties.Buttons9"), resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons10"), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons12"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons13"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoPrechPobyt.Properties.Buttons14"), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons15"), Integer), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons16"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons17"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons18"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons19"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons20"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, resources.GetString("BLookUpEditXnoPrechPobyt.Properties.Buttons21"), resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons22"), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons23"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons24"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons25"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoPrechPobyt.Properties.Buttons26"), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons27"), Integer), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons28"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons29"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons30"), Boolean), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons31"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons32"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject6, resources.GetString("BLookUpEditXnoPrechPobyt.Properties.Buttons33"), resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons34"), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons35"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons36"), Boolean))})
        Me.BLookUpEditXnoPrechPobyt.Properties.NullText = resources.GetString("BLookUpEditXnoPrechPobyt.Properties.NullText")
        Me.BLookUpEditXnoPrechPobyt.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoPrechPobyt.VypniEditTlacitka = False
        Me.BLookUpEditXnoPrechPobyt.VypniGridTlacitko = True
        Me.BLookUpEditXnoPrechPobyt.VypniTriBodkyTlacitka = False
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        '
        'BLookUpTitulZa
        '
        Me.BLookUpTitulZa.EnterMoveNextControl = True
        Me.BLookUpTitulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTitulZa, "BLookUpTitulZa")
        Me.BLookUpTitulZa.MenuManager = Me.BarManagerEdit
        Me.BLookUpTitulZa.Name = "BLookUpTitulZa"
        Me.BLookUpTitulZa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTitulZa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpTitulZa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpTitulZa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTitulZa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTitulZa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTitulZa.Properties.NullText = resources.GetString("BLookUpTitulZa.Properties.NullText")
        Me.BLookUpTitulZa.StyleController = Me.LayoutControlOsoba
        Me.BLookUpTitulZa.VypniTriBodkyTlacitka = False
        '
        'BLookUpOslovenie
        '
        Me.BLookUpOslovenie.EnterMoveNextControl = True
        Me.BLookUpOslovenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpOslovenie, "BLookUpOslovenie")
        Me.BLookUpOslovenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpOslovenie.Name = "BLookUpOslovenie"
        Me.BLookUpOslovenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpOslovenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpOslovenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpOslovenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpOslovenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpOslovenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpOslovenie.Properties.NullText = resources.GetString("BLookUpOslovenie.Properties.NullText")
        Me.BLookUpOslovenie.StyleController = Me.LayoutControlOsoba
        Me.BLookUpOslovenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoFax
        '
        Me.BLookUpEditXnoFax.DetailMember = Nothing
        Me.BLookUpEditXnoFax.EnterMoveNextControl = True
        Me.BLookUpEditXnoFax.Funkcie = Nothing
        Me.BLookUpEditXnoFax.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoFax, "BLookUpEditXnoFax")
        Me.BLookUpEditXnoFax.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoFax.Name = "BLookUpEditXnoFax"
        Me.BLookUpEditXnoFax.ParentObject = Nothing
        Me.BLookUpEditXnoFax.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoFax.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoFax.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoFax.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoFax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoFax.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons6"), Boolean), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject7, resources.GetString("BLookUpEditXnoFax.Properties.Buttons9"), resources.GetObject("BLookUpEditXnoFax.Properties.Buttons10"), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons12"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons13"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoFax.Properties.Buttons14"), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons15"), Integer), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons16"), Boolean), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons17"), Boolean), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons18"), Boolean), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons19"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons20"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject8, resources.GetString("BLookUpEditXnoFax.Properties.Buttons21"), resources.GetObject("BLookUpEditXnoFax.Properties.Buttons22"), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons23"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons24"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons25"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoFax.Properties.Buttons26"), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons27"), Integer), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons28"), Boolean), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons29"), Boolean), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons30"), Boolean), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons31"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons32"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, resources.GetString("BLookUpEditXnoFax.Properties.Buttons33"), resources.GetObject("BLookUpEditXnoFax.Properties.Buttons34"), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons35"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons36"), Boolean))})
        Me.BLookUpEditXnoFax.Properties.NullText = resources.GetString("BLookUpEditXnoFax.Properties.NullText")
        Me.BLookUpEditXnoFax.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoFax.VypniEditTlacitka = False
        Me.BLookUpEditXnoFax.VypniGridTlacitko = True
        Me.BLookUpEditXnoFax.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoAdresa
        '
        Me.BLookUpEditXnoAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoAdresa.EnterMoveNextControl = True
        Me.BLookUpEditXnoAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoAdresa, "BLookUpEditXnoAdresa")
        Me.BLookUpEditXnoAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoAdresa.Name = "BLookUpEditXnoAdresa"
        Me.BLookUpEditXnoAdresa.ParentObject = Nothing
        Me.BLookUpEditXnoAdresa.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoAdresa.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoAdresa.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoAdresa.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons6"), Boolean), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject10, resources.GetString("BLookUpEditXnoAdresa.Properties.Buttons9"), resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons10"), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons12"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons13"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoAdresa.Properties.Buttons14"), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons15"), Integer), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons16"), Boolean), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons17"), Boolean), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons18"), Boolean), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons19"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons20"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject11, resources.GetString("BLookUpEditXnoAdresa.Properties.Buttons21"), resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons22"), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons23"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons24"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons25"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoAdresa.Properties.Buttons26"), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons27"), Integer), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons28"), Boolean), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons29"), Boolean), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons30"), Boolean), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons31"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons32"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject12, resources.GetString("BLookUpEditXnoAdresa.Properties.Buttons33"), resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons34"), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons35"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons36"), Boolean))})
        Me.BLookUpEditXnoAdresa.Properties.NullText = resources.GetString("BLookUpEditXnoAdresa.Properties.NullText")
        Me.BLookUpEditXnoAdresa.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoAdresa.VypniGridTlacitko = True
        Me.BLookUpEditXnoAdresa.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMail
        '
        Me.BLookUpEditXnoMail.DetailMember = Nothing
        Me.BLookUpEditXnoMail.EnterMoveNextControl = True
        Me.BLookUpEditXnoMail.Funkcie = Nothing
        Me.BLookUpEditXnoMail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMail, "BLookUpEditXnoMail")
        Me.BLookUpEditXnoMail.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMail.Name = "BLookUpEditXnoMail"
        Me.BLookUpEditXnoMail.ParentObject = Nothing
        Me.BLookUpEditXnoMail.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMail.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMail.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMail.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMail.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons6"), Boolean), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, resources.GetString("BLookUpEditXnoMail.Properties.Buttons9"), resources.GetObject("BLookUpEditXnoMail.Properties.Buttons10"), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons12"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons13"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMail.Properties.Buttons14"), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons15"), Integer), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons16"), Boolean), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons17"), Boolean), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons18"), Boolean), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons19"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons20"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject14, resources.GetString("BLookUpEditXnoMail.Properties.Buttons21"), resources.GetObject("BLookUpEditXnoMail.Properties.Buttons22"), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons23"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons24"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons25"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMail.Properties.Buttons26"), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons27"), Integer), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons28"), Boolean), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons29"), Boolean), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons30"), Boolean), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons31"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons32"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject15, resources.GetString("BLookUpEditXnoMail.Properties.Buttons33"), resources.GetObject("BLookUpEditXnoMail.Properties.Buttons34"), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons35"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons36"), Boolean))})
        Me.BLookUpEditXnoMail.Properties.NullText = resources.GetString("BLookUpEditXnoMail.Properties.NullText")
        Me.BLookUpEditXnoMail.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoMail.VypniEditTlacitka = False
        Me.BLookUpEditXnoMail.VypniGridTlacitko = True
        Me.BLookUpEditXnoMail.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMobil
        '
        Me.BLookUpEditXnoMobil.DetailMember = Nothing
        Me.BLookUpEditXnoMobil.EnterMoveNextControl = True
        Me.BLookUpEditXnoMobil.Funkcie = Nothing
        Me.BLookUpEditXnoMobil.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMobil, "BLookUpEditXnoMobil")
        Me.BLookUpEditXnoMobil.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMobil.Name = "BLookUpEditXnoMobil"
        Me.BLookUpEditXnoMobil.ParentObject = Nothing
        Me.BLookUpEditXnoMobil.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMobil.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoMobil.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoMobil.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMobil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMobil.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons6"), Boolean), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject16, resources.GetString("BLookUpEditXnoMobil.Properties.Buttons9"), resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons10"), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons12"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons13"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMobil.Properties.Buttons14"), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons15"), Integer), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons16"), Boolean), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons17"), Boolean), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons18"), Boolean), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons19"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons20"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, resources.GetString("BLookUpEditXnoMobil.Properties.Buttons21"), resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons22"), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons23"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons24"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons25"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoMobil.Properties.Buttons26"), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons27"), Integer), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons28"), Boolean), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons29"), Boolean), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons30"), Boolean), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons31"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons32"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject18, resources.GetString("BLookUpEditXnoMobil.Properties.Buttons33"), resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons34"), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons35"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons36"), Boolean))})
        Me.BLookUpEditXnoMobil.Properties.NullText = resources.GetString("BLookUpEditXnoMobil.Properties.NullText")
        Me.BLookUpEditXnoMobil.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoMobil.VypniEditTlacitka = False
        Me.BLookUpEditXnoMobil.VypniGridTlacitko = True
        Me.BLookUpEditXnoMobil.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoTelefon
        '
        Me.BLookUpEditXnoTelefon.DetailMember = Nothing
        Me.BLookUpEditXnoTelefon.EnterMoveNextControl = True
        Me.BLookUpEditXnoTelefon.Funkcie = Nothing
        Me.BLookUpEditXnoTelefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoTelefon, "BLookUpEditXnoTelefon")
        Me.BLookUpEditXnoTelefon.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTelefon.Name = "BLookUpEditXnoTelefon"
        Me.BLookUpEditXnoTelefon.ParentObject = Nothing
        Me.BLookUpEditXnoTelefon.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoTelefon.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoTelefon.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoTelefon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoTelefon.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons6"), Boolean), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject19, resources.GetString("BLookUpEditXnoTelefon.Properties.Buttons9"), resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons10"), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons12"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons13"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoTelefon.Properties.Buttons14"), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons15"), Integer), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons16"), Boolean), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons17"), Boolean), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons18"), Boolean), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons19"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons20"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject20, resources.GetString("BLookUpEditXnoTelefon.Properties.Buttons21"), resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons22"), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons23"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons24"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons25"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoTelefon.Properties.Buttons26"), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons27"), Integer), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons28"), Boolean), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons29"), Boolean), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons30"), Boolean), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons31"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons32"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, resources.GetString("BLookUpEditXnoTelefon.Properties.Buttons33"), resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons34"), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons35"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons36"), Boolean))})
        Me.BLookUpEditXnoTelefon.Properties.NullText = resources.GetString("BLookUpEditXnoTelefon.Properties.NullText")
        Me.BLookUpEditXnoTelefon.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoTelefon.VypniEditTlacitka = False
        Me.BLookUpEditXnoTelefon.VypniGridTlacitko = True
        Me.BLookUpEditXnoTelefon.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonPartner
        '
        resources.ApplyResources(Me.BSimpleButtonPartner, "BSimpleButtonPartner")
        Me.BSimpleButtonPartner.Name = "BSimpleButtonPartner"
        Me.BSimpleButtonPartner.StyleController = Me.LayoutControlOsoba
        '
        'UPanelUlohy
        '
        Me.UPanelUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelUlohy.DataSource = Nothing
        resources.ApplyResources(Me.UPanelUlohy, "UPanelUlohy")
        Me.UPanelUlohy.Name = "UPanelUlohy"
        Me.UPanelUlohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelUlohy.NechcemNacitavatPohlady = False
        Me.UPanelUlohy.NotSaveRestore = False
        Me.UPanelUlohy.oAplikaciaData = Nothing
        Me.UPanelUlohy.oAplikaciaWin = Nothing
        Me.UPanelUlohy.PivotForm = Nothing
        Me.UPanelUlohy.RokVisible = False
        Me.UPanelUlohy.SchovavatTooBar = False
        Me.UPanelUlohy.SchovavatZalozku = False
        Me.UPanelUlohy.Uow = Nothing
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.EnterMoveNextControl = True
        Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpZodpovedny, "BLookUpZodpovedny")
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZodpovedny.Properties.NullText = resources.GetString("BLookUpZodpovedny.Properties.NullText")
        Me.BLookUpZodpovedny.StyleController = Me.LayoutControlOsoba
        Me.BLookUpZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BTextEditFunkcia
        '
        Me.BTextEditFunkcia.EnterMoveNextControl = True
        Me.BTextEditFunkcia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditFunkcia, "BTextEditFunkcia")
        Me.BTextEditFunkcia.Name = "BTextEditFunkcia"
        Me.BTextEditFunkcia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditFunkcia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditFunkcia.StyleController = Me.LayoutControlOsoba
        '
        'BDateEditDatumNarodenia
        '
        resources.ApplyResources(Me.BDateEditDatumNarodenia, "BDateEditDatumNarodenia")
        Me.BDateEditDatumNarodenia.EnterMoveNextControl = True
        Me.BDateEditDatumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNarodenia.Name = "BDateEditDatumNarodenia"
        Me.BDateEditDatumNarodenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumNarodenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumNarodenia.Properties.Mask.EditMask")
        Me.BDateEditDatumNarodenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumNarodenia.Properties.NullDate = New Date(0)
        Me.BDateEditDatumNarodenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumNarodenia.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditCOP
        '
        Me.BTextEditCOP.EnterMoveNextControl = True
        Me.BTextEditCOP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCOP, "BTextEditCOP")
        Me.BTextEditCOP.Name = "BTextEditCOP"
        Me.BTextEditCOP.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCOP.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCOP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCOP.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditRodneCislo
        '
        Me.BTextEditRodneCislo.EnterMoveNextControl = True
        Me.BTextEditRodneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRodneCislo, "BTextEditRodneCislo")
        Me.BTextEditRodneCislo.Name = "BTextEditRodneCislo"
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRodneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRodneCislo.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpFunkcia
        '
        Me.BLookUpFunkcia.EnterMoveNextControl = True
        Me.BLookUpFunkcia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpFunkcia, "BLookUpFunkcia")
        Me.BLookUpFunkcia.Name = "BLookUpFunkcia"
        Me.BLookUpFunkcia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpFunkcia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpFunkcia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpFunkcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpFunkcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpFunkcia.Properties.NullText = resources.GetString("BLookUpFunkcia.Properties.NullText")
        Me.BLookUpFunkcia.StyleController = Me.LayoutControlOsoba
        Me.BLookUpFunkcia.VypniTriBodkyTlacitka = False
        '
        'BLookUpTitul
        '
        Me.BLookUpTitul.EnterMoveNextControl = True
        Me.BLookUpTitul.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTitul, "BLookUpTitul")
        Me.BLookUpTitul.Name = "BLookUpTitul"
        Me.BLookUpTitul.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpTitul.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpTitul.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpTitul.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTitul.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTitul.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTitul.Properties.NullText = resources.GetString("BLookUpTitul.Properties.NullText")
        Me.BLookUpTitul.StyleController = Me.LayoutControlOsoba
        Me.BLookUpTitul.VypniTriBodkyTlacitka = False
        '
        'BTextEditPriezvisko
        '
        Me.BTextEditPriezvisko.EnterMoveNextControl = True
        Me.BTextEditPriezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriezvisko, "BTextEditPriezvisko")
        Me.BTextEditPriezvisko.Name = "BTextEditPriezvisko"
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPriezvisko.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriezvisko.StyleController = Me.LayoutControlOsoba
        '
        'UPanelCisla
        '
        Me.UPanelCisla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelCisla.DataSource = Nothing
        resources.ApplyResources(Me.UPanelCisla, "UPanelCisla")
        Me.UPanelCisla.Name = "UPanelCisla"
        Me.UPanelCisla.NazovPracovnehoPrvku = Nothing
        Me.UPanelCisla.NechcemNacitavatPohlady = False
        Me.UPanelCisla.NotSaveRestore = False
        Me.UPanelCisla.oAplikaciaData = Nothing
        Me.UPanelCisla.oAplikaciaWin = Nothing
        Me.UPanelCisla.PivotForm = Nothing
        Me.UPanelCisla.RokVisible = False
        Me.UPanelCisla.SchovavatTooBar = False
        Me.UPanelCisla.SchovavatZalozku = False
        Me.UPanelCisla.Uow = Nothing
        '
        'UPanelAdresy
        '
        Me.UPanelAdresy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelAdresy.DataSource = Nothing
        resources.ApplyResources(Me.UPanelAdresy, "UPanelAdresy")
        Me.UPanelAdresy.Name = "UPanelAdresy"
        Me.UPanelAdresy.NazovPracovnehoPrvku = Nothing
        Me.UPanelAdresy.NechcemNacitavatPohlady = False
        Me.UPanelAdresy.NotSaveRestore = False
        Me.UPanelAdresy.oAplikaciaData = Nothing
        Me.UPanelAdresy.oAplikaciaWin = Nothing
        Me.UPanelAdresy.PivotForm = Nothing
        Me.UPanelAdresy.RokVisible = False
        Me.UPanelAdresy.SchovavatTooBar = False
        Me.UPanelAdresy.SchovavatZalozku = False
        Me.UPanelAdresy.Uow = Nothing
        '
        'BTextEditMeno
        '
        Me.BTextEditMeno.EnterMoveNextControl = True
        Me.BTextEditMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMeno, "BTextEditMeno")
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditMeno.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMeno.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMeno.StyleController = Me.LayoutControlOsoba
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditTag1
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(441, 32)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(121, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BSimpleButtonPartner
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(225, 60)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(436, 34)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItem29.TextToControlDistance = 5
        '
        'LayoutControlItemFax
        '
        Me.LayoutControlItemFax.Control = Me.BLookUpEditXnoFax
        resources.ApplyResources(Me.LayoutControlItemFax, "LayoutControlItemFax")
        Me.LayoutControlItemFax.Location = New System.Drawing.Point(436, 30)
        Me.LayoutControlItemFax.Name = "LayoutControlItemFax"
        Me.LayoutControlItemFax.Size = New System.Drawing.Size(225, 32)
        Me.LayoutControlItemFax.TextSize = New System.Drawing.Size(107, 13)
        Me.LayoutControlItemFax.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditXnoMiestoPodnikania
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(330, 62)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(331, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItemMenoZaSlobodna
        '
        Me.LayoutControlItemMenoZaSlobodna.Control = Me.BTextEditMenozSlo
        resources.ApplyResources(Me.LayoutControlItemMenoZaSlobodna, "LayoutControlItemMenoZaSlobodna")
        Me.LayoutControlItemMenoZaSlobodna.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItemMenoZaSlobodna.Name = "LayoutControlItemMenoZaSlob"
        Me.LayoutControlItemMenoZaSlobodna.Size = New System.Drawing.Size(669, 30)
        Me.LayoutControlItemMenoZaSlobodna.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItemMenoZaSlobodna.TextToControlDistance = 5
        '
        'LayoutControlItemPriezZaSlobodna
        '
        Me.LayoutControlItemPriezZaSlobodna.Control = Me.BTextEditPriezzSlo
        resources.ApplyResources(Me.LayoutControlItemPriezZaSlobodna, "LayoutControlItemPriezZaSlobodna")
        Me.LayoutControlItemPriezZaSlobodna.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItemPriezZaSlobodna.Name = "LayoutControlItemPriezZaSlobodna"
        Me.LayoutControlItemPriezZaSlobodna.Size = New System.Drawing.Size(669, 30)
        Me.LayoutControlItemPriezZaSlobodna.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItemPriezZaSlobodna.TextToControlDistance = 5
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BLookUpEditXpcStatObcianstvo
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(367, 32)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(148, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem30.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.GroupHlavna, Me.TabbedControlGroup2, Me.LayoutControlItem20})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(671, 457)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 183)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPoznamka
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(669, 250)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPoznamka, Me.GroupCisla, Me.GroupAdresy, Me.LayoutControlGroup2})
        '
        'GroupPoznamka
        '
        Me.GroupPoznamka.CaptionImage = CType(resources.GetObject("GroupPoznamka.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupPoznamka, "GroupPoznamka")
        Me.GroupPoznamka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.GroupPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPoznamka.Name = "GroupPoznamka"
        Me.GroupPoznamka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPoznamka.Size = New System.Drawing.Size(661, 217)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(661, 217)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'GroupCisla
        '
        Me.GroupCisla.CaptionImage = CType(resources.GetObject("GroupCisla.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupCisla, "GroupCisla")
        Me.GroupCisla.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.GroupCisla.Location = New System.Drawing.Point(0, 0)
        Me.GroupCisla.Name = "GroupCisla"
        Me.GroupCisla.OptionsItemText.TextToControlDistance = 5
        Me.GroupCisla.Size = New System.Drawing.Size(661, 217)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.UPanelCisla
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(661, 217)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'GroupAdresy
        '
        Me.GroupAdresy.CaptionImage = CType(resources.GetObject("GroupAdresy.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupAdresy, "GroupAdresy")
        Me.GroupAdresy.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.GroupAdresy.Location = New System.Drawing.Point(0, 0)
        Me.GroupAdresy.Name = "GroupAdresy"
        Me.GroupAdresy.OptionsItemText.TextToControlDistance = 5
        Me.GroupAdresy.Size = New System.Drawing.Size(661, 217)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AllowHotTrack = False
        Me.LayoutControlItem4.Control = Me.UPanelAdresy
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(661, 217)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(661, 217)
        Me.LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelUlohy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(661, 217)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'GroupHlavna
        '
        Me.GroupHlavna.AppearanceGroup.Font = CType(resources.GetObject("GroupHlavna.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupHlavna.AppearanceGroup.Options.UseFont = True
        Me.GroupHlavna.CaptionImage = CType(resources.GetObject("GroupHlavna.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupHlavna, "GroupHlavna")
        Me.GroupHlavna.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem22})
        Me.GroupHlavna.Location = New System.Drawing.Point(0, 0)
        Me.GroupHlavna.Name = "GroupHlavna"
        Me.GroupHlavna.OptionsItemText.TextToControlDistance = 5
        Me.GroupHlavna.Size = New System.Drawing.Size(669, 91)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpTitul
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(163, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(163, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpOslovenie
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(163, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AllowHotTrack = False
        Me.LayoutControlItem1.Control = Me.BTextEditMeno
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(163, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPriezvisko
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(163, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(337, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpTitulZa
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(500, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(163, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditOSC
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(500, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(163, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLayoutControl1
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(489, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(11, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BColorPickEditFarba
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(326, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(163, 30)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem22.TextToControlDistance = 5
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 91)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup12
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(669, 92)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup12, Me.LayoutControlGroup10})
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup12.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup12.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.ExpandButtonVisible = True
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemTelefon, Me.LayoutControlItemMobil, Me.LayoutControlItem21, Me.LayoutControlItem13, Me.LayoutControlItemMail, Me.LayoutControlItem28})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(661, 62)
        '
        'LayoutControlItemTelefon
        '
        Me.LayoutControlItemTelefon.Control = Me.BLookUpEditXnoTelefon
        resources.ApplyResources(Me.LayoutControlItemTelefon, "LayoutControlItemTelefon")
        Me.LayoutControlItemTelefon.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemTelefon.Name = "LayoutControlItemTelefon"
        Me.LayoutControlItemTelefon.Size = New System.Drawing.Size(202, 32)
        Me.LayoutControlItemTelefon.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItemTelefon.TextToControlDistance = 5
        '
        'LayoutControlItemMobil
        '
        Me.LayoutControlItemMobil.Control = Me.BLookUpEditXnoMobil
        resources.ApplyResources(Me.LayoutControlItemMobil, "LayoutControlItemMobil")
        Me.LayoutControlItemMobil.Location = New System.Drawing.Point(202, 30)
        Me.LayoutControlItemMobil.Name = "LayoutControlItemMobil"
        Me.LayoutControlItemMobil.Size = New System.Drawing.Size(215, 32)
        Me.LayoutControlItemMobil.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItemMobil.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditFunkcia
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(202, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpFunkcia
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(202, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(215, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItemMail
        '
        Me.LayoutControlItemMail.Control = Me.BLookUpEditXnoMail
        resources.ApplyResources(Me.LayoutControlItemMail, "LayoutControlItemMail")
        Me.LayoutControlItemMail.Location = New System.Drawing.Point(417, 30)
        Me.LayoutControlItemMail.Name = "LayoutControlItemMail"
        Me.LayoutControlItemMail.Size = New System.Drawing.Size(244, 32)
        Me.LayoutControlItemMail.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItemMail.TextToControlDistance = 5
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BLookUpZodpovedny
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(417, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem28.TextToControlDistance = 5
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup10.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup10.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.ExpandButtonVisible = True
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem14, Me.LayoutControlItem16, Me.LayoutControlItemAdresa, Me.LayoutControlItem18})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(661, 62)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditRodneCislo
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(181, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(244, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BDateEditDatumNarodenia
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(181, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditCOP
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(425, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'LayoutControlItemAdresa
        '
        Me.LayoutControlItemAdresa.Control = Me.BLookUpEditXnoAdresa
        resources.ApplyResources(Me.LayoutControlItemAdresa, "LayoutControlItemAdresa")
        Me.LayoutControlItemAdresa.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemAdresa.Name = "LayoutControlItemAdresa"
        Me.LayoutControlItemAdresa.Size = New System.Drawing.Size(324, 32)
        Me.LayoutControlItemAdresa.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItemAdresa.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLookUpEditXnoPrechPobyt
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(324, 30)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(337, 32)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(60, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLayoutControl2
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 433)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(669, 22)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'LayoutControlItem8
        '
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem1"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(173, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'EditZamestnanec
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlOsoba)
        Me.Name = "EditZamestnanec"
        Me.Opacity = 0R
        Me.Controls.SetChildIndex(Me.LayoutControlOsoba, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlOsoba.ResumeLayout(False)
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcStatObcianstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMiestoPodnikania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezzSlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMenozSlo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTag1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTitulZa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpOslovenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoAdresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMobil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZodpovedny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumNarodenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCOP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpFunkcia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpTitul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPriezvisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMeno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMenoZaSlobodna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPriezZaSlobodna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupAdresy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHlavna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMobil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemAdresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
