Namespace EcoSun.Win.Pam
Partial Class ViewPoistne
    Inherits ObneDor.Fw.Win.bXtraForm

    'Poznámka: Nasledovná procedúra je vyžadovaná dizajnérom Windows Forms
    'Pre jej úpravu použite dizajnér systému Windows Forms.  
    'Nepoužívajte editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        BLayoutControl1 = New Fw.Win.bLayoutControl()
        BLabel1 = New Fw.Win.bLabel()
        BTextEditVymZakOSPZamnec = New Fw.Win.bTextEdit()
        BTextEditPoistneOspZamnec = New Fw.Win.bTextEdit()
        UPanelGridViewPoistne1 = New uPanelGridViewPoistne()
        BTextEditSpoluZamestnavatel = New Fw.Win.bTextEdit()
        BTextEditSpoluZamestnanec = New Fw.Win.bTextEdit()
        BSimpleButtonZatvor = New Fw.Win.bSimpleButton()
        BTextEditVymZakRezZamtel = New Fw.Win.bTextEdit()
        BTextEditPoistneRezZamtel = New Fw.Win.bTextEdit()
        BTextEditPoistneGarZamtel = New Fw.Win.bTextEdit()
        BTextEditVymZakGarZamtel = New Fw.Win.bTextEdit()
        BTextEditPoistneUraZamtel = New Fw.Win.bTextEdit()
        BTextEditVymZakUraZamtel = New Fw.Win.bTextEdit()
        BTextEditVymZakPvnZamtel = New Fw.Win.bTextEdit()
        BTextEditPoistnePvnZamnec = New Fw.Win.bTextEdit()
        BTextEditVymZakPvnZamnec = New Fw.Win.bTextEdit()
        BTextEditPoistnePvnZamtel = New Fw.Win.bTextEdit()
        BTextEditVymZakStaZamnec = New Fw.Win.bTextEdit()
        BTextEditPoistneStaZamnec = New Fw.Win.bTextEdit()
        BTextEditPoistneStaZamtel = New Fw.Win.bTextEdit()
        BTextEditVymZakInvZamnec = New Fw.Win.bTextEdit()
        BTextEditPoistneInvZamnec = New Fw.Win.bTextEdit()
        BTextEditPoistneInvZamtel = New Fw.Win.bTextEdit()
        BTextEditVymZakInvZamtel = New Fw.Win.bTextEdit()
        BTextEditVymZakStaZamtel = New Fw.Win.bTextEdit()
        BTextEditPoistneNemZamtel = New Fw.Win.bTextEdit()
        BTextEditPoistneNemZamnec = New Fw.Win.bTextEdit()
        BTextEditVymZakNemZamnec = New Fw.Win.bTextEdit()
        BTextEditVymZakNemZamtel = New Fw.Win.bTextEdit()
        BTextEditPoistneZdrZamtel = New Fw.Win.bTextEdit()
        BTextEditVymZakZdrZamnec = New Fw.Win.bTextEdit()
        BTextEditVymZakZdrZamtel = New Fw.Win.bTextEdit()
        BTextEditPoistneZdrZamnec = New Fw.Win.bTextEdit()
        BTextEditPoistnePfpZamtel = New Fw.Win.bTextEdit()
        BTextEditVymZakPfpZamtel = New Fw.Win.bTextEdit()
        BTextEditDopocetDoMinPreZPZnec = New Fw.Win.bTextEdit()
        LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        LayoutControlItem22 = New Fw.Win.bLayoutControlItem()
        EmptySpaceItem9 = New Fw.Win.bEmptySpaceItem()
        TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        LayoutControlGroup2 = New Fw.Win.bLayoutControlGroup()
        EmptySpaceItem5 = New Fw.Win.bEmptySpaceItem()
        LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem19 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem15 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem12 = New Fw.Win.bLayoutControlItem()
        EmptySpaceItem10 = New Fw.Win.bEmptySpaceItem()
        EmptySpaceItem11 = New Fw.Win.bEmptySpaceItem()
        EmptySpaceItem12 = New Fw.Win.bEmptySpaceItem()
        LayoutControlItem26 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem16 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem13 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem18 = New Fw.Win.bLayoutControlItem()
        EmptySpaceItem6 = New Fw.Win.bEmptySpaceItem()
        EmptySpaceItem7 = New Fw.Win.bEmptySpaceItem()
        EmptySpaceItem8 = New Fw.Win.bEmptySpaceItem()
        EmptySpaceItem13 = New Fw.Win.bEmptySpaceItem()
        LayoutControlItem27 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem29 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem28 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem24 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem17 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem11 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem14 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem8 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem10 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem20 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem21 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem25 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem32 = New Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New Fw.Win.bEmptySpaceItem()
        SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem5 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem9 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem10 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem11 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem12 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem13 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem14 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem15 = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItem16 = New DevExpress.XtraLayout.SimpleLabelItem()
        BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        SimpleLabelItem17 = New DevExpress.XtraLayout.SimpleLabelItem()
        EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        SimpleLabelItem18 = New DevExpress.XtraLayout.SimpleLabelItem()
        LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        LayoutControlItem23 = New Fw.Win.bLayoutControlItem()
        LayoutControlGroupPoMesiacoch = New Fw.Win.bLayoutControlGroup()
        LayoutControlItem30 = New Fw.Win.bLayoutControlItem()
        EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BTextEditVymZakOSPZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneOspZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditSpoluZamestnavatel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditSpoluZamestnanec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakRezZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneRezZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneGarZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakGarZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneUraZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakUraZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakPvnZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistnePvnZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakPvnZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistnePvnZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakStaZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneStaZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneStaZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakInvZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneInvZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneInvZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakInvZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakStaZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneNemZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneNemZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakNemZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakNemZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneZdrZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakZdrZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakZdrZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistneZdrZamnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditPoistnePfpZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditVymZakPfpZamtel.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BTextEditDopocetDoMinPreZPZnec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem22, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(TabbedControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup2, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem19, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem26, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem18, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem27, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem29, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem28, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem24, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem20, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem21, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem25, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem32, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem5, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem6, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem8, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem9, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem10, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem11, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem12, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem13, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem15, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem16, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem17, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem2, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItem18, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem33, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem34, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem14, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem23, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroupPoMesiacoch, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem30, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        BLayoutControl1.Controls.Add(BLabel1)
        BLayoutControl1.Controls.Add(BTextEditVymZakOSPZamnec)
        BLayoutControl1.Controls.Add(BTextEditPoistneOspZamnec)
        BLayoutControl1.Controls.Add(UPanelGridViewPoistne1)
        BLayoutControl1.Controls.Add(BTextEditSpoluZamestnavatel)
        BLayoutControl1.Controls.Add(BTextEditSpoluZamestnanec)
        BLayoutControl1.Controls.Add(BSimpleButtonZatvor)
        BLayoutControl1.Controls.Add(BTextEditVymZakRezZamtel)
        BLayoutControl1.Controls.Add(BTextEditPoistneRezZamtel)
        BLayoutControl1.Controls.Add(BTextEditPoistneGarZamtel)
        BLayoutControl1.Controls.Add(BTextEditVymZakGarZamtel)
        BLayoutControl1.Controls.Add(BTextEditPoistneUraZamtel)
        BLayoutControl1.Controls.Add(BTextEditVymZakUraZamtel)
        BLayoutControl1.Controls.Add(BTextEditVymZakPvnZamtel)
        BLayoutControl1.Controls.Add(BTextEditPoistnePvnZamnec)
        BLayoutControl1.Controls.Add(BTextEditVymZakPvnZamnec)
        BLayoutControl1.Controls.Add(BTextEditPoistnePvnZamtel)
        BLayoutControl1.Controls.Add(BTextEditVymZakStaZamnec)
        BLayoutControl1.Controls.Add(BTextEditPoistneStaZamnec)
        BLayoutControl1.Controls.Add(BTextEditPoistneStaZamtel)
        BLayoutControl1.Controls.Add(BTextEditVymZakInvZamnec)
        BLayoutControl1.Controls.Add(BTextEditPoistneInvZamnec)
        BLayoutControl1.Controls.Add(BTextEditPoistneInvZamtel)
        BLayoutControl1.Controls.Add(BTextEditVymZakInvZamtel)
        BLayoutControl1.Controls.Add(BTextEditVymZakStaZamtel)
        BLayoutControl1.Controls.Add(BTextEditPoistneNemZamtel)
        BLayoutControl1.Controls.Add(BTextEditPoistneNemZamnec)
        BLayoutControl1.Controls.Add(BTextEditVymZakNemZamnec)
        BLayoutControl1.Controls.Add(BTextEditVymZakNemZamtel)
        BLayoutControl1.Controls.Add(BTextEditPoistneZdrZamtel)
        BLayoutControl1.Controls.Add(BTextEditVymZakZdrZamnec)
        BLayoutControl1.Controls.Add(BTextEditVymZakZdrZamtel)
        BLayoutControl1.Controls.Add(BTextEditPoistneZdrZamnec)
        BLayoutControl1.Controls.Add(BTextEditPoistnePfpZamtel)
        BLayoutControl1.Controls.Add(BTextEditVymZakPfpZamtel)
        BLayoutControl1.Controls.Add(BTextEditDopocetDoMinPreZPZnec)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.LayoutVersion = "5"
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(2156, 288, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New Size(757, 420)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        BLabel1.ImeMode = ImeMode.NoControl
        BLabel1.Location = New Point(4, 99)
        BLabel1.Name = "BLabel1"
        BLabel1.Size = New Size(156, 22)
        BLabel1.TabIndex = 61
        BLabel1.Text = "Dopočet do min. ZP"
        BLabel1.TextAlign = ContentAlignment.MiddleLeft
        BTextEditVymZakOSPZamnec.Enabled = False
        BTextEditVymZakOSPZamnec.EnterIndex = 0
        BTextEditVymZakOSPZamnec.EnterMoveNextControl = True
        BTextEditVymZakOSPZamnec.EnterStop = False
        BTextEditVymZakOSPZamnec.HodnotaAutomatickyPamatat = False
        BTextEditVymZakOSPZamnec.Location = New Point(315, 255)
        BTextEditVymZakOSPZamnec.Name = "BTextEditVymZakOSPZamnec"
        BTextEditVymZakOSPZamnec.NoUpAndDown = True
        BTextEditVymZakOSPZamnec.Properties.Appearance.Options.UseTextOptions = True
        BTextEditVymZakOSPZamnec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditVymZakOSPZamnec.Properties.AppearanceDisabled.ForeColor = Color.Black
        BTextEditVymZakOSPZamnec.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditVymZakOSPZamnec.Properties.AppearanceDisabled.Options.UseTextOptions = True
        BTextEditVymZakOSPZamnec.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditVymZakOSPZamnec.Properties.AppearanceFocused.Options.UseTextOptions = True
        BTextEditVymZakOSPZamnec.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditVymZakOSPZamnec.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        BTextEditVymZakOSPZamnec.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditVymZakOSPZamnec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        BTextEditVymZakOSPZamnec.Properties.DisplayFormat.FormatString = "n2"
        BTextEditVymZakOSPZamnec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BTextEditVymZakOSPZamnec.Properties.ReadOnly = True
        BTextEditVymZakOSPZamnec.ReadOnlyKeepNormalColors = True
        BTextEditVymZakOSPZamnec.Size = New Size(138, 22)
        BTextEditVymZakOSPZamnec.StyleController = BLayoutControl1
        BTextEditVymZakOSPZamnec.TabIndex = 59
        BTextEditPoistneOspZamnec.Enabled = False
        BTextEditPoistneOspZamnec.EnterIndex = 0
        BTextEditPoistneOspZamnec.EnterMoveNextControl = True
        BTextEditPoistneOspZamnec.EnterStop = False
        BTextEditPoistneOspZamnec.HodnotaAutomatickyPamatat = False
        BTextEditPoistneOspZamnec.Location = New Point(170, 255)
        BTextEditPoistneOspZamnec.Name = "BTextEditPoistneOspZamnec"
        BTextEditPoistneOspZamnec.NoUpAndDown = True
        BTextEditPoistneOspZamnec.Properties.Appearance.Options.UseTextOptions = True
        BTextEditPoistneOspZamnec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneOspZamnec.Properties.AppearanceDisabled.ForeColor = Color.Black
        BTextEditPoistneOspZamnec.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditPoistneOspZamnec.Properties.AppearanceDisabled.Options.UseTextOptions = True
        BTextEditPoistneOspZamnec.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneOspZamnec.Properties.AppearanceFocused.Options.UseTextOptions = True
        BTextEditPoistneOspZamnec.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneOspZamnec.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        BTextEditPoistneOspZamnec.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneOspZamnec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        BTextEditPoistneOspZamnec.Properties.DisplayFormat.FormatString = "n2"
        BTextEditPoistneOspZamnec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BTextEditPoistneOspZamnec.Properties.ReadOnly = True
        BTextEditPoistneOspZamnec.ReadOnlyKeepNormalColors = True
        BTextEditPoistneOspZamnec.Size = New Size(135, 22)
        BTextEditPoistneOspZamnec.StyleController = BLayoutControl1
        BTextEditPoistneOspZamnec.TabIndex = 58
        UPanelGridViewPoistne1.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridViewPoistne1.BarBackgroundColor = Color.Transparent
        UPanelGridViewPoistne1.ChangeColumnsDict = Nothing
        UPanelGridViewPoistne1.DataObjectType = Nothing
        UPanelGridViewPoistne1.DataSource = Nothing
        UPanelGridViewPoistne1.DataTypeCollection = Nothing
        UPanelGridViewPoistne1.DC_Postfix = ""
        UPanelGridViewPoistne1.ExportImport = False
        UPanelGridViewPoistne1.filteringUIContext = Nothing
        UPanelGridViewPoistne1.FormatColumnsDict = Nothing
        UPanelGridViewPoistne1.GridID = Nothing
        UPanelGridViewPoistne1.GridStatusBar = 0
        UPanelGridViewPoistne1.IsLinqDatasource = False
        UPanelGridViewPoistne1.jePrezeraciMod = False
        UPanelGridViewPoistne1.KontrolovatChybneSumare = False
        UPanelGridViewPoistne1.LinqIFSource = Nothing
        UPanelGridViewPoistne1.Location = New Point(7, 30)
        UPanelGridViewPoistne1.Margin = New Padding(4)
        UPanelGridViewPoistne1.MaSumary = False
        UPanelGridViewPoistne1.NahradnyTypPreTlacak = Nothing
        UPanelGridViewPoistne1.Name = "UPanelGridViewPoistne1"
        UPanelGridViewPoistne1.NazovPracovnehoPrvku = Nothing
        UPanelGridViewPoistne1.NechcemNacitavatPohlady = False
        UPanelGridViewPoistne1.NechcemSpravuFiltrov = False
        UPanelGridViewPoistne1.NedavatMesiacDoTextu = False
        UPanelGridViewPoistne1.NotSaveRestore = False
        UPanelGridViewPoistne1.oAplikaciaData = Nothing
        UPanelGridViewPoistne1.oAplikaciaWin = Nothing
        UPanelGridViewPoistne1.ObdobiePanelu = Nothing
        UPanelGridViewPoistne1.Oid = ""
        UPanelGridViewPoistne1.oStlpceHelper = Nothing
        CType(UPanelGridViewPoistne1, Fw.Win.bPanelData).ParentPanel = Nothing
        UPanelGridViewPoistne1.PivotForm = Nothing
        UPanelGridViewPoistne1.PomObjectType = Nothing
        UPanelGridViewPoistne1.PovolDragDropNaPaneli = False
        UPanelGridViewPoistne1.PriamaTlac = False
        UPanelGridViewPoistne1.QuickSearchEnabled = False
        UPanelGridViewPoistne1.RiadkovaEditacia = False
        UPanelGridViewPoistne1.RokVisible = False
        UPanelGridViewPoistne1.SchovavatTooBar = False
        UPanelGridViewPoistne1.SchovavatZalozku = False
        UPanelGridViewPoistne1.Size = New Size(743, 348)
        UPanelGridViewPoistne1.SpravcaRozlozeni = Nothing
        UPanelGridViewPoistne1.StlpcePostFix = Nothing
        UPanelGridViewPoistne1.StlpcePostFixPivot = Nothing
        UPanelGridViewPoistne1.TabIndex = 57
        UPanelGridViewPoistne1.Uow = Nothing
        UPanelGridViewPoistne1.UseQuickSearch = True
        UPanelGridViewPoistne1.ZakazKopia = False
        UPanelGridViewPoistne1.ZobrazitBarNadpis = True
        BTextEditSpoluZamestnavatel.Enabled = False
        BTextEditSpoluZamestnavatel.EnterIndex = 0
        BTextEditSpoluZamestnavatel.EnterMoveNextControl = True
        BTextEditSpoluZamestnavatel.EnterStop = False
        BTextEditSpoluZamestnavatel.HodnotaAutomatickyPamatat = False
        BTextEditSpoluZamestnavatel.Location = New Point(463, 359)
        BTextEditSpoluZamestnavatel.Name = "BTextEditSpoluZamestnavatel"
        BTextEditSpoluZamestnavatel.NoUpAndDown = True
        BTextEditSpoluZamestnavatel.Properties.Appearance.Options.UseTextOptions = True
        BTextEditSpoluZamestnavatel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditSpoluZamestnavatel.Properties.AppearanceDisabled.ForeColor = Color.Black
        BTextEditSpoluZamestnavatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditSpoluZamestnavatel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        BTextEditSpoluZamestnavatel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditSpoluZamestnavatel.Properties.AppearanceFocused.Options.UseTextOptions = True
        BTextEditSpoluZamestnavatel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditSpoluZamestnavatel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        BTextEditSpoluZamestnavatel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditSpoluZamestnavatel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        BTextEditSpoluZamestnavatel.Properties.DisplayFormat.FormatString = "n2"
        BTextEditSpoluZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BTextEditSpoluZamestnavatel.Properties.ReadOnly = True
        BTextEditSpoluZamestnavatel.ReadOnlyKeepNormalColors = True
        BTextEditSpoluZamestnavatel.Size = New Size(137, 22)
        BTextEditSpoluZamestnavatel.StyleController = BLayoutControl1
        BTextEditSpoluZamestnavatel.TabIndex = 56
        BTextEditSpoluZamestnanec.Enabled = False
        BTextEditSpoluZamestnanec.EnterIndex = 0
        BTextEditSpoluZamestnanec.EnterMoveNextControl = True
        BTextEditSpoluZamestnanec.EnterStop = False
        BTextEditSpoluZamestnanec.HodnotaAutomatickyPamatat = False
        BTextEditSpoluZamestnanec.Location = New Point(170, 359)
        BTextEditSpoluZamestnanec.Name = "BTextEditSpoluZamestnanec"
        BTextEditSpoluZamestnanec.NoUpAndDown = True
        BTextEditSpoluZamestnanec.Properties.Appearance.Options.UseTextOptions = True
        BTextEditSpoluZamestnanec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditSpoluZamestnanec.Properties.AppearanceDisabled.ForeColor = Color.Black
        BTextEditSpoluZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditSpoluZamestnanec.Properties.AppearanceDisabled.Options.UseTextOptions = True
        BTextEditSpoluZamestnanec.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditSpoluZamestnanec.Properties.AppearanceFocused.Options.UseTextOptions = True
        BTextEditSpoluZamestnanec.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditSpoluZamestnanec.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        BTextEditSpoluZamestnanec.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditSpoluZamestnanec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        BTextEditSpoluZamestnanec.Properties.DisplayFormat.FormatString = "n2"
        BTextEditSpoluZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BTextEditSpoluZamestnanec.Properties.ReadOnly = True
        BTextEditSpoluZamestnanec.ReadOnlyKeepNormalColors = True
        BTextEditSpoluZamestnanec.Size = New Size(135, 22)
        BTextEditSpoluZamestnanec.StyleController = BLayoutControl1
        BTextEditSpoluZamestnanec.TabIndex = 55
        BSimpleButtonZatvor.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        BSimpleButtonZatvor.EnterIndex = 0
        BSimpleButtonZatvor.EnterMoveNextControl = False
        BSimpleButtonZatvor.EnterStop = False
        BSimpleButtonZatvor.Location = New Point(312, 390)
        BSimpleButtonZatvor.Name = "BSimpleButtonZatvor"
        BSimpleButtonZatvor.PaintDisabledAsEnabled = False
        BSimpleButtonZatvor.Size = New Size(71, 22)
        BSimpleButtonZatvor.StyleController = BLayoutControl1
        BSimpleButtonZatvor.TabIndex = 1
        BSimpleButtonZatvor.Text = "&Koniec"
        BTextEditVymZakRezZamtel.Enabled = False
        BTextEditVymZakRezZamtel.EnterIndex = 0
        BTextEditVymZakRezZamtel.EnterMoveNextControl = True
        BTextEditVymZakRezZamtel.EnterStop = False
        BTextEditVymZakRezZamtel.HodnotaAutomatickyPamatat = False
        BTextEditVymZakRezZamtel.Location = New Point(610, 333)
        BTextEditVymZakRezZamtel.Name = "BTextEditVymZakRezZamtel"
        BTextEditVymZakRezZamtel.NoUpAndDown = True
        BTextEditVymZakRezZamtel.Properties.Appearance.Options.UseTextOptions = True
        BTextEditVymZakRezZamtel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditVymZakRezZamtel.Properties.AppearanceDisabled.ForeColor = Color.Black
        BTextEditVymZakRezZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditVymZakRezZamtel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        BTextEditVymZakRezZamtel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditVymZakRezZamtel.Properties.AppearanceFocused.Options.UseTextOptions = True
        BTextEditVymZakRezZamtel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditVymZakRezZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        BTextEditVymZakRezZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditVymZakRezZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        BTextEditVymZakRezZamtel.Properties.DisplayFormat.FormatString = "n2"
        BTextEditVymZakRezZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BTextEditVymZakRezZamtel.Properties.ReadOnly = True
        BTextEditVymZakRezZamtel.ReadOnlyKeepNormalColors = True
        BTextEditVymZakRezZamtel.Size = New Size(140, 22)
        BTextEditVymZakRezZamtel.StyleController = BLayoutControl1
        BTextEditVymZakRezZamtel.TabIndex = 24
        BTextEditPoistneRezZamtel.Enabled = False
        BTextEditPoistneRezZamtel.EnterIndex = 0
        BTextEditPoistneRezZamtel.EnterMoveNextControl = True
        BTextEditPoistneRezZamtel.EnterStop = False
        BTextEditPoistneRezZamtel.HodnotaAutomatickyPamatat = False
        BTextEditPoistneRezZamtel.Location = New Point(463, 333)
        BTextEditPoistneRezZamtel.Name = "BTextEditPoistneRezZamtel"
        BTextEditPoistneRezZamtel.NoUpAndDown = True
        BTextEditPoistneRezZamtel.Properties.Appearance.Options.UseTextOptions = True
        BTextEditPoistneRezZamtel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneRezZamtel.Properties.AppearanceDisabled.ForeColor = Color.Black
        BTextEditPoistneRezZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditPoistneRezZamtel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        BTextEditPoistneRezZamtel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneRezZamtel.Properties.AppearanceFocused.Options.UseTextOptions = True
        BTextEditPoistneRezZamtel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneRezZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        BTextEditPoistneRezZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneRezZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        BTextEditPoistneRezZamtel.Properties.DisplayFormat.FormatString = "n2"
        BTextEditPoistneRezZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        BTextEditPoistneRezZamtel.Properties.ReadOnly = True
        BTextEditPoistneRezZamtel.ReadOnlyKeepNormalColors = True
        BTextEditPoistneRezZamtel.Size = New Size(137, 22)
        BTextEditPoistneRezZamtel.StyleController = BLayoutControl1
        BTextEditPoistneRezZamtel.TabIndex = 27
        BTextEditPoistneGarZamtel.Enabled = False
        BTextEditPoistneGarZamtel.EnterIndex = 0
        BTextEditPoistneGarZamtel.EnterMoveNextControl = True
        BTextEditPoistneGarZamtel.EnterStop = False
        BTextEditPoistneGarZamtel.HodnotaAutomatickyPamatat = False
        BTextEditPoistneGarZamtel.Location = New Point(463, 307)
        BTextEditPoistneGarZamtel.Name = "BTextEditPoistneGarZamtel"
        BTextEditPoistneGarZamtel.NoUpAndDown = True
        BTextEditPoistneGarZamtel.Properties.Appearance.Options.UseTextOptions = True
        BTextEditPoistneGarZamtel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneGarZamtel.Properties.AppearanceDisabled.ForeColor = Color.Black
        BTextEditPoistneGarZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        BTextEditPoistneGarZamtel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        BTextEditPoistneGarZamtel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneGarZamtel.Properties.AppearanceFocused.Options.UseTextOptions = True
        BTextEditPoistneGarZamtel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        BTextEditPoistneGarZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        BTextEditPoistneGarZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
End Namespace
