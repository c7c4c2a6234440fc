Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ShopPredajMini
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopPredajMini))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRadioGroupTyp = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonTlac = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonMinus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPlus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelControlCelkom = New ObneDor.Fw.Win.bLabelControl()
        Me.BComboBoxEditDPH = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BCalcEditKusy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditCena = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditMJ = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCena = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKusy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPlus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMinus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BRadioGroupTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKusy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPlus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMinus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BRadioGroupTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonTlac)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonMinus)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonPlus)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelControlCelkom)
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditDPH)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditKusy)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditCena)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditMJ)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(706, 157, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(494, 239)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BRadioGroupTyp
        '
        Me.BRadioGroupTyp.EditValue = 0
        Me.BRadioGroupTyp.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupTyp.Location = New System.Drawing.Point(12, 179)
        Me.BRadioGroupTyp.Name = "BRadioGroupTyp"
        Me.BRadioGroupTyp.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupTyp.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTyp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTyp.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Predaj"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Úhrada faktúry")})
        Me.BRadioGroupTyp.Size = New System.Drawing.Size(232, 48)
        Me.BRadioGroupTyp.StyleController = Me.BLayoutControlMain
        Me.BRadioGroupTyp.TabIndex = 14
        '
        'BSimpleButtonTlac
        '
        Me.BSimpleButtonTlac.EnterIndex = 0
        Me.BSimpleButtonTlac.EnterMoveNextControl = False
        Me.BSimpleButtonTlac.EnterStop = False
        Me.BSimpleButtonTlac.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonTlac.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonTlac.Location = New System.Drawing.Point(258, 205)
        Me.BSimpleButtonTlac.Name = "BSimpleButtonTlac"
        Me.BSimpleButtonTlac.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTlac.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonTlac.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonTlac.TabIndex = 13
        Me.BSimpleButtonTlac.Text = "Uzatvoriť"
        '
        'BSimpleButtonMinus
        '
        Me.BSimpleButtonMinus.EnterIndex = 0
        Me.BSimpleButtonMinus.EnterMoveNextControl = False
        Me.BSimpleButtonMinus.EnterStop = False
        Me.BSimpleButtonMinus.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonMinus.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonMinus.Location = New System.Drawing.Point(372, 179)
        Me.BSimpleButtonMinus.Name = "BSimpleButtonMinus"
        Me.BSimpleButtonMinus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonMinus.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonMinus.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonMinus.TabIndex = 12
        Me.BSimpleButtonMinus.Text = "Vrátenie"
        '
        'BSimpleButtonPlus
        '
        Me.BSimpleButtonPlus.EnterIndex = 0
        Me.BSimpleButtonPlus.EnterMoveNextControl = False
        Me.BSimpleButtonPlus.EnterStop = False
        Me.BSimpleButtonPlus.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonPlus.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonPlus.Location = New System.Drawing.Point(258, 179)
        Me.BSimpleButtonPlus.Name = "BSimpleButtonPlus"
        Me.BSimpleButtonPlus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPlus.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonPlus.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonPlus.TabIndex = 11
        Me.BSimpleButtonPlus.Text = "Normálne"
        '
        'BLabelControlCelkom
        '
        Me.BLabelControlCelkom.Appearance.Font = New System.Drawing.Font("Tahoma", 54.17355!)
        Me.BLabelControlCelkom.Appearance.Options.UseFont = True
        Me.BLabelControlCelkom.Appearance.Options.UseTextOptions = True
        Me.BLabelControlCelkom.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelControlCelkom.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.BLabelControlCelkom.FontAutoSize = True
        Me.BLabelControlCelkom.Location = New System.Drawing.Point(12, 84)
        Me.BLabelControlCelkom.Name = "BLabelControlCelkom"
        Me.BLabelControlCelkom.Size = New System.Drawing.Size(470, 91)
        Me.BLabelControlCelkom.StyleController = Me.BLayoutControlMain
        Me.BLabelControlCelkom.TabIndex = 10
        Me.BLabelControlCelkom.Text = "0,00"
        '
        'BComboBoxEditDPH
        '
        Me.BComboBoxEditDPH.EnterIndex = 0
        Me.BComboBoxEditDPH.EnterStop = False
        Me.BComboBoxEditDPH.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditDPH.Location = New System.Drawing.Point(342, 60)
        Me.BComboBoxEditDPH.Name = "BComboBoxEditDPH"
        Me.BComboBoxEditDPH.NoUpAndDown = False
        Me.BComboBoxEditDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditDPH.Properties.Items.AddRange(New Object() {"Skupina ""A""", "Skupina ""B""", "Skupina ""C""", "Skupina ""D""", "Skupina ""E""", "Skupina ""F""", "Skupina ""G""", "Skupina ""H"""})
        Me.BComboBoxEditDPH.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.BComboBoxEditDPH.Size = New System.Drawing.Size(140, 20)
        Me.BComboBoxEditDPH.StyleController = Me.BLayoutControlMain
        Me.BComboBoxEditDPH.TabIndex = 9
        '
        'BCalcEditKusy
        '
        Me.BCalcEditKusy.EnterIndex = 0
        Me.BCalcEditKusy.EnterStop = False
        Me.BCalcEditKusy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusy.Location = New System.Drawing.Point(106, 36)
        Me.BCalcEditKusy.Name = "BCalcEditKusy"
        Me.BCalcEditKusy.NemenitDisabledColor = False
        Me.BCalcEditKusy.NezobrazovatKalkulacku = False
        Me.BCalcEditKusy.NezobrazovatNulu = False
        Me.BCalcEditKusy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditKusy.Properties.Mask.BeepOnError = True
        Me.BCalcEditKusy.Properties.Mask.EditMask = "n3"
        Me.BCalcEditKusy.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditKusy.Properties.Precision = 3
        Me.BCalcEditKusy.Size = New System.Drawing.Size(138, 20)
        Me.BCalcEditKusy.StyleController = Me.BLayoutControlMain
        Me.BCalcEditKusy.TabIndex = 8
        Me.BCalcEditKusy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCena
        '
        Me.BCalcEditCena.EnterIndex = 0
        Me.BCalcEditCena.EnterStop = False
        Me.BCalcEditCena.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCena.Location = New System.Drawing.Point(106, 60)
        Me.BCalcEditCena.Name = "BCalcEditCena"
        Me.BCalcEditCena.NemenitDisabledColor = False
        Me.BCalcEditCena.NezobrazovatKalkulacku = False
        Me.BCalcEditCena.NezobrazovatNulu = False
        Me.BCalcEditCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCena.Properties.Mask.BeepOnError = True
        Me.BCalcEditCena.Properties.Mask.EditMask = "n2"
        Me.BCalcEditCena.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BCalcEditCena.Properties.Precision = 2
        Me.BCalcEditCena.Size = New System.Drawing.Size(138, 20)
        Me.BCalcEditCena.StyleController = Me.BLayoutControlMain
        Me.BCalcEditCena.TabIndex = 7
        Me.BCalcEditCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditMJ
        '
        Me.BTextEditMJ.EnterIndex = 0
        Me.BTextEditMJ.EnterStop = False
        Me.BTextEditMJ.HodnotaAutomatickyPamatat = False
        Me.BTextEditMJ.Location = New System.Drawing.Point(342, 36)
        Me.BTextEditMJ.Name = "BTextEditMJ"
        Me.BTextEditMJ.NoUpAndDown = True
        Me.BTextEditMJ.Properties.MaxLength = 3
        Me.BTextEditMJ.ReadOnlyKeepNormalColors = True
        Me.BTextEditMJ.Size = New System.Drawing.Size(140, 20)
        Me.BTextEditMJ.StyleController = Me.BLayoutControlMain
        Me.BTextEditMJ.TabIndex = 6
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(106, 12)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(376, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 5
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(372, 205)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(110, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 4
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemNazov, Me.BLayoutControlItemCena, Me.BLayoutControlItemKusy, Me.BLayoutControlItemMJ, Me.BLayoutControlItemDPH, Me.BLayoutControlItemPlus, Me.BLayoutControlItemMinus, Me.BLayoutControlItem1, Me.BLayoutControlItemTyp, Me.BLayoutControlItemTlac, Me.BLayoutControlItemZrusit, Me.EmptySpaceItem1})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(494, 239)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(474, 24)
        Me.BLayoutControlItemNazov.Text = "Názov"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItemCena
        '
        Me.BLayoutControlItemCena.Control = Me.BCalcEditCena
        Me.BLayoutControlItemCena.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemCena.Name = "BLayoutControlItemCena"
        Me.BLayoutControlItemCena.Size = New System.Drawing.Size(236, 24)
        Me.BLayoutControlItemCena.Text = "Jednotková cena"
        Me.BLayoutControlItemCena.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItemKusy
        '
        Me.BLayoutControlItemKusy.Control = Me.BCalcEditKusy
        Me.BLayoutControlItemKusy.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemKusy.Name = "BLayoutControlItemKusy"
        Me.BLayoutControlItemKusy.Size = New System.Drawing.Size(236, 24)
        Me.BLayoutControlItemKusy.Text = "Množstvo"
        Me.BLayoutControlItemKusy.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItemMJ
        '
        Me.BLayoutControlItemMJ.Control = Me.BTextEditMJ
        Me.BLayoutControlItemMJ.Location = New System.Drawing.Point(236, 24)
        Me.BLayoutControlItemMJ.Name = "BLayoutControlItemMJ"
        Me.BLayoutControlItemMJ.Size = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItemMJ.Text = "MJ"
        Me.BLayoutControlItemMJ.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItemDPH
        '
        Me.BLayoutControlItemDPH.Control = Me.BComboBoxEditDPH
        Me.BLayoutControlItemDPH.Location = New System.Drawing.Point(236, 48)
        Me.BLayoutControlItemDPH.Name = "BLayoutControlItemDPH"
        Me.BLayoutControlItemDPH.Size = New System.Drawing.Size(238, 24)
        Me.BLayoutControlItemDPH.Text = "DPH"
        Me.BLayoutControlItemDPH.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItemPlus
        '
        Me.BLayoutControlItemPlus.Control = Me.BSimpleButtonPlus
        Me.BLayoutControlItemPlus.Location = New System.Drawing.Point(246, 167)
        Me.BLayoutControlItemPlus.Name = "BLayoutControlItemPlus"
        Me.BLayoutControlItemPlus.Size = New System.Drawing.Size(114, 26)
        Me.BLayoutControlItemPlus.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPlus.TextVisible = False
        '
        'BLayoutControlItemMinus
        '
        Me.BLayoutControlItemMinus.Control = Me.BSimpleButtonMinus
        Me.BLayoutControlItemMinus.Location = New System.Drawing.Point(360, 167)
        Me.BLayoutControlItemMinus.Name = "BLayoutControlItemMinus"
        Me.BLayoutControlItemMinus.Size = New System.Drawing.Size(114, 26)
        Me.BLayoutControlItemMinus.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemMinus.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLabelControlCelkom
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(14, 17)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(474, 95)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItemTyp
        '
        Me.BLayoutControlItemTyp.Control = Me.BRadioGroupTyp
        Me.BLayoutControlItemTyp.Location = New System.Drawing.Point(0, 167)
        Me.BLayoutControlItemTyp.Name = "BLayoutControlItemTyp"
        Me.BLayoutControlItemTyp.Size = New System.Drawing.Size(236, 52)
        Me.BLayoutControlItemTyp.Text = "Typ"
        Me.BLayoutControlItemTyp.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTyp.TextVisible = False
        '
        'BLayoutControlItemTlac
        '
        Me.BLayoutControlItemTlac.Control = Me.BSimpleButtonTlac
        Me.BLayoutControlItemTlac.Location = New System.Drawing.Point(246, 193)
        Me.BLayoutControlItemTlac.Name = "BLayoutControlItemTlac"
        Me.BLayoutControlItemTlac.Size = New System.Drawing.Size(114, 26)
        Me.BLayoutControlItemTlac.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlac.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(360, 193)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(114, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(236, 167)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 52)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'ShopPredajMini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(494, 239)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ShopPredajMini"
        Me.Text = "Predaj MINI"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BRadioGroupTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKusy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPlus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMinus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditDPH As Fw.Win.bComboBoxEdit
    Friend WithEvents BCalcEditKusy As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCena As Fw.Win.bCalcEdit
    Friend WithEvents BTextEditMJ As Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemCena As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemKusy As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMJ As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDPH As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonMinus As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPlus As Fw.Win.bSimpleButton
    Friend WithEvents BLabelControlCelkom As Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPlus As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMinus As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonTlac As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemTlac As Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupTyp As Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItemTyp As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
