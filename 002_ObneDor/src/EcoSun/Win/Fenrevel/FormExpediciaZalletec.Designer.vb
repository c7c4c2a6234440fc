Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormExpediciaZalletec
    Inherits bXtraFormEcoSun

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
        components = New ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormExpediciaZalletec))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.bLayoutControlHlavne = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZadatHmotnost = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BButtonEditPrepinacReadOnlyVahaAktualna = New ObneDor.Fw.Win.bButtonEditPrepinacReadOnly()
        Me.BTextEditKartaCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonVybratObjednavku = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BSimpleButtonVymazatPolozku = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BTextEditVyhladat = New ObneDor.Fw.Win.bTextEditEAN()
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
        Me.BLabelControlVahaCelkom = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditKartaNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemVazenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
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
        Me.BLayoutControlItemZrusitDoklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKartaNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObal2_2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKartaCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem3 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItemVyhladat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemVymazatPolozku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVybratObjednavku = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUlozitDoklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemVahaAktualna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimerVaha = New ObneDor.Fw.Win.bTimer()
        Me.UPanelGridPolozky = New uPanelGridPolFS()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControlHlavne.SuspendLayout()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKartaCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKartaNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVazenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.BLayoutControlItemZrusitDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartaNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObal2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKartaCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVymazatPolozku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVybratObjednavku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUlozitDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVahaAktualna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControlHlavne
        '
        Me.bLayoutControlHlavne.Controls.Add(Me.BLayoutControl1)
        Me.bLayoutControlHlavne.Controls.Add(Me.BButtonEditPrepinacReadOnlyVahaAktualna)
        Me.bLayoutControlHlavne.Controls.Add(Me.BTextEditKartaCislo)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonVybratObjednavku)
        Me.bLayoutControlHlavne.Controls.Add(Me.UPanelGridPolozky)
        Me.bLayoutControlHlavne.Controls.Add(Me.BSimpleButtonVymazatPolozku)
        Me.bLayoutControlHlavne.Controls.Add(Me.BTextEditVyhladat)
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
        Me.bLayoutControlHlavne.Controls.Add(Me.BLabelControlVahaCelkom)
        Me.bLayoutControlHlavne.Controls.Add(Me.BTextEditKartaNazov)
        Me.bLayoutControlHlavne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControlHlavne.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemVazenie})
        Me.bLayoutControlHlavne.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControlHlavne.Name = "bLayoutControlHlavne"
        Me.bLayoutControlHlavne.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1415, 120, 461, 578)
        Me.bLayoutControlHlavne.OptionsView.UseSkinIndents = False
        Me.bLayoutControlHlavne.Root = Me.Root
        Me.bLayoutControlHlavne.Size = New System.Drawing.Size(1351, 754)
        Me.bLayoutControlHlavne.TabIndex = 0
        Me.bLayoutControlHlavne.Text = "BLayoutControl1"
        Me.bLayoutControlHlavne.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZadatHmotnost)
        Me.BLayoutControl1.Location = New System.Drawing.Point(1184, 5)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(162, 125)
        Me.BLayoutControl1.TabIndex = 60
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButtonZadatHmotnost
        '
        Me.BSimpleButtonZadatHmotnost.EnterIndex = 0
        Me.BSimpleButtonZadatHmotnost.EnterMoveNextControl = False
        Me.BSimpleButtonZadatHmotnost.EnterStop = False
        Me.BSimpleButtonZadatHmotnost.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZadatHmotnost.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZadatHmotnost.Location = New System.Drawing.Point(12, 12)
        Me.BSimpleButtonZadatHmotnost.Name = "BSimpleButtonZadatHmotnost"
        Me.BSimpleButtonZadatHmotnost.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZadatHmotnost.Size = New System.Drawing.Size(138, 36)
        Me.BSimpleButtonZadatHmotnost.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZadatHmotnost.TabIndex = 4
        Me.BSimpleButtonZadatHmotnost.Text = "Hmotnosť"
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.EmptySpaceItem2})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(162, 125)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonZadatHmotnost
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(142, 40)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 40)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(142, 65)
        '
        'BButtonEditPrepinacReadOnlyVahaAktualna
        '
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.EditValue = "0,00"
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Location = New System.Drawing.Point(5, 589)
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
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Size = New System.Drawing.Size(340, 40)
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.StyleController = Me.bLayoutControlHlavne
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.TabIndex = 59
        Me.BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute = True
        '
        'BTextEditKartaCislo
        '
        Me.BTextEditKartaCislo.EnterIndex = 0
        Me.BTextEditKartaCislo.EnterStop = False
        Me.BTextEditKartaCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditKartaCislo.Location = New System.Drawing.Point(449, 725)
        Me.BTextEditKartaCislo.Name = "BTextEditKartaCislo"
        Me.BTextEditKartaCislo.NoUpAndDown = True
        Me.BTextEditKartaCislo.Properties.Appearance.FontSizeDelta = 3
        Me.BTextEditKartaCislo.Properties.Appearance.Options.UseFont = True
        Me.BTextEditKartaCislo.Properties.ReadOnly = True
        Me.BTextEditKartaCislo.Properties.UseReadOnlyAppearance = False
        Me.BTextEditKartaCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditKartaCislo.Size = New System.Drawing.Size(180, 24)
        Me.BTextEditKartaCislo.StyleController = Me.bLayoutControlHlavne
        Me.BTextEditKartaCislo.TabIndex = 58
        '
        'BSimpleButtonVybratObjednavku
        '
        Me.BSimpleButtonVybratObjednavku.Appearance.FontSizeDelta = 4
        Me.BSimpleButtonVybratObjednavku.Appearance.Options.UseFont = True
        Me.BSimpleButtonVybratObjednavku.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.objd
        Me.BSimpleButtonVybratObjednavku.Location = New System.Drawing.Point(1016, 489)
        Me.BSimpleButtonVybratObjednavku.Name = "BSimpleButtonVybratObjednavku"
        Me.BSimpleButtonVybratObjednavku.Size = New System.Drawing.Size(330, 80)
        Me.BSimpleButtonVybratObjednavku.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonVybratObjednavku.TabIndex = 57
        Me.BSimpleButtonVybratObjednavku.Text = "Vybrať objednávku"
        '
        'BSimpleButtonVymazatPolozku
        '
        Me.BSimpleButtonVymazatPolozku.Appearance.FontSizeDelta = 4
        Me.BSimpleButtonVymazatPolozku.Appearance.Options.UseFont = True
        Me.BSimpleButtonVymazatPolozku.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVymazatPolozku.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVymazatPolozku.Location = New System.Drawing.Point(1016, 579)
        Me.BSimpleButtonVymazatPolozku.Name = "BSimpleButtonVymazatPolozku"
        Me.BSimpleButtonVymazatPolozku.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonVymazatPolozku.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonVymazatPolozku.TabIndex = 52
        Me.BSimpleButtonVymazatPolozku.Text = "Vymazať položku"
        '
        'BTextEditVyhladat
        '
        Me.BTextEditVyhladat.EnterIndex = 0
        Me.BTextEditVyhladat.EnterStop = False
        Me.BTextEditVyhladat.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyhladat.Location = New System.Drawing.Point(449, 691)
        Me.BTextEditVyhladat.Name = "BTextEditVyhladat"
        Me.BTextEditVyhladat.NoUpAndDown = True
        Me.BTextEditVyhladat.Properties.Appearance.FontSizeDelta = 3
        Me.BTextEditVyhladat.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BTextEditVyhladat.Properties.Appearance.Options.UseFont = True
        Me.BTextEditVyhladat.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyhladat.Size = New System.Drawing.Size(557, 24)
        Me.BTextEditVyhladat.StyleController = Me.bLayoutControlHlavne
        Me.BTextEditVyhladat.TabIndex = 49
        '
        'BLabel2
        '
        Me.BLabel2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BLabel2.Location = New System.Drawing.Point(1107, 218)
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
        Me.BSimpleButtonZrusitDoklad.Location = New System.Drawing.Point(1016, 669)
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
        Me.BSimpleButtonUlozitDoklad.Location = New System.Drawing.Point(1186, 669)
        Me.BSimpleButtonUlozitDoklad.Name = "BSimpleButtonUlozitDoklad"
        Me.BSimpleButtonUlozitDoklad.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonUlozitDoklad.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonUlozitDoklad.TabIndex = 46
        Me.BSimpleButtonUlozitDoklad.Text = "Uložiť doklad"
        '
        'BLabel3
        '
        Me.BLabel3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BLabel3.Location = New System.Drawing.Point(1107, 296)
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel3.Size = New System.Drawing.Size(148, 30)
        Me.BLabel3.TabIndex = 45
        Me.BLabel3.Text = "Bednička"
        Me.BLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabel1
        '
        Me.BLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BLabel1.Location = New System.Drawing.Point(1107, 140)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(148, 30)
        Me.BLabel1.TabIndex = 43
        Me.BLabel1.Text = "Bednička"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelObal3
        '
        Me.BLabelObal3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BLabelObal3.Location = New System.Drawing.Point(1107, 336)
        Me.BLabelObal3.Name = "BLabelObal3"
        Me.BLabelObal3.Size = New System.Drawing.Size(148, 28)
        Me.BLabelObal3.TabIndex = 42
        Me.BLabelObal3.Text = "0"
        Me.BLabelObal3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelObal2
        '
        Me.BLabelObal2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BLabelObal2.Location = New System.Drawing.Point(1107, 258)
        Me.BLabelObal2.Name = "BLabelObal2"
        Me.BLabelObal2.Size = New System.Drawing.Size(148, 28)
        Me.BLabelObal2.TabIndex = 41
        Me.BLabelObal2.Text = "0"
        Me.BLabelObal2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BLabelObal1
        '
        Me.BLabelObal1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BLabelObal1.Location = New System.Drawing.Point(1107, 180)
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
        Me.BSimpleButtonObal3Minus.Location = New System.Drawing.Point(1016, 296)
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
        Me.BSimpleButtonObal3Plus.Location = New System.Drawing.Point(1265, 296)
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
        Me.BSimpleButtonObal2Minus.Location = New System.Drawing.Point(1016, 218)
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
        Me.BSimpleButtonObal2Plus.Location = New System.Drawing.Point(1265, 218)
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
        Me.BSimpleButtonObal1Minus.Location = New System.Drawing.Point(1016, 140)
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
        Me.BSimpleButtonObal1Plus.Location = New System.Drawing.Point(1265, 140)
        Me.BSimpleButtonObal1Plus.Name = "BSimpleButtonObal1Plus"
        Me.BSimpleButtonObal1Plus.Size = New System.Drawing.Size(81, 68)
        Me.BSimpleButtonObal1Plus.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonObal1Plus.TabIndex = 31
        Me.BSimpleButtonObal1Plus.Text = "+"
        '
        'BSimpleButtonNotSelectableVazenie
        '
        Me.BSimpleButtonNotSelectableVazenie.Appearance.FontSizeDelta = 4
        Me.BSimpleButtonNotSelectableVazenie.Appearance.Options.UseFont = True
        Me.BSimpleButtonNotSelectableVazenie.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonNotSelectableVazenie.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonNotSelectableVazenie.Location = New System.Drawing.Point(1186, 489)
        Me.BSimpleButtonNotSelectableVazenie.Name = "BSimpleButtonNotSelectableVazenie"
        Me.BSimpleButtonNotSelectableVazenie.Size = New System.Drawing.Size(160, 80)
        Me.BSimpleButtonNotSelectableVazenie.StyleController = Me.bLayoutControlHlavne
        Me.BSimpleButtonNotSelectableVazenie.TabIndex = 24
        Me.BSimpleButtonNotSelectableVazenie.Text = "Váženie"
        '
        'BLabelControlVahaCelkom
        '
        Me.BLabelControlVahaCelkom.Appearance.Font = New System.Drawing.Font("Tahoma", 65.55!)
        Me.BLabelControlVahaCelkom.Appearance.Options.UseFont = True
        Me.BLabelControlVahaCelkom.Appearance.Options.UseTextOptions = True
        Me.BLabelControlVahaCelkom.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelControlVahaCelkom.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BLabelControlVahaCelkom.FontAutoSize = True
        Me.BLabelControlVahaCelkom.Location = New System.Drawing.Point(5, 639)
        Me.BLabelControlVahaCelkom.Name = "BLabelControlVahaCelkom"
        Me.BLabelControlVahaCelkom.Size = New System.Drawing.Size(340, 110)
        Me.BLabelControlVahaCelkom.StyleController = Me.bLayoutControlHlavne
        Me.BLabelControlVahaCelkom.TabIndex = 1
        Me.BLabelControlVahaCelkom.Text = "0,00"
        '
        'BTextEditKartaNazov
        '
        Me.BTextEditKartaNazov.EnterIndex = 0
        Me.BTextEditKartaNazov.EnterMoveNextControl = True
        Me.BTextEditKartaNazov.EnterStop = False
        Me.BTextEditKartaNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditKartaNazov.Location = New System.Drawing.Point(723, 725)
        Me.BTextEditKartaNazov.Name = "BTextEditKartaNazov"
        Me.BTextEditKartaNazov.NoUpAndDown = True
        Me.BTextEditKartaNazov.Properties.Appearance.FontSizeDelta = 3
        Me.BTextEditKartaNazov.Properties.Appearance.Options.UseFont = True
        Me.BTextEditKartaNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKartaNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKartaNazov.Properties.ReadOnly = True
        Me.BTextEditKartaNazov.Properties.UseReadOnlyAppearance = False
        Me.BTextEditKartaNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditKartaNazov.Size = New System.Drawing.Size(283, 24)
        Me.BTextEditKartaNazov.StyleController = Me.bLayoutControlHlavne
        Me.BTextEditKartaNazov.TabIndex = 1
        '
        'BLayoutControlItemVazenie
        '
        Me.BLayoutControlItemVazenie.Control = Me.BSimpleButtonNotSelectableVazenie
        Me.BLayoutControlItemVazenie.CustomizationFormText = "Tlačítko váženie"
        Me.BLayoutControlItemVazenie.Location = New System.Drawing.Point(1181, 484)
        Me.BLayoutControlItemVazenie.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemVazenie.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemVazenie.Name = "BLayoutControlItemVazenie"
        Me.BLayoutControlItemVazenie.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemVazenie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemVazenie.TextVisible = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.BLayoutControlItemObal1_4, Me.BLayoutControlItemObal1_1, Me.BLayoutControlItemObal2_4, Me.BLayoutControlItemObal2_1, Me.BLayoutControlItemObal3_4, Me.BLayoutControlItemObal3_1, Me.BLayoutControlItemObal1_3, Me.BLayoutControlItemObal2_3, Me.BLayoutControlItemObal3_3, Me.BLayoutControlItemObal1_2, Me.BLayoutControlItemObal3_2, Me.BLayoutControlItemZrusitDoklad, Me.BLayoutControlItemKartaNazov, Me.BLayoutControlItemObal2_2, Me.BLayoutControlItem6, Me.BLayoutControlItemKartaCislo, Me.SplitterItem2, Me.EmptySpaceItem5, Me.SplitterItem3, Me.BLayoutControlItemVyhladat, Me.EmptySpaceItem6, Me.BLayoutControlItemVymazatPolozku, Me.BLayoutControlItemVybratObjednavku, Me.BLayoutControlItemUlozitDoklad, Me.EmptySpaceItem1, Me.BLayoutControlItemVahaAktualna, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(1351, 754)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLabelControlVahaCelkom
        Me.LayoutControlItem11.CustomizationFormText = "Výsledná suma"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 634)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(196, 60)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(350, 120)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Výsledná suma"
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(1011, 369)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(340, 115)
        '
        'BLayoutControlItemObal1_4
        '
        Me.BLayoutControlItemObal1_4.Control = Me.BSimpleButtonObal1Plus
        Me.BLayoutControlItemObal1_4.Location = New System.Drawing.Point(1260, 135)
        Me.BLayoutControlItemObal1_4.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_4.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_4.Name = "BLayoutControlItemObal1_4"
        Me.BLayoutControlItemObal1_4.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal1_4.TextVisible = False
        '
        'BLayoutControlItemObal1_1
        '
        Me.BLayoutControlItemObal1_1.Control = Me.BSimpleButtonObal1Minus
        Me.BLayoutControlItemObal1_1.Location = New System.Drawing.Point(1011, 135)
        Me.BLayoutControlItemObal1_1.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_1.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_1.Name = "BLayoutControlItemObal1_1"
        Me.BLayoutControlItemObal1_1.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal1_1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal1_1.TextVisible = False
        '
        'BLayoutControlItemObal2_4
        '
        Me.BLayoutControlItemObal2_4.Control = Me.BSimpleButtonObal2Plus
        Me.BLayoutControlItemObal2_4.Location = New System.Drawing.Point(1260, 213)
        Me.BLayoutControlItemObal2_4.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_4.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_4.Name = "BLayoutControlItemObal2_4"
        Me.BLayoutControlItemObal2_4.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal2_4.TextVisible = False
        '
        'BLayoutControlItemObal2_1
        '
        Me.BLayoutControlItemObal2_1.Control = Me.BSimpleButtonObal2Minus
        Me.BLayoutControlItemObal2_1.Location = New System.Drawing.Point(1011, 213)
        Me.BLayoutControlItemObal2_1.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_1.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_1.Name = "BLayoutControlItemObal2_1"
        Me.BLayoutControlItemObal2_1.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal2_1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal2_1.TextVisible = False
        '
        'BLayoutControlItemObal3_4
        '
        Me.BLayoutControlItemObal3_4.Control = Me.BSimpleButtonObal3Plus
        Me.BLayoutControlItemObal3_4.Location = New System.Drawing.Point(1260, 291)
        Me.BLayoutControlItemObal3_4.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_4.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_4.Name = "BLayoutControlItemObal3_4"
        Me.BLayoutControlItemObal3_4.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal3_4.TextVisible = False
        '
        'BLayoutControlItemObal3_1
        '
        Me.BLayoutControlItemObal3_1.Control = Me.BSimpleButtonObal3Minus
        Me.BLayoutControlItemObal3_1.Location = New System.Drawing.Point(1011, 291)
        Me.BLayoutControlItemObal3_1.MaxSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_1.MinSize = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_1.Name = "BLayoutControlItemObal3_1"
        Me.BLayoutControlItemObal3_1.Size = New System.Drawing.Size(91, 78)
        Me.BLayoutControlItemObal3_1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal3_1.TextVisible = False
        '
        'BLayoutControlItemObal1_3
        '
        Me.BLayoutControlItemObal1_3.Control = Me.BLabelObal1
        Me.BLayoutControlItemObal1_3.Location = New System.Drawing.Point(1102, 175)
        Me.BLayoutControlItemObal1_3.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal1_3.Name = "BLayoutControlItemObal1_3"
        Me.BLayoutControlItemObal1_3.Size = New System.Drawing.Size(158, 38)
        Me.BLayoutControlItemObal1_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal1_3.TextVisible = False
        '
        'BLayoutControlItemObal2_3
        '
        Me.BLayoutControlItemObal2_3.Control = Me.BLabelObal2
        Me.BLayoutControlItemObal2_3.Location = New System.Drawing.Point(1102, 253)
        Me.BLayoutControlItemObal2_3.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal2_3.Name = "BLayoutControlItemObal2_3"
        Me.BLayoutControlItemObal2_3.Size = New System.Drawing.Size(158, 38)
        Me.BLayoutControlItemObal2_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal2_3.TextVisible = False
        '
        'BLayoutControlItemObal3_3
        '
        Me.BLayoutControlItemObal3_3.Control = Me.BLabelObal3
        Me.BLayoutControlItemObal3_3.Location = New System.Drawing.Point(1102, 331)
        Me.BLayoutControlItemObal3_3.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal3_3.Name = "BLayoutControlItemObal3_3"
        Me.BLayoutControlItemObal3_3.Size = New System.Drawing.Size(158, 38)
        Me.BLayoutControlItemObal3_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal3_3.TextVisible = False
        '
        'BLayoutControlItemObal1_2
        '
        Me.BLayoutControlItemObal1_2.Control = Me.BLabel1
        Me.BLayoutControlItemObal1_2.Location = New System.Drawing.Point(1102, 135)
        Me.BLayoutControlItemObal1_2.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal1_2.Name = "BLayoutControlItemObal1_2"
        Me.BLayoutControlItemObal1_2.Size = New System.Drawing.Size(158, 40)
        Me.BLayoutControlItemObal1_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal1_2.TextVisible = False
        '
        'BLayoutControlItemObal3_2
        '
        Me.BLayoutControlItemObal3_2.Control = Me.BLabel3
        Me.BLayoutControlItemObal3_2.Location = New System.Drawing.Point(1102, 291)
        Me.BLayoutControlItemObal3_2.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal3_2.Name = "BLayoutControlItemObal3_2"
        Me.BLayoutControlItemObal3_2.Size = New System.Drawing.Size(158, 40)
        Me.BLayoutControlItemObal3_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal3_2.TextVisible = False
        '
        'BLayoutControlItemZrusitDoklad
        '
        Me.BLayoutControlItemZrusitDoklad.Control = Me.BSimpleButtonZrusitDoklad
        Me.BLayoutControlItemZrusitDoklad.Location = New System.Drawing.Point(1011, 664)
        Me.BLayoutControlItemZrusitDoklad.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemZrusitDoklad.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemZrusitDoklad.Name = "BLayoutControlItemZrusitDoklad"
        Me.BLayoutControlItemZrusitDoklad.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemZrusitDoklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemZrusitDoklad.TextVisible = False
        '
        'BLayoutControlItemKartaNazov
        '
        Me.BLayoutControlItemKartaNazov.AppearanceItemCaption.FontSizeDelta = 3
        Me.BLayoutControlItemKartaNazov.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItemKartaNazov.Control = Me.BTextEditKartaNazov
        Me.BLayoutControlItemKartaNazov.CustomizationFormText = "Názov"
        Me.BLayoutControlItemKartaNazov.Location = New System.Drawing.Point(634, 720)
        Me.BLayoutControlItemKartaNazov.Name = "BLayoutControlItemKartaNazov"
        Me.BLayoutControlItemKartaNazov.Size = New System.Drawing.Size(377, 34)
        Me.BLayoutControlItemKartaNazov.Text = "Názov karty"
        Me.BLayoutControlItemKartaNazov.TextSize = New System.Drawing.Size(79, 18)
        '
        'BLayoutControlItemObal2_2
        '
        Me.BLayoutControlItemObal2_2.Control = Me.BLabel2
        Me.BLayoutControlItemObal2_2.Location = New System.Drawing.Point(1102, 213)
        Me.BLayoutControlItemObal2_2.MinSize = New System.Drawing.Size(30, 30)
        Me.BLayoutControlItemObal2_2.Name = "BLayoutControlItemObal2_2"
        Me.BLayoutControlItemObal2_2.Size = New System.Drawing.Size(158, 40)
        Me.BLayoutControlItemObal2_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemObal2_2.TextVisible = False
        '
        'BLayoutControlItemKartaCislo
        '
        Me.BLayoutControlItemKartaCislo.AppearanceItemCaption.FontSizeDelta = 3
        Me.BLayoutControlItemKartaCislo.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItemKartaCislo.Control = Me.BTextEditKartaCislo
        Me.BLayoutControlItemKartaCislo.Location = New System.Drawing.Point(360, 720)
        Me.BLayoutControlItemKartaCislo.Name = "BLayoutControlItemKartaCislo"
        Me.BLayoutControlItemKartaCislo.Size = New System.Drawing.Size(274, 34)
        Me.BLayoutControlItemKartaCislo.Text = "Číslo karty"
        Me.BLayoutControlItemKartaCislo.TextSize = New System.Drawing.Size(79, 18)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 574)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(1011, 10)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(360, 584)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(651, 102)
        '
        'SplitterItem3
        '
        Me.SplitterItem3.Location = New System.Drawing.Point(350, 584)
        Me.SplitterItem3.Name = "SplitterItem3"
        Me.SplitterItem3.Size = New System.Drawing.Size(10, 170)
        '
        'BLayoutControlItemVyhladat
        '
        Me.BLayoutControlItemVyhladat.AppearanceItemCaption.FontSizeDelta = 3
        Me.BLayoutControlItemVyhladat.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLayoutControlItemVyhladat.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItemVyhladat.Control = Me.BTextEditVyhladat
        Me.BLayoutControlItemVyhladat.Location = New System.Drawing.Point(360, 686)
        Me.BLayoutControlItemVyhladat.Name = "BLayoutControlItemVyhladat"
        Me.BLayoutControlItemVyhladat.Size = New System.Drawing.Size(651, 34)
        Me.BLayoutControlItemVyhladat.Text = "Vyhľadať"
        Me.BLayoutControlItemVyhladat.TextSize = New System.Drawing.Size(79, 18)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHtmlStringInCaption = True
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(1011, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(110, 30)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(168, 135)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItemVymazatPolozku
        '
        Me.BLayoutControlItemVymazatPolozku.Control = Me.BSimpleButtonVymazatPolozku
        Me.BLayoutControlItemVymazatPolozku.Location = New System.Drawing.Point(1011, 574)
        Me.BLayoutControlItemVymazatPolozku.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemVymazatPolozku.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemVymazatPolozku.Name = "BLayoutControlItemVymazatPolozku"
        Me.BLayoutControlItemVymazatPolozku.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemVymazatPolozku.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemVymazatPolozku.TextVisible = False
        '
        'BLayoutControlItemVybratObjednavku
        '
        Me.BLayoutControlItemVybratObjednavku.Control = Me.BSimpleButtonVybratObjednavku
        Me.BLayoutControlItemVybratObjednavku.Location = New System.Drawing.Point(1011, 484)
        Me.BLayoutControlItemVybratObjednavku.MaxSize = New System.Drawing.Size(340, 90)
        Me.BLayoutControlItemVybratObjednavku.MinSize = New System.Drawing.Size(340, 90)
        Me.BLayoutControlItemVybratObjednavku.Name = "BLayoutControlItemVybratObjednavku"
        Me.BLayoutControlItemVybratObjednavku.Size = New System.Drawing.Size(340, 90)
        Me.BLayoutControlItemVybratObjednavku.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemVybratObjednavku.TextVisible = False
        '
        'BLayoutControlItemUlozitDoklad
        '
        Me.BLayoutControlItemUlozitDoklad.Control = Me.BSimpleButtonUlozitDoklad
        Me.BLayoutControlItemUlozitDoklad.Location = New System.Drawing.Point(1181, 664)
        Me.BLayoutControlItemUlozitDoklad.MaxSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemUlozitDoklad.MinSize = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemUlozitDoklad.Name = "BLayoutControlItemUlozitDoklad"
        Me.BLayoutControlItemUlozitDoklad.Size = New System.Drawing.Size(170, 90)
        Me.BLayoutControlItemUlozitDoklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemUlozitDoklad.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(1181, 574)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(170, 90)
        '
        'BLayoutControlItemVahaAktualna
        '
        Me.BLayoutControlItemVahaAktualna.Control = Me.BButtonEditPrepinacReadOnlyVahaAktualna
        Me.BLayoutControlItemVahaAktualna.Location = New System.Drawing.Point(0, 584)
        Me.BLayoutControlItemVahaAktualna.Name = "BLayoutControlItemVahaAktualna"
        Me.BLayoutControlItemVahaAktualna.Size = New System.Drawing.Size(350, 50)
        Me.BLayoutControlItemVahaAktualna.Text = "Aktuálna váha"
        Me.BLayoutControlItemVahaAktualna.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLayoutControl1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(1179, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(172, 135)
        Me.BLayoutControlItem1.TextVisible = False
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
        Me.UPanelGridPolozky.GridStatusBar = 0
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
        Me.UPanelGridPolozky.Size = New System.Drawing.Size(1001, 564)
        Me.UPanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozky.StlpcePostFix = Nothing
        Me.UPanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozky.TabIndex = 55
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
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(1011, 574)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'FormExpediciaZalletec
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1351, 754)
        Me.Controls.Add(Me.bLayoutControlHlavne)
        Me.Name = "FormExpediciaZalletec"
        Me.Text = "Expedícia"
        CType(Me.bLayoutControlHlavne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControlHlavne.ResumeLayout(False)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditPrepinacReadOnlyVahaAktualna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKartaCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyhladat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKartaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVazenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.BLayoutControlItemZrusitDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartaNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObal2_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKartaCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyhladat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVymazatPolozku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVybratObjednavku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUlozitDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVahaAktualna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bLayoutControlHlavne As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditKartaNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLabelControlVahaCelkom As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemKartaNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonNotSelectableVazenie As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemVazenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonObal3Minus As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal3Plus As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal2Minus As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal2Plus As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal1Minus As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonObal1Plus As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemObal1_4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal1_1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal2_4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal2_1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal3_4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal3_1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelObal3 As bLabel
    Friend WithEvents BLabelObal2 As bLabel
    Friend WithEvents BLabelObal1 As bLabel
    Friend WithEvents BLayoutControlItemObal1_3 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal2_3 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal3_3 As bLayoutControlItem
    Friend WithEvents BLabel3 As bLabel
    Friend WithEvents BLabel1 As bLabel
    Friend WithEvents BLayoutControlItemObal1_2 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObal3_2 As bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusitDoklad As bSimpleButtonNotSelectable
    Friend WithEvents BSimpleButtonUlozitDoklad As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemUlozitDoklad As bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusitDoklad As bLayoutControlItem
    Friend WithEvents BLabel2 As bLabel
    Friend WithEvents BLayoutControlItemObal2_2 As bLayoutControlItem
    Friend WithEvents BTextEditVyhladat As bTextEditEAN
    Friend WithEvents BLayoutControlItemVyhladat As bLayoutControlItem
    Friend WithEvents BSimpleButtonVymazatPolozku As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemVymazatPolozku As bLayoutControlItem
    Friend WithEvents UPanelGridPolozky As uPanelGridPolFS
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BSimpleButtonVybratObjednavku As bSimpleButtonNotSelectable
    Friend WithEvents BLayoutControlItemVybratObjednavku As bLayoutControlItem
    Friend WithEvents BTextEditKartaCislo As bTextEdit
    Friend WithEvents BLayoutControlItemKartaCislo As bLayoutControlItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem3 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTimerVaha As bTimer
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BButtonEditPrepinacReadOnlyVahaAktualna As bButtonEditPrepinacReadOnly
    Friend WithEvents BLayoutControlItemVahaAktualna As bLayoutControlItem
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BSimpleButtonZadatHmotnost As bSimpleButton
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
End Namespace
