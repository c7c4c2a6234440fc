Namespace EcoSun.Win.Fenrevel
Partial Class FormRozrabkaZalletec
    Inherits bXtraFormEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRozrabkaZalletec))
        Me.bLayoutControlHlavne = New ObneDor.Fw.Win.bLayoutControl()
        Me.BButtonEditPrepinacReadOnlyVahaAktualna = New ObneDor.Fw.Win.bButtonEditPrepinacReadOnly()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.DotykPodskupina = New ObneDor.EcoSun.Win.bDotykSkupina()
        Me.BSimpleButtonVymazatPolozku = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonVytlacitStitok = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BTextEditSarza = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BSimpleButtonZrusitDoklad = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonUlozitDoklad = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BLabel3 = New ObneDor.Fw.Win.bLabel()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelObal3 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelObal2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelObal1 = New ObneDor.Fw.Win.bLabel()
        Me.BSimpleButtonObal3Minus = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonObal3Plus = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonObal2Minus = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonObal2Plus = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonObal1Minus = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonObal1Plus = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonNotSelectableVazenie = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonUlozitPolozku = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.Dotyk = New ObneDor.EcoSun.Win.bDotyk()
        Me.DotykSkupina = New ObneDor.EcoSun.Win.bDotykSkupina()
        Me.BSimpleButtonVybratSarzu = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BLabelControlVahaCelkom = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditPolozkaKarta = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemVazenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem3 = New ObneDor.Fw.Win.bSplitterItem()
        Me.BLayoutControlItemDotykSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDotyk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVahaCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemObal1_4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal1_1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal2_4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal2_1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal3_4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal3_1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal1_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal2_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal3_3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal1_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal3_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDokladZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDokladUlozit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal2_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPolozkaVymazat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem4 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlPolozkaUlozit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem5 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItemSarza = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemStitok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemSarzaHodnota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVahaAktualna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimerVaha = New ObneDor.Fw.Win.bTimer()
        Me.UPanelGridPolozky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridPolFS()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControlHlavne.SuspendLayout()
        CType(Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSarza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPolozkaKarta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVazenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDotykSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDotyk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVahaCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal3_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal3_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDokladZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDokladUlozit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPolozkaVymazat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPolozkaUlozit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSarza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStitok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSarzaHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVahaAktualna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControlHlavne
        '
        Me.bLayoutControlHlavne.Controls.Add(Me.BButtonEditPrepinacReadOnlyVahaAktualna)
        Me.bLayoutControlHlavne.Controls.Add(Me.BTextEditCislo)
        Me.bLayoutControlHlavne.Controls.Add(Me.DotykPodskupina)
        Me.bLayoutControlHlavne.Controls.Add(Me.UPanelGridPolozky)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonVymazatPolozku)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonVytlacitStitok)
        Me.bLayoutControlHlavne.Controls.Add(Me.BTextEditSarza)
        Me.bLayoutControlHlavne.Controls.Add(Me.BLabel2)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonZrusitDoklad)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonUlozitDoklad)
        Me.bLayoutControlHlavne.Controls.Add(Me.BLabel3)
        Me.bLayoutControlHlavne.Controls.Add(Me.BLabel1)
        Me.bLayoutControlHlavne.Controls.Add(Me.BLabelObal3)
        Me.bLayoutControlHlavne.Controls.Add(Me.BLabelObal2)
        Me.bLayoutControlHlavne.Controls.Add(Me.BLabelObal1)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonObal3Minus)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonObal3Plus)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonObal2Minus)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonObal2Plus)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonObal1Minus)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonObal1Plus)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonNotSelectableVazenie)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonUlozitPolozku)
        Me.bLayoutControlHlavne.Controls.Add(Me.Dotyk)
        Me.bLayoutControlHlavne.Controls.Add(Me.DotykSkupina)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonVybratSarzu)
        Me.bLayoutControlHlavne.Controls.Add(Me.BLabelControlVahaCelkom)
        Me.bLayoutControlHlavne.Controls.Add(Me.BTextEditPolozkaKarta)
        Me.bLayoutControlHlavne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControlHlavne.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemVazenie})
        Me.bLayoutControlHlavne.LayoutVersion = "2"
        Me.bLayoutControlHlavne.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControlHlavne.Name = "bLayoutControlHlavne"
        Me.bLayoutControlHlavne.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1415, 120, 461, 578)
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.bLayoutControlHlavne.OptionsFocus.AllowFocusTabbedGroups = False
        Me.bLayoutControlHlavne.OptionsView.UseSkinIndents = False
        Me.bLayoutControlHlavne.Root = Me.Root
        Me.bLayoutControlHlavne.Size = New System.Drawing.Size(1429, 804)
        Me.bLayoutControlHlavne.TabIndex = 0
        Me.bLayoutControlHlavne.Text = "BLayoutControl1"
        '
        'BButtonEditPrepinacReadOnlyVahaAktualna
        '
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.EditValue = "0,00"
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Location = New System.Drawing.Point(5, 557)
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Name = "BButtonEditPrepinacReadOnlyVahaAktualna"
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.Appearance.FontSizeDelta = 12
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.Appearance.Options.UseFont = True
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.Appearance.Options.UseTextOptions = True
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "🔒", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Odomknúť", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.MaskSettings.Set("mask", "f")
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.MaskSettings.Set("autoHideDecimalSeparator", False)
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.MaskSettings.Set("hideInsignificantZeros", False)
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.ReadOnly = True
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties.UseMaskAsDisplayFormat = True
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Size = New System.Drawing.Size(371, 40)
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.StyleController = Me.bLayoutControlHlavne
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.TabIndex = 57
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute = True
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(844, 741)
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.Appearance.FontSizeDelta = 3
        Me.BTextEditCislo.Properties.Appearance.Options.UseFont = True
        Me.BTextEditCislo.Properties.ReadOnly = True
        Me.BTextEditCislo.Properties.UseReadOnlyAppearance = False
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(240, 24)
        Me.BTextEditCislo.StyleController = Me.bLayoutControlHlavne
        Me.BTextEditCislo.TabIndex = 56
        '
        'DotykPodskupina
        '
        Me.DotykPodskupina.Location = New System.Drawing.Point(396, 105)
        Me.DotykPodskupina.Name = "DotykPodskupina"
        Me.DotykPodskupina.Size = New System.Drawing.Size(688, 18)
        Me.DotykPodskupina.TabIndex = 54
        '
        'BSimpleButtonVymazatPolozku
        '
        Me.BSimpleButtonVymazatPolozku.Appearance.FontSizeDelta = 4
        Me.BSimpleButtonVymazatPolozku.Appearance.Options.UseFont = True
        Me.BSimpleButtonVymazatPolozku.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVymazatPolozku.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVymazatPolozku.Location = New System.Drawing.Point(1094, 629)
        Me.BSimpleButtonVymazatPolozku.Name = "BSimpleButtonVymazatPolozku"
        Me.BSimpleButtonVymazatPolozku.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonVymazatPolozku.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonVymazatPolozku.TabIndex = 52
        Me.BSimpleButtonVymazatPolozku.Text = "Vymazať položku"
        '
        'BSimpleButtonVytlacitStitok
        '
        Me.BSimpleButtonVytlacitStitok.Appearance.FontSizeDelta = 4
        Me.BSimpleButtonVytlacitStitok.Appearance.Options.UseFont = True
        Me.BSimpleButtonVytlacitStitok.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVytlacitStitok.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVytlacitStitok.Location = New System.Drawing.Point(1264, 539)
        Me.BSimpleButtonVytlacitStitok.Name = "BSimpleButtonVytlacitStitok"
        Me.BSimpleButtonVytlacitStitok.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonVytlacitStitok.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonVytlacitStitok.TabIndex = 51
        Me.BSimpleButtonVytlacitStitok.Text = "Vytlačiť štítok"
        '
        'BTextEditSarza
        '
        Me.BTextEditSarza.EnterIndex = 0
        Me.BTextEditSarza.EnterStop = False
        Me.BTextEditSarza.HodnotaAutomatickyPamatat = False
        Me.BTextEditSarza.Location = New System.Drawing.Point(480, 741)
        Me.BTextEditSarza.Name = "BTextEditSarza"
        Me.BTextEditSarza.NoUpAndDown = True
        Me.BTextEditSarza.Properties.Appearance.FontSizeDelta = 3
        Me.BTextEditSarza.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTextEditSarza.Properties.Appearance.Options.UseFont = True
        Me.BTextEditSarza.Properties.ReadOnly = True
        Me.BTextEditSarza.Properties.UseReadOnlyAppearance = False
        Me.BTextEditSarza.ReadOnlyKeepNormalColors = True
        Me.BTextEditSarza.Size = New System.Drawing.Size(260, 24)
        Me.BTextEditSarza.StyleController = Me.bLayoutControlHlavne
        Me.BTextEditSarza.TabIndex = 50
        '
        'BLabel2
        '
        Me.BLabel2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BLabel2.Location = New System.Drawing.Point(1185, 324)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(148, 30)
        Me.BLabel2.TabIndex = 48
        Me.BLabel2.Text = "Bednička"
        Me.BLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BSimpleButtonZrusitDoklad
        '
        Me.BSimpleButtonZrusitDoklad.Appearance.FontSizeDelta = 4
        Me.BSimpleButtonZrusitDoklad.Appearance.Options.UseFont = True
        Me.BSimpleButtonZrusitDoklad.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusitDoklad.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusitDoklad.Location = New System.Drawing.Point(1094, 719)
        Me.BSimpleButtonZrusitDoklad.Name = "BSimpleButtonZrusitDoklad"
        Me.BSimpleButtonZrusitDoklad.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonZrusitDoklad.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonZrusitDoklad.TabIndex = 47
        Me.BSimpleButtonZrusitDoklad.Text = "Zrušiť doklad"
        '
        'BSimpleButtonUlozitDoklad
        '
        Me.BSimpleButtonUlozitDoklad.Appearance.FontSizeDelta = 4
        Me.BSimpleButtonUlozitDoklad.Appearance.Options.UseFont = True
        Me.BSimpleButtonUlozitDoklad.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonUlozitDoklad.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonUlozitDoklad.Location = New System.Drawing.Point(1264, 719)
        Me.BSimpleButtonUlozitDoklad.Name = "BSimpleButtonUlozitDoklad"
        Me.BSimpleButtonUlozitDoklad.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonUlozitDoklad.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonUlozitDoklad.TabIndex = 46
        Me.BSimpleButtonUlozitDoklad.Text = "Uložiť doklad"
        '
        'BLabel3
        '
        Me.BLabel3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BLabel3.Location = New System.Drawing.Point(1185, 402)
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel3.Size = New System.Drawing.Size(148, 30)
        Me.BLabel3.TabIndex = 45
        Me.BLabel3.Text = "Bednička"
        Me.BLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabel1
        '
        Me.BLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabel1.Location = New System.Drawing.Point(1185, 246)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(148, 30)
        Me.BLabel1.TabIndex = 43
        Me.BLabel1.Text = "Bednička"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelObal3
        '
        Me.BLabelObal3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BLabelObal3.Location = New System.Drawing.Point(1185, 442)
        Me.BLabelObal3.Name = "BLabelObal3"
        Me.BLabelObal3.Size = New System.Drawing.Size(148, 28)
        Me.BLabelObal3.TabIndex = 42
        Me.BLabelObal3.Text = "0"
        Me.BLabelObal3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelObal2
        '
        Me.BLabelObal2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BLabelObal2.Location = New System.Drawing.Point(1185, 364)
        Me.BLabelObal2.Name = "BLabelObal2"
        Me.BLabelObal2.Size = New System.Drawing.Size(148, 28)
        Me.BLabelObal2.TabIndex = 41
        Me.BLabelObal2.Text = "0"
        Me.BLabelObal2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelObal1
        '
        Me.BLabelObal1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BLabelObal1.Location = New System.Drawing.Point(1185, 286)
        Me.BLabelObal1.Name = "BLabelObal1"
        Me.BLabelObal1.Size = New System.Drawing.Size(148, 28)
        Me.BLabelObal1.TabIndex = 40
        Me.BLabelObal1.Text = "0"
        Me.BLabelObal1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BSimpleButtonObal3Minus
        '
        Me.BSimpleButtonObal3Minus.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BSimpleButtonObal3Minus.Appearance.Options.UseFont = True
        Me.BSimpleButtonObal3Minus.Location = New System.Drawing.Point(1094, 402)
        Me.BSimpleButtonObal3Minus.Name = "BSimpleButtonObal3Minus"
        Me.BSimpleButtonObal3Minus.Size = New System.Drawing.Size(81, 68)
        Me.BSimpleButtonObal3Minus.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonObal3Minus.TabIndex = 39
        Me.BSimpleButtonObal3Minus.Text = "-"
        '
        'BSimpleButtonObal3Plus
        '
        Me.BSimpleButtonObal3Plus.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BSimpleButtonObal3Plus.Appearance.Options.UseFont = True
        Me.BSimpleButtonObal3Plus.Location = New System.Drawing.Point(1343, 402)
        Me.BSimpleButtonObal3Plus.Name = "BSimpleButtonObal3Plus"
        Me.BSimpleButtonObal3Plus.Size = New System.Drawing.Size(81, 68)
        Me.BSimpleButtonObal3Plus.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonObal3Plus.TabIndex = 37
        Me.BSimpleButtonObal3Plus.Text = "+"
        '
        'BSimpleButtonObal2Minus
        '
        Me.BSimpleButtonObal2Minus.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BSimpleButtonObal2Minus.Appearance.Options.UseFont = True
        Me.BSimpleButtonObal2Minus.Location = New System.Drawing.Point(1094, 324)
        Me.BSimpleButtonObal2Minus.Name = "BSimpleButtonObal2Minus"
        Me.BSimpleButtonObal2Minus.Size = New System.Drawing.Size(81, 68)
        Me.BSimpleButtonObal2Minus.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonObal2Minus.TabIndex = 36
        Me.BSimpleButtonObal2Minus.Text = "-"
        '
        'BSimpleButtonObal2Plus
        '
        Me.BSimpleButtonObal2Plus.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BSimpleButtonObal2Plus.Appearance.Options.UseFont = True
        Me.BSimpleButtonObal2Plus.Location = New System.Drawing.Point(1343, 324)
        Me.BSimpleButtonObal2Plus.Name = "BSimpleButtonObal2Plus"
        Me.BSimpleButtonObal2Plus.Size = New System.Drawing.Size(81, 68)
        Me.BSimpleButtonObal2Plus.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonObal2Plus.TabIndex = 34
        Me.BSimpleButtonObal2Plus.Text = "+"
        '
        'BSimpleButtonObal1Minus
        '
        Me.BSimpleButtonObal1Minus.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BSimpleButtonObal1Minus.Appearance.Options.UseFont = True
        Me.BSimpleButtonObal1Minus.Location = New System.Drawing.Point(1094, 246)
        Me.BSimpleButtonObal1Minus.Name = "BSimpleButtonObal1Minus"
        Me.BSimpleButtonObal1Minus.Size = New System.Drawing.Size(81, 68)
        Me.BSimpleButtonObal1Minus.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonObal1Minus.TabIndex = 33
        Me.BSimpleButtonObal1Minus.Text = "-"
        '
        'BSimpleButtonObal1Plus
        '
        Me.BSimpleButtonObal1Plus.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.BSimpleButtonObal1Plus.Appearance.Options.UseFont = True
        Me.BSimpleButtonObal1Plus.Location = New System.Drawing.Point(1343, 246)
        Me.BSimpleButtonObal1Plus.Name = "BSimpleButtonObal1Plus"
        Me.BSimpleButtonObal1Plus.Size = New System.Drawing.Size(81, 68)
        Me.BSimpleButtonObal1Plus.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonObal1Plus.TabIndex = 31
        Me.BSimpleButtonObal1Plus.Text = "+"
        '
        'BSimpleButtonNotSelectableVazenie
        '
        Me.BSimpleButtonNotSelectableVazenie.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonNotSelectableVazenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonNotSelectableVazenie.Location = New System.Drawing.Point(1094, 539)
        Me.BSimpleButtonNotSelectableVazenie.Name = "BSimpleButtonNotSelectableVazenie"
        Me.BSimpleButtonNotSelectableVazenie.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonNotSelectableVazenie.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonNotSelectableVazenie.TabIndex = 24
        Me.BSimpleButtonNotSelectableVazenie.Text = "Váženie"
        '
        'BSimpleButtonUlozitPolozku
        '
        Me.BSimpleButtonUlozitPolozku.Appearance.FontSizeDelta = 4
        Me.BSimpleButtonUlozitPolozku.Appearance.Options.UseFont = True
        Me.BSimpleButtonUlozitPolozku.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonUlozitPolozku.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonUlozitPolozku.Location = New System.Drawing.Point(1264, 629)
        Me.BSimpleButtonUlozitPolozku.Name = "BSimpleButtonUlozitPolozku"
        Me.BSimpleButtonUlozitPolozku.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonUlozitPolozku.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonUlozitPolozku.TabIndex = 22
        Me.BSimpleButtonUlozitPolozku.Text = "Uložiť položku"
        '
        'Dotyk
        '
        Me.Dotyk.Location = New System.Drawing.Point(396, 143)
        Me.Dotyk.Name = "Dotyk"
        Me.Dotyk.Size = New System.Drawing.Size(688, 578)
        Me.Dotyk.TabIndex = 20
        '
        'DotykSkupina
        '
        Me.DotykSkupina.Location = New System.Drawing.Point(396, 5)
        Me.DotykSkupina.Name = "DotykSkupina"
        Me.DotykSkupina.Size = New System.Drawing.Size(1028, 80)
        Me.DotykSkupina.TabIndex = 19
        '
        'BSimpleButtonVybratSarzu
        '
        Me.BSimpleButtonVybratSarzu.Appearance.FontSizeDelta = 4
        Me.BSimpleButtonVybratSarzu.Appearance.Options.UseFont = True
        Me.BSimpleButtonVybratSarzu.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVybratSarzu.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVybratSarzu.Location = New System.Drawing.Point(1094, 539)
        Me.BSimpleButtonVybratSarzu.Name = "BSimpleButtonVybratSarzu"
        Me.BSimpleButtonVybratSarzu.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonVybratSarzu.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonVybratSarzu.TabIndex = 18
        Me.BSimpleButtonVybratSarzu.Text = "Vybrať šaržu"
        '
        'BLabelControlVahaCelkom
        '
        Me.BLabelControlVahaCelkom.Appearance.Font = New System.Drawing.Font("Tahoma", 116.1258!)
        Me.BLabelControlVahaCelkom.Appearance.Options.UseFont = True
        Me.BLabelControlVahaCelkom.Appearance.Options.UseTextOptions = True
        Me.BLabelControlVahaCelkom.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelControlVahaCelkom.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BLabelControlVahaCelkom.FontAutoSize = True
        Me.BLabelControlVahaCelkom.Location = New System.Drawing.Point(5, 607)
        Me.BLabelControlVahaCelkom.Name = "BLabelControlVahaCelkom"
        Me.BLabelControlVahaCelkom.Size = New System.Drawing.Size(371, 192)
        Me.BLabelControlVahaCelkom.StyleController = Me.bLayoutControlHlavne
        Me.BLabelControlVahaCelkom.TabIndex = 1
        Me.BLabelControlVahaCelkom.Text = "0,00"
        '
        'BTextEditPolozkaKarta
        '
        Me.BTextEditPolozkaKarta.EnterIndex = 0
        Me.BTextEditPolozkaKarta.EnterMoveNextControl = True
        Me.BTextEditPolozkaKarta.EnterStop = False
        Me.BTextEditPolozkaKarta.HodnotaAutomatickyPamatat = False
        Me.BTextEditPolozkaKarta.Location = New System.Drawing.Point(480, 775)
        Me.BTextEditPolozkaKarta.Name = "BTextEditPolozkaKarta"
        Me.BTextEditPolozkaKarta.NoUpAndDown = True
        Me.BTextEditPolozkaKarta.Properties.Appearance.FontSizeDelta = 3
        Me.BTextEditPolozkaKarta.Properties.Appearance.Options.UseFont = True
        Me.BTextEditPolozkaKarta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPolozkaKarta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPolozkaKarta.Properties.ReadOnly = True
        Me.BTextEditPolozkaKarta.Properties.UseReadOnlyAppearance = False
        Me.BTextEditPolozkaKarta.ReadOnlyKeepNormalColors = True
        Me.BTextEditPolozkaKarta.Size = New System.Drawing.Size(604, 24)
        Me.BTextEditPolozkaKarta.StyleController = Me.bLayoutControlHlavne
        Me.BTextEditPolozkaKarta.TabIndex = 1
        '
        'BLayoutControlItemVazenie
        '
        Me.BLayoutControlItemVazenie.Control = Me.BSimpleButtonNotSelectableVazenie
        Me.BLayoutControlItemVazenie.Location = New System.Drawing.Point(1089, 534)
        Me.BLayoutControlItemVazenie.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemVazenie.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemVazenie.Name = "BLayoutControlItemVazenie"
        Me.BLayoutControlItemVazenie.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemVazenie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemVazenie.Text = "Tlačítko váženie"
        Me.BLayoutControlItemVazenie.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVazenie.TextVisible = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem3, Me.BLayoutControlItemDotykSkupina, Me.BLayoutControlItemDotyk, Me.LayoutControlItemVahaCelkom, Me.EmptySpaceItem1, Me.BLayoutControlItemObal1_4, Me.BLayoutControlItemObal1_1, Me.BLayoutControlItemObal2_4, Me.BLayoutControlItemObal2_1, Me.BLayoutControlItemObal3_4, Me.BLayoutControlItemObal3_1, Me.BLayoutControlItemObal1_3, Me.BLayoutControlItemObal2_3, Me.BLayoutControlItemObal3_3, Me.BLayoutControlItemObal1_2, Me.BLayoutControlItemObal3_2, Me.BLayoutControlItemDokladZrusit, Me.BLayoutControlItemDokladUlozit, Me.BLayoutControlItemNazov, Me.BLayoutControlItemObal2_2, Me.BLayoutControlItemPolozkaVymazat, Me.BLayoutControlItem6, Me.SplitterItem4, Me.BLayoutControlPolozkaUlozit, Me.SplitterItem5, Me.BLayoutControlItemSarza, Me.EmptySpaceItem4, Me.BLayoutControlItemStitok, Me.EmptySpaceItem2, Me.BLayoutControlItemSarzaHodnota, Me.BLayoutControlItemCislo, Me.EmptySpaceItem3, Me.SplitterItem1, Me.BLayoutControlItem3, Me.BLayoutControlItemVahaAktualna})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(1429, 804)
        Me.Root.TextVisible = False
        '
        'SplitterItem3
        '
        Me.SplitterItem3.AllowHotTrack = True
        Me.SplitterItem3.Location = New System.Drawing.Point(381, 0)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(10, 804)
        '
        'BLayoutControlItemDotykSkupina
        '
        Me.BLayoutControlItemDotykSkupina.Control = Me.DotykSkupina
        Me.BLayoutControlItemDotykSkupina.Location = New System.Drawing.Point(391, 0)
        Me.BLayoutControlItemDotykSkupina.Name = "BLayoutControlItemDotykSkupina"
        Me.BLayoutControlItemDotykSkupina.Size = New System.Drawing.Size(1038, 90)
        Me.BLayoutControlItemDotykSkupina.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDotykSkupina.TextVisible = False
        '
        'BLayoutControlItemDotyk
        '
        Me.BLayoutControlItemDotyk.Control = Me.Dotyk
        Me.BLayoutControlItemDotyk.Location = New System.Drawing.Point(391, 138)
        Me.BLayoutControlItemDotyk.Name = "BLayoutControlItemDotyk"
        Me.BLayoutControlItemDotyk.Size = New System.Drawing.Size(698, 588)
        Me.BLayoutControlItemDotyk.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDotyk.TextVisible = False
        '
        'LayoutControlItemVahaCelkom
        '
        Me.LayoutControlItemVahaCelkom.Control = Me.BLabelControlVahaCelkom
        Me.LayoutControlItemVahaCelkom.CustomizationFormText = "Výsledná suma"
        Me.LayoutControlItemVahaCelkom.Location = New System.Drawing.Point(0, 602)
        Me.LayoutControlItemVahaCelkom.MinSize = New System.Drawing.Size(196, 60)
        Me.LayoutControlItemVahaCelkom.Name = "LayoutControlItemVahaCelkom"
        Me.LayoutControlItemVahaCelkom.Size = New System.Drawing.Size(381, 202)
        Me.LayoutControlItemVahaCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVahaCelkom.Text = "Výsledná suma"
        Me.LayoutControlItemVahaCelkom.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVahaCelkom.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(1089, 100)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(340, 141)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemObal1_4
        '
        Me.BLayoutControlItemObal1_4.Control = Me.BSimpleButtonObal1Plus
        Me.BLayoutControlItemObal1_4.Location = New System.Drawing.Point(1338, 241)
        Me.BLayoutControlItemObal1_4.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_4.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_4.Name = "BLayoutControlItemObal1_4"
        Me.BLayoutControlItemObal1_4.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal1_4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal1_4.TextVisible = False
        '
        'BLayoutControlItemObal1_1
        '
        Me.BLayoutControlItemObal1_1.Control = Me.BSimpleButtonObal1Minus
        Me.BLayoutControlItemObal1_1.Location = New System.Drawing.Point(1089, 241)
        Me.BLayoutControlItemObal1_1.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_1.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_1.Name = "BLayoutControlItemObal1_1"
        Me.BLayoutControlItemObal1_1.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal1_1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal1_1.TextVisible = False
        '
        'BLayoutControlItemObal2_4
        '
        Me.BLayoutControlItemObal2_4.Control = Me.BSimpleButtonObal2Plus
        Me.BLayoutControlItemObal2_4.Location = New System.Drawing.Point(1338, 319)
        Me.BLayoutControlItemObal2_4.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_4.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_4.Name = "BLayoutControlItemObal2_4"
        Me.BLayoutControlItemObal2_4.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal2_4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal2_4.TextVisible = False
        '
        'BLayoutControlItemObal2_1
        '
        Me.BLayoutControlItemObal2_1.Control = Me.BSimpleButtonObal2Minus
        Me.BLayoutControlItemObal2_1.Location = New System.Drawing.Point(1089, 319)
        Me.BLayoutControlItemObal2_1.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_1.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_1.Name = "BLayoutControlItemObal2_1"
        Me.BLayoutControlItemObal2_1.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal2_1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal2_1.TextVisible = False
        '
        'BLayoutControlItemObal3_4
        '
        Me.BLayoutControlItemObal3_4.Control = Me.BSimpleButtonObal3Plus
        Me.BLayoutControlItemObal3_4.Location = New System.Drawing.Point(1338, 397)
        Me.BLayoutControlItemObal3_4.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_4.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_4.Name = "BLayoutControlItemObal3_4"
        Me.BLayoutControlItemObal3_4.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal3_4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal3_4.TextVisible = False
        '
        'BLayoutControlItemObal3_1
        '
        Me.BLayoutControlItemObal3_1.Control = Me.BSimpleButtonObal3Minus
        Me.BLayoutControlItemObal3_1.Location = New System.Drawing.Point(1089, 397)
        Me.BLayoutControlItemObal3_1.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_1.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_1.Name = "BLayoutControlItemObal3_1"
        Me.BLayoutControlItemObal3_1.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal3_1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal3_1.TextVisible = False
        '
        'BLayoutControlItemObal1_3
        '
        Me.BLayoutControlItemObal1_3.Control = Me.BLabelObal1
        Me.BLayoutControlItemObal1_3.Location = New System.Drawing.Point(1180, 281)
        Me.BLayoutControlItemObal1_3.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal1_3.Name = "BLayoutControlItemObal1_3"
        Me.BLayoutControlItemObal1_3.Size = New System.Drawing.Size(158, 38)
        Me.BLayoutControlItemObal1_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal1_3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal1_3.TextVisible = False
        '
        'BLayoutControlItemObal2_3
        '
        Me.BLayoutControlItemObal2_3.Control = Me.BLabelObal2
        Me.BLayoutControlItemObal2_3.Location = New System.Drawing.Point(1180, 359)
        Me.BLayoutControlItemObal2_3.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal2_3.Name = "BLayoutControlItemObal2_3"
        Me.BLayoutControlItemObal2_3.Size = New System.Drawing.Size(158, 38)
        Me.BLayoutControlItemObal2_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal2_3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal2_3.TextVisible = False
        '
        'BLayoutControlItemObal3_3
        '
        Me.BLayoutControlItemObal3_3.Control = Me.BLabelObal3
        Me.BLayoutControlItemObal3_3.Location = New System.Drawing.Point(1180, 437)
        Me.BLayoutControlItemObal3_3.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal3_3.Name = "BLayoutControlItemObal3_3"
        Me.BLayoutControlItemObal3_3.Size = New System.Drawing.Size(158, 38)
        Me.BLayoutControlItemObal3_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal3_3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal3_3.TextVisible = False
        '
        'BLayoutControlItemObal1_2
        '
        Me.BLayoutControlItemObal1_2.Control = Me.BLabel1
        Me.BLayoutControlItemObal1_2.Location = New System.Drawing.Point(1180, 241)
        Me.BLayoutControlItemObal1_2.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal1_2.Name = "BLayoutControlItemObal1_2"
        Me.BLayoutControlItemObal1_2.Size = New System.Drawing.Size(158, 40)
        Me.BLayoutControlItemObal1_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal1_2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal1_2.TextVisible = False
        '
        'BLayoutControlItemObal3_2
        '
        Me.BLayoutControlItemObal3_2.Control = Me.BLabel3
        Me.BLayoutControlItemObal3_2.Location = New System.Drawing.Point(1180, 397)
        Me.BLayoutControlItemObal3_2.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal3_2.Name = "BLayoutControlItemObal3_2"
        Me.BLayoutControlItemObal3_2.Size = New System.Drawing.Size(158, 40)
        Me.BLayoutControlItemObal3_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal3_2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal3_2.TextVisible = False
        '
        'BLayoutControlItemDokladZrusit
        '
        Me.BLayoutControlItemDokladZrusit.Control = Me.BSimpleButtonZrusitDoklad
        Me.BLayoutControlItemDokladZrusit.Location = New System.Drawing.Point(1089, 714)
        Me.BLayoutControlItemDokladZrusit.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemDokladZrusit.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemDokladZrusit.Name = "BLayoutControlItemDokladZrusit"
        Me.BLayoutControlItemDokladZrusit.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemDokladZrusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemDokladZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDokladZrusit.TextVisible = False
        '
        'BLayoutControlItemDokladUlozit
        '
        Me.BLayoutControlItemDokladUlozit.Control = Me.BSimpleButtonUlozitDoklad
        Me.BLayoutControlItemDokladUlozit.Location = New System.Drawing.Point(1259, 714)
        Me.BLayoutControlItemDokladUlozit.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemDokladUlozit.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemDokladUlozit.Name = "BLayoutControlItemDokladUlozit"
        Me.BLayoutControlItemDokladUlozit.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemDokladUlozit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemDokladUlozit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDokladUlozit.TextVisible = False
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.AppearanceItemCaption.FontSizeDelta = 3
        Me.BLayoutControlItemNazov.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItemNazov.Control = Me.BTextEditPolozkaKarta
        Me.BLayoutControlItemNazov.CustomizationFormText = "Názov"
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(391, 770)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(698, 34)
        Me.BLayoutControlItemNazov.Text = "Názov karty"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(79, 18)
        '
        'BLayoutControlItemObal2_2
        '
        Me.BLayoutControlItemObal2_2.Control = Me.BLabel2
        Me.BLayoutControlItemObal2_2.Location = New System.Drawing.Point(1180, 319)
        Me.BLayoutControlItemObal2_2.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal2_2.Name = "BLayoutControlItemObal2_2"
        Me.BLayoutControlItemObal2_2.Size = New System.Drawing.Size(158, 40)
        Me.BLayoutControlItemObal2_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal2_2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemObal2_2.TextVisible = False
        '
        'BLayoutControlItemPolozkaVymazat
        '
        Me.BLayoutControlItemPolozkaVymazat.Control = Me.BSimpleButtonVymazatPolozku
        Me.BLayoutControlItemPolozkaVymazat.Location = New System.Drawing.Point(1089, 624)
        Me.BLayoutControlItemPolozkaVymazat.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemPolozkaVymazat.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemPolozkaVymazat.Name = "BLayoutControlItemPolozkaVymazat"
        Me.BLayoutControlItemPolozkaVymazat.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemPolozkaVymazat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemPolozkaVymazat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPolozkaVymazat.TextVisible = False
        '
        'SplitterItem4
        '
        Me.SplitterItem4.AllowHotTrack = True
        Me.SplitterItem4.Location = New System.Drawing.Point(391, 90)
        Me.SplitterItem4.Name = "SplitterItem4"
        Me.SplitterItem4.Size = New System.Drawing.Size(1038, 10)
        '
        'BLayoutControlPolozkaUlozit
        '
        Me.BLayoutControlPolozkaUlozit.Control = Me.BSimpleButtonUlozitPolozku
        Me.BLayoutControlPolozkaUlozit.Location = New System.Drawing.Point(1259, 624)
        Me.BLayoutControlPolozkaUlozit.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlPolozkaUlozit.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlPolozkaUlozit.Name = "BLayoutControlPolozkaUlozit"
        Me.BLayoutControlPolozkaUlozit.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlPolozkaUlozit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlPolozkaUlozit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlPolozkaUlozit.TextVisible = False
        '
        'SplitterItem5
        '
        Me.SplitterItem5.AllowHotTrack = True
        Me.SplitterItem5.Location = New System.Drawing.Point(0, 542)
        Me.SplitterItem5.Name = "SplitterItem5"
        Me.SplitterItem5.Size = New System.Drawing.Size(381, 10)
        '
        'BLayoutControlItemSarza
        '
        Me.BLayoutControlItemSarza.Control = Me.BSimpleButtonVybratSarzu
        Me.BLayoutControlItemSarza.Location = New System.Drawing.Point(1089, 534)
        Me.BLayoutControlItemSarza.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemSarza.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemSarza.Name = "BLayoutControlItemSarza"
        Me.BLayoutControlItemSarza.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemSarza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemSarza.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemSarza.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(1089, 475)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(340, 59)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemStitok
        '
        Me.BLayoutControlItemStitok.Control = Me.BSimpleButtonVytlacitStitok
        Me.BLayoutControlItemStitok.Location = New System.Drawing.Point(1259, 534)
        Me.BLayoutControlItemStitok.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemStitok.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemStitok.Name = "BLayoutControlItemStitok"
        Me.BLayoutControlItemStitok.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemStitok.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemStitok.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemStitok.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(391, 726)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(698, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemSarzaHodnota
        '
        Me.BLayoutControlItemSarzaHodnota.AppearanceItemCaption.FontSizeDelta = 3
        Me.BLayoutControlItemSarzaHodnota.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLayoutControlItemSarzaHodnota.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItemSarzaHodnota.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControlItemSarzaHodnota.ContentVertAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControlItemSarzaHodnota.Control = Me.BTextEditSarza
        Me.BLayoutControlItemSarzaHodnota.Location = New System.Drawing.Point(391, 736)
        Me.BLayoutControlItemSarzaHodnota.Name = "BLayoutControlItemSarzaHodnota"
        Me.BLayoutControlItemSarzaHodnota.Size = New System.Drawing.Size(354, 34)
        Me.BLayoutControlItemSarzaHodnota.Text = "Šarža"
        Me.BLayoutControlItemSarzaHodnota.TextSize = New System.Drawing.Size(79, 18)
        '
        'BLayoutControlItemCislo
        '
        Me.BLayoutControlItemCislo.AppearanceItemCaption.FontSizeDelta = 3
        Me.BLayoutControlItemCislo.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItemCislo.Control = Me.BTextEditCislo
        Me.BLayoutControlItemCislo.Location = New System.Drawing.Point(755, 736)
        Me.BLayoutControlItemCislo.Name = "BLayoutControlItemCislo"
        Me.BLayoutControlItemCislo.Size = New System.Drawing.Size(334, 34)
        Me.BLayoutControlItemCislo.Text = "Číslo karty"
        Me.BLayoutControlItemCislo.TextSize = New System.Drawing.Size(79, 18)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(745, 736)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 34)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(391, 128)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(698, 10)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.DotykPodskupina
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(391, 100)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(698, 28)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItemVahaAktualna
        '
        Me.BLayoutControlItemVahaAktualna.Control = Me.BButtonEditPrepinacReadOnlyVahaAktualna
        Me.BLayoutControlItemVahaAktualna.Location = New System.Drawing.Point(0, 552)
        Me.BLayoutControlItemVahaAktualna.Name = "BLayoutControlItemVahaAktualna"
        Me.BLayoutControlItemVahaAktualna.Size = New System.Drawing.Size(381, 50)
        Me.BLayoutControlItemVahaAktualna.Text = "Váha"
        Me.BLayoutControlItemVahaAktualna.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVahaAktualna.TextVisible = False
        '
        'BTimerVaha
        '
        Me.BTimerVaha.Interval = 200
        '
        'UPanelGridPolozky
        '
        Me.UPanelGridPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozky.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozky.DataObjectType = Nothing
        Me.UPanelGridPolozky.DataSource = Nothing
        Me.UPanelGridPolozky.DataTypeCollection = Nothing
        Me.UPanelGridPolozky.DC_Postfix = ""
        Me.UPanelGridPolozky.ExportImport = False
        Me.UPanelGridPolozky.filteringUIContext = Nothing
        Me.UPanelGridPolozky.FormatColumnsDict = Nothing
        Me.UPanelGridPolozky.GridID = Nothing
        Me.UPanelGridPolozky.GridStatusBar = ObneDor.Fw.Win.GridStatusBarItems.Skryt
        Me.UPanelGridPolozky.IsLinqDatasource = False
        Me.UPanelGridPolozky.jePrezeraciMod = False
        Me.UPanelGridPolozky.KontrolovatChybneSumare = False
        Me.UPanelGridPolozky.LinqIFSource = Nothing
        Me.UPanelGridPolozky.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridPolozky.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridPolozky.MaSumary = False
        Me.UPanelGridPolozky.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozky.Name = "UPanelGridPolozky"
        Me.UPanelGridPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozky.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozky.NotSaveRestore = False
        Me.UPanelGridPolozky.oAplikaciaData = Nothing
        Me.UPanelGridPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridPolozky.ObdobiePanelu = Nothing
        Me.UPanelGridPolozky.Oid = ""
        Me.UPanelGridPolozky.oStlpceHelper = Nothing
        Me.UPanelGridPolozky.ParentPanel = Nothing
        Me.UPanelGridPolozky.PivotForm = Nothing
        Me.UPanelGridPolozky.PomObjectType = Nothing
        Me.UPanelGridPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozky.PriamaTlac = False
        Me.UPanelGridPolozky.QuickSearchEnabled = False
        Me.UPanelGridPolozky.RiadkovaEditacia = False
        Me.UPanelGridPolozky.RokVisible = False
        Me.UPanelGridPolozky.SchovavatTooBar = False
        Me.UPanelGridPolozky.SchovavatZalozku = False
        Me.UPanelGridPolozky.Size = New System.Drawing.Size(371, 532)
        Me.UPanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozky.StlpcePostFix = Nothing
        Me.UPanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozky.TabIndex = 53
        Me.UPanelGridPolozky.Uow = Nothing
        Me.UPanelGridPolozky.UseQuickSearch = True
        Me.UPanelGridPolozky.ZakazKopia = False
        Me.UPanelGridPolozky.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.UPanelGridPolozky
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(381, 542)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'FormRozrabkaZalletec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1429, 804)
        Me.Controls.Add(Me.bLayoutControlHlavne)
        Me.Name = "FormRozrabkaZalletec"
        Me.Text = "Rozrábka"
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControlHlavne.ResumeLayout(False)
        CType(Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPolozkaKarta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVazenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDotykSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDotyk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVahaCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal2_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal3_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal3_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal2_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal3_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal3_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDokladZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDokladUlozit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPolozkaVymazat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPolozkaUlozit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSarza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStitok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSarzaHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVahaAktualna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
