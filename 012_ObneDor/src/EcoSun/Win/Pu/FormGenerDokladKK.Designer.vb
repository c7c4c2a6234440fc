Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGenerDokladKK
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGenerDokladKK))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditKK = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonVypocetKK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKontrola = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditKK = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditCisloDokladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditDruhKK = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetVynosKK = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetNakladKK = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BSimpleButtonParUct = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.lblRok = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUcet4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemUcet3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblError = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCalcEditKK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKK.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditKK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhKK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetVynosKK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetNakladKK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKK)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVypocetKK)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonKontrola)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditKK)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCisloDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDruhKK)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcetVynosKK)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcetNakladKK)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonParUct)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(789, 209, 250, 350))
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(354, 271)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCalcEditKK
        '
        Me.BCalcEditKK.EnterIndex = 0
        Me.BCalcEditKK.EnterStop = False
        Me.BCalcEditKK.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKK.Location = New System.Drawing.Point(189, 29)
        Me.BCalcEditKK.Name = "BCalcEditKK"
        Me.BCalcEditKK.NemenitDisabledColor = False
        Me.BCalcEditKK.NezobrazovatKalkulacku = True
        Me.BCalcEditKK.NezobrazovatNulu = False
        Me.BCalcEditKK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKK.Properties.ReadOnly = True
        Me.BCalcEditKK.Size = New System.Drawing.Size(74, 20)
        Me.BCalcEditKK.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKK.TabIndex = 173
        Me.BCalcEditKK.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonVypocetKK
        '
        Me.BSimpleButtonVypocetKK.EnterIndex = 0
        Me.BSimpleButtonVypocetKK.EnterMoveNextControl = False
        Me.BSimpleButtonVypocetKK.EnterStop = False
        Me.BSimpleButtonVypocetKK.Location = New System.Drawing.Point(12, 29)
        Me.BSimpleButtonVypocetKK.Name = "BSimpleButtonVypocetKK"
        Me.BSimpleButtonVypocetKK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVypocetKK.Size = New System.Drawing.Size(173, 22)
        Me.BSimpleButtonVypocetKK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVypocetKK.TabIndex = 172
        Me.BSimpleButtonVypocetKK.Text = "Výpočet koncoročného koeficientu"
        '
        'BSimpleButtonKontrola
        '
        Me.BSimpleButtonKontrola.EnterIndex = 0
        Me.BSimpleButtonKontrola.EnterMoveNextControl = False
        Me.BSimpleButtonKontrola.EnterStop = False
        Me.BSimpleButtonKontrola.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonKontrola.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonKontrola.Location = New System.Drawing.Point(12, 237)
        Me.BSimpleButtonKontrola.Name = "BSimpleButtonKontrola"
        Me.BSimpleButtonKontrola.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKontrola.Size = New System.Drawing.Size(101, 22)
        Me.BSimpleButtonKontrola.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonKontrola.TabIndex = 171
        Me.BSimpleButtonKontrola.Text = "Kontrola"
        '
        'BDateEditKK
        '
        Me.BDateEditKK.EditValue = Nothing
        Me.BDateEditKK.EnterIndex = 0
        Me.BDateEditKK.EnterStop = False
        Me.BDateEditKK.HodnotaAutomatickyPamatat = False
        Me.BDateEditKK.Location = New System.Drawing.Point(83, 72)
        Me.BDateEditKK.Name = "BDateEditKK"
        Me.BDateEditKK.NoUpAndDown = True
        Me.BDateEditKK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKK.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditKK.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKK.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKK.Size = New System.Drawing.Size(102, 20)
        Me.BDateEditKK.StyleController = Me.BLayoutControlMain
        Me.BDateEditKK.TabIndex = 170
        '
        'BCalcEditCisloDokladu
        '
        Me.BCalcEditCisloDokladu.EnterIndex = 0
        Me.BCalcEditCisloDokladu.EnterStop = False
        Me.BCalcEditCisloDokladu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCisloDokladu.Location = New System.Drawing.Point(83, 120)
        Me.BCalcEditCisloDokladu.Name = "BCalcEditCisloDokladu"
        Me.BCalcEditCisloDokladu.NemenitDisabledColor = False
        Me.BCalcEditCisloDokladu.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloDokladu.NezobrazovatNulu = False
        Me.BCalcEditCisloDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCisloDokladu.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditCisloDokladu.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCisloDokladu.TabIndex = 168
        Me.BCalcEditCisloDokladu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(236, 237)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(106, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 6
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(117, 237)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(115, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 5
        Me.BSimpleButtonOK.Text = "Generovať"
        '
        'BLookUpEditDruhKK
        '
        Me.BLookUpEditDruhKK.DajLenPrezeranie = False
        Me.BLookUpEditDruhKK.EditValueObject = Nothing
        Me.BLookUpEditDruhKK.EnterIndex = 0
        Me.BLookUpEditDruhKK.EnterMoveNextControl = True
        Me.BLookUpEditDruhKK.EnterStop = False
        Me.BLookUpEditDruhKK.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDruhKK.Location = New System.Drawing.Point(83, 96)
        Me.BLookUpEditDruhKK.Name = "BLookUpEditDruhKK"
        Me.BLookUpEditDruhKK.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhKK.NoUpAndDown = True
        Me.BLookUpEditDruhKK.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhKK.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhKK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditDruhKK.Properties.NullText = ""
        Me.BLookUpEditDruhKK.Size = New System.Drawing.Size(102, 20)
        Me.BLookUpEditDruhKK.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDruhKK.TabIndex = 167
        Me.BLookUpEditDruhKK.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetVynosKK
        '
        Me.BLookUpEditUcetVynosKK.DajLenPrezeranie = False
        Me.BLookUpEditUcetVynosKK.EditValueObject = Nothing
        Me.BLookUpEditUcetVynosKK.EnterIndex = 0
        Me.BLookUpEditUcetVynosKK.EnterMoveNextControl = True
        Me.BLookUpEditUcetVynosKK.EnterStop = False
        Me.BLookUpEditUcetVynosKK.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetVynosKK.Location = New System.Drawing.Point(172, 144)
        Me.BLookUpEditUcetVynosKK.Name = "BLookUpEditUcetVynosKK"
        Me.BLookUpEditUcetVynosKK.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetVynosKK.NoUpAndDown = True
        Me.BLookUpEditUcetVynosKK.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetVynosKK.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetVynosKK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditUcetVynosKK.Properties.NullText = ""
        Me.BLookUpEditUcetVynosKK.Size = New System.Drawing.Size(88, 20)
        Me.BLookUpEditUcetVynosKK.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcetVynosKK.TabIndex = 142
        Me.BLookUpEditUcetVynosKK.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetNakladKK
        '
        Me.BLookUpEditUcetNakladKK.DajLenPrezeranie = False
        Me.BLookUpEditUcetNakladKK.EditValueObject = Nothing
        Me.BLookUpEditUcetNakladKK.EnterIndex = 0
        Me.BLookUpEditUcetNakladKK.EnterMoveNextControl = True
        Me.BLookUpEditUcetNakladKK.EnterStop = False
        Me.BLookUpEditUcetNakladKK.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetNakladKK.Location = New System.Drawing.Point(172, 168)
        Me.BLookUpEditUcetNakladKK.Name = "BLookUpEditUcetNakladKK"
        Me.BLookUpEditUcetNakladKK.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetNakladKK.NoUpAndDown = True
        Me.BLookUpEditUcetNakladKK.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetNakladKK.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetNakladKK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditUcetNakladKK.Properties.NullText = ""
        Me.BLookUpEditUcetNakladKK.Size = New System.Drawing.Size(88, 20)
        Me.BLookUpEditUcetNakladKK.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcetNakladKK.TabIndex = 142
        Me.BLookUpEditUcetNakladKK.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonParUct
        '
        Me.BSimpleButtonParUct.EnterIndex = 0
        Me.BSimpleButtonParUct.EnterMoveNextControl = False
        Me.BSimpleButtonParUct.EnterStop = False
        Me.BSimpleButtonParUct.Location = New System.Drawing.Point(12, 192)
        Me.BSimpleButtonParUct.Name = "BSimpleButtonParUct"
        Me.BSimpleButtonParUct.PaintDisabledAsEnabled = False
        Me.BSimpleButtonParUct.Size = New System.Drawing.Size(248, 22)
        Me.BSimpleButtonParUct.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonParUct.TabIndex = 169
        Me.BSimpleButtonParUct.Text = "Parametre účtovania"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.lblRok, Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.LayoutControlItemUcet4, Me.LayoutControlItemUcet3, Me.EmptySpaceItem4, Me.BLayoutControlItem4, Me.EmptySpaceItem5, Me.BLayoutControlItem2, Me.lblError, Me.BLayoutControlItem6})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(354, 271)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.Location = New System.Drawing.Point(105, 225)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(119, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem3.Location = New System.Drawing.Point(224, 225)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(110, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 206)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 1)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(334, 19)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lblRok
        '
        Me.lblRok.AllowHotTrack = False
        Me.lblRok.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.lblRok.AppearanceItemCaption.Options.UseFont = True
        Me.lblRok.Location = New System.Drawing.Point(0, 0)
        Me.lblRok.Name = "lblRok"
        Me.lblRok.Size = New System.Drawing.Size(334, 17)
        Me.lblRok.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditDruhKK
        Me.LayoutControlItem1.CustomizationFormText = "Druh dok."
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(177, 24)
        Me.LayoutControlItem1.Text = "Druh dokladu"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(66, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(177, 60)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(157, 72)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(255, 17)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(79, 26)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditCisloDokladu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 108)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItem1.Text = "Číslo dokladu"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(66, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEditKK
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(177, 24)
        Me.BLayoutControlItem3.Text = "Dátum"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(66, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BSimpleButtonKontrola
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 225)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(105, 26)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'LayoutControlItemUcet4
        '
        Me.LayoutControlItemUcet4.Control = Me.BLookUpEditUcetNakladKK
        Me.LayoutControlItemUcet4.CustomizationFormText = "Účet kurzovej straty"
        Me.LayoutControlItemUcet4.Location = New System.Drawing.Point(0, 156)
        Me.LayoutControlItemUcet4.Name = "LayoutControlItemUcet4"
        Me.LayoutControlItemUcet4.Size = New System.Drawing.Size(252, 24)
        Me.LayoutControlItemUcet4.Text = "Nákladový účet preúčtovania KK"
        Me.LayoutControlItemUcet4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemUcet4.TextSize = New System.Drawing.Size(155, 13)
        Me.LayoutControlItemUcet4.TextToControlDistance = 5
        '
        'LayoutControlItemUcet3
        '
        Me.LayoutControlItemUcet3.Control = Me.BLookUpEditUcetVynosKK
        Me.LayoutControlItemUcet3.CustomizationFormText = "Účet kurzového zisku"
        Me.LayoutControlItemUcet3.Location = New System.Drawing.Point(0, 132)
        Me.LayoutControlItemUcet3.Name = "LayoutControlItemUcet3"
        Me.LayoutControlItemUcet3.Size = New System.Drawing.Size(252, 24)
        Me.LayoutControlItemUcet3.Text = "Výnosový účet preúčtovania KK"
        Me.LayoutControlItemUcet3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemUcet3.TextSize = New System.Drawing.Size(155, 13)
        Me.LayoutControlItemUcet3.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(252, 132)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(82, 48)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSimpleButtonParUct
        Me.BLayoutControlItem4.CustomizationFormText = "BLayoutControlItem2"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 180)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(252, 26)
        Me.BLayoutControlItem4.Text = "BLayoutControlItem2"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(252, 180)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(82, 26)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonVypocetKK
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(177, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'lblError
        '
        Me.lblError.AllowHotTrack = False
        Me.lblError.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblError.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblError.Location = New System.Drawing.Point(0, 43)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(334, 17)
        Me.lblError.Text = " "
        Me.lblError.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lblError.TextSize = New System.Drawing.Size(3, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditKK
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(177, 17)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(78, 26)
        Me.BLayoutControlItem6.Text = "KK"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextToControlDistance = 0
        Me.BLayoutControlItem6.TextVisible = False
        '
        'FormGenerDokladKK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 271)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormGenerDokladKK"
        Me.Text = "Generovanie rozdielového dokladu KK"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCalcEditKK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKK.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditKK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhKK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetVynosKK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetNakladKK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents lblRok As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditDruhKK As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetVynosKK As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcet3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetNakladKK As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcet4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditCisloDokladu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditKK As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonParUct As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButtonKontrola As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents lblError As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditKK As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BSimpleButtonVypocetKK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
