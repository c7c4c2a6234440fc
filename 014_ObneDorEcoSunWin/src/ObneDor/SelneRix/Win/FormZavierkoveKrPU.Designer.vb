Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormZavierkoveKrPU
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormZavierkoveKrPU))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonParUct = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditZKR = New ObneDor.Fw.Win.bDateEdit()
        Me.BSimpleButtonKL = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditCisloDokladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditDruhZKR = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetZKrZisk = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLookUpEditUcetZKrStrata = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.lblRok = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemUcet3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemUcet4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblError = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BDateEditZKR.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhZKR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetZKrZisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUcetZKrStrata.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUcet4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonParUct)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditZKR)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonKL)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCisloDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDruhZKR)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcetZKrZisk)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditUcetZKrStrata)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "1"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(789, 209, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(354, 256)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonParUct
        '
        Me.BSimpleButtonParUct.EnterIndex = 0
        Me.BSimpleButtonParUct.EnterMoveNextControl = False
        Me.BSimpleButtonParUct.EnterStop = False
        Me.BSimpleButtonParUct.Location = New System.Drawing.Point(222, 159)
        Me.BSimpleButtonParUct.Name = "BSimpleButtonParUct"
        Me.BSimpleButtonParUct.PaintDisabledAsEnabled = False
        Me.BSimpleButtonParUct.Size = New System.Drawing.Size(120, 22)
        Me.BSimpleButtonParUct.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonParUct.TabIndex = 171
        Me.BSimpleButtonParUct.Text = "Parametre účtovania"
        '
        'BDateEditZKR
        '
        Me.BDateEditZKR.EditValue = Nothing
        Me.BDateEditZKR.EnterIndex = 0
        Me.BDateEditZKR.EnterStop = False
        Me.BDateEditZKR.HodnotaAutomatickyPamatat = False
        Me.BDateEditZKR.Location = New System.Drawing.Point(118, 39)
        Me.BDateEditZKR.Name = "BDateEditZKR"
        Me.BDateEditZKR.NoUpAndDown = True
        Me.BDateEditZKR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZKR.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZKR.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZKR.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZKR.Size = New System.Drawing.Size(100, 20)
        Me.BDateEditZKR.StyleController = Me.BLayoutControlMain
        Me.BDateEditZKR.TabIndex = 170
        '
        'BSimpleButtonKL
        '
        Me.BSimpleButtonKL.EnterIndex = 0
        Me.BSimpleButtonKL.EnterMoveNextControl = False
        Me.BSimpleButtonKL.EnterStop = False
        Me.BSimpleButtonKL.Location = New System.Drawing.Point(12, 159)
        Me.BSimpleButtonKL.Name = "BSimpleButtonKL"
        Me.BSimpleButtonKL.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKL.Size = New System.Drawing.Size(206, 22)
        Me.BSimpleButtonKL.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonKL.TabIndex = 169
        Me.BSimpleButtonKL.Text = "Kurzový lístok"
        '
        'BCalcEditCisloDokladu
        '
        Me.BCalcEditCisloDokladu.EnterIndex = 0
        Me.BCalcEditCisloDokladu.EnterStop = False
        Me.BCalcEditCisloDokladu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCisloDokladu.Location = New System.Drawing.Point(118, 87)
        Me.BCalcEditCisloDokladu.Name = "BCalcEditCisloDokladu"
        Me.BCalcEditCisloDokladu.NemenitDisabledColor = False
        Me.BCalcEditCisloDokladu.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloDokladu.NezobrazovatNulu = False
        Me.BCalcEditCisloDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCisloDokladu.Size = New System.Drawing.Size(100, 20)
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
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(182, 222)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(160, 22)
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
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(12, 222)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(166, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 5
        Me.BSimpleButtonOK.Text = "Generovať"
        '
        'BLookUpEditDruhZKR
        '
        Me.BLookUpEditDruhZKR.DajLenPrezeranie = False
        Me.BLookUpEditDruhZKR.EditValueObject = Nothing
        Me.BLookUpEditDruhZKR.EnterIndex = 0
        Me.BLookUpEditDruhZKR.EnterMoveNextControl = True
        Me.BLookUpEditDruhZKR.EnterStop = False
        Me.BLookUpEditDruhZKR.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDruhZKR.Location = New System.Drawing.Point(118, 63)
        Me.BLookUpEditDruhZKR.Name = "BLookUpEditDruhZKR"
        Me.BLookUpEditDruhZKR.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhZKR.NoUpAndDown = True
        Me.BLookUpEditDruhZKR.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhZKR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhZKR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditDruhZKR.Properties.NullText = ""
        Me.BLookUpEditDruhZKR.Size = New System.Drawing.Size(100, 20)
        Me.BLookUpEditDruhZKR.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDruhZKR.TabIndex = 167
        Me.BLookUpEditDruhZKR.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetZKrZisk
        '
        Me.BLookUpEditUcetZKrZisk.DajLenPrezeranie = False
        Me.BLookUpEditUcetZKrZisk.EditValueObject = Nothing
        Me.BLookUpEditUcetZKrZisk.EnterIndex = 0
        Me.BLookUpEditUcetZKrZisk.EnterMoveNextControl = True
        Me.BLookUpEditUcetZKrZisk.EnterStop = False
        Me.BLookUpEditUcetZKrZisk.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetZKrZisk.Location = New System.Drawing.Point(118, 111)
        Me.BLookUpEditUcetZKrZisk.Name = "BLookUpEditUcetZKrZisk"
        Me.BLookUpEditUcetZKrZisk.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetZKrZisk.NoUpAndDown = True
        Me.BLookUpEditUcetZKrZisk.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetZKrZisk.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetZKrZisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditUcetZKrZisk.Properties.NullText = ""
        Me.BLookUpEditUcetZKrZisk.Size = New System.Drawing.Size(100, 20)
        Me.BLookUpEditUcetZKrZisk.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcetZKrZisk.TabIndex = 142
        Me.BLookUpEditUcetZKrZisk.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUcetZKrStrata
        '
        Me.BLookUpEditUcetZKrStrata.DajLenPrezeranie = False
        Me.BLookUpEditUcetZKrStrata.EditValueObject = Nothing
        Me.BLookUpEditUcetZKrStrata.EnterIndex = 0
        Me.BLookUpEditUcetZKrStrata.EnterMoveNextControl = True
        Me.BLookUpEditUcetZKrStrata.EnterStop = False
        Me.BLookUpEditUcetZKrStrata.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUcetZKrStrata.Location = New System.Drawing.Point(118, 135)
        Me.BLookUpEditUcetZKrStrata.Name = "BLookUpEditUcetZKrStrata"
        Me.BLookUpEditUcetZKrStrata.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcetZKrStrata.NoUpAndDown = True
        Me.BLookUpEditUcetZKrStrata.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcetZKrStrata.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcetZKrStrata.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BLookUpEditUcetZKrStrata.Properties.NullText = ""
        Me.BLookUpEditUcetZKrStrata.Size = New System.Drawing.Size(100, 20)
        Me.BLookUpEditUcetZKrStrata.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditUcetZKrStrata.TabIndex = 142
        Me.BLookUpEditUcetZKrStrata.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.lblRok, Me.LayoutControlItem1, Me.LayoutControlItemUcet3, Me.LayoutControlItemUcet4, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem3, Me.lblError, Me.BLayoutControlItem2, Me.BLayoutControlItem4})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(354, 256)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 210)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(170, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem3.Location = New System.Drawing.Point(170, 210)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(164, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 190)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 1)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(334, 20)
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
        Me.lblRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblRok.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditDruhZKR
        Me.LayoutControlItem1.CustomizationFormText = "Druh dok."
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem1.Text = "Druh dokladu"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItemUcet3
        '
        Me.LayoutControlItemUcet3.Control = Me.BLookUpEditUcetZKrZisk
        Me.LayoutControlItemUcet3.CustomizationFormText = "Účet kurzového zisku"
        Me.LayoutControlItemUcet3.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItemUcet3.Name = "LayoutControlItemUcet3"
        Me.LayoutControlItemUcet3.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItemUcet3.Text = "Účet kurzového zisku"
        Me.LayoutControlItemUcet3.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItemUcet4
        '
        Me.LayoutControlItemUcet4.Control = Me.BLookUpEditUcetZKrStrata
        Me.LayoutControlItemUcet4.CustomizationFormText = "Účet kurzovej straty"
        Me.LayoutControlItemUcet4.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItemUcet4.Name = "LayoutControlItemUcet4"
        Me.LayoutControlItemUcet4.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItemUcet4.Text = "Účet kurzovej straty"
        Me.LayoutControlItemUcet4.TextSize = New System.Drawing.Size(101, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(210, 27)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(124, 120)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 17)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(334, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditCisloDokladu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(210, 24)
        Me.BLayoutControlItem1.Text = "Číslo dokladu"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(101, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEditZKR
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 27)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(210, 24)
        Me.BLayoutControlItem3.Text = "Dátum"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(101, 13)
        '
        'lblError
        '
        Me.lblError.AllowHotTrack = False
        Me.lblError.AppearanceItemCaption.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblError.AppearanceItemCaption.Options.UseForeColor = True
        Me.lblError.Location = New System.Drawing.Point(0, 173)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(334, 17)
        Me.lblError.Text = " "
        Me.lblError.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lblError.TextSize = New System.Drawing.Size(3, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonKL
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 147)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(210, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSimpleButtonParUct
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(210, 147)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(124, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'FormZavierkoveKrPU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 256)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormZavierkoveKrPU"
        Me.Text = "Závierkové kurzové rozdiely PU"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BDateEditZKR.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhZKR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetZKrZisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUcetZKrStrata.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUcet4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents BLookUpEditDruhZKR As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetZKrZisk As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcet3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditUcetZKrStrata As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemUcet4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditCisloDokladu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonKL As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditZKR As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lblError As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonParUct As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
