Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisDruhKontroly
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BEnumGridLookUpEditNegativnyVysledok = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditPozitivnyVysledok = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BMemoEditPopisKontroly = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditKodKontroly = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoKategoriaReviznejSpravy = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BEnumGridLookUpEditDruhZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoSkupinaKontrol = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BEnumGridLookUpEditNegativnyVysledok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditPozitivnyVysledok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopisKontroly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodKontroly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSkupinaKontrol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 220)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(628, 42)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSkupinaKontrol)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditNegativnyVysledok)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPozitivnyVysledok)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopisKontroly)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodKontroly)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategoriaReviznejSpravy)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhZariadenia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(628, 189)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BEnumGridLookUpEditNegativnyVysledok
        '
        Me.BEnumGridLookUpEditNegativnyVysledok.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditNegativnyVysledok.Location = New System.Drawing.Point(432, 124)
        Me.BEnumGridLookUpEditNegativnyVysledok.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditNegativnyVysledok.Name = "BEnumGridLookUpEditNegativnyVysledok"
        Me.BEnumGridLookUpEditNegativnyVysledok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditNegativnyVysledok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditNegativnyVysledok.Properties.NullText = "-"
        Me.BEnumGridLookUpEditNegativnyVysledok.Size = New System.Drawing.Size(191, 20)
        Me.BEnumGridLookUpEditNegativnyVysledok.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditNegativnyVysledok.TabIndex = 9
        '
        'BEnumGridLookUpEditPozitivnyVysledok
        '
        Me.BEnumGridLookUpEditPozitivnyVysledok.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditPozitivnyVysledok.Location = New System.Drawing.Point(118, 124)
        Me.BEnumGridLookUpEditPozitivnyVysledok.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditPozitivnyVysledok.Name = "BEnumGridLookUpEditPozitivnyVysledok"
        Me.BEnumGridLookUpEditPozitivnyVysledok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditPozitivnyVysledok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditPozitivnyVysledok.Properties.NullText = "-"
        Me.BEnumGridLookUpEditPozitivnyVysledok.Size = New System.Drawing.Size(191, 20)
        Me.BEnumGridLookUpEditPozitivnyVysledok.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditPozitivnyVysledok.TabIndex = 8
        '
        'BMemoEditPopisKontroly
        '
        Me.BMemoEditPopisKontroly.Location = New System.Drawing.Point(118, 65)
        Me.BMemoEditPopisKontroly.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopisKontroly.Name = "BMemoEditPopisKontroly"
        Me.BMemoEditPopisKontroly.NoUpAndDown = False
        Me.BMemoEditPopisKontroly.Size = New System.Drawing.Size(505, 49)
        Me.BMemoEditPopisKontroly.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopisKontroly.TabIndex = 7
        '
        'BTextEditKodKontroly
        '
        Me.BTextEditKodKontroly.EnterMoveNextControl = True
        Me.BTextEditKodKontroly.HodnotaAutomatickyPamatat = False
        Me.BTextEditKodKontroly.Location = New System.Drawing.Point(118, 35)
        Me.BTextEditKodKontroly.MenuManager = Me.BarManagerEdit
        Me.BTextEditKodKontroly.Name = "BTextEditKodKontroly"
        Me.BTextEditKodKontroly.NoUpAndDown = True
        Me.BTextEditKodKontroly.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKodKontroly.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKodKontroly.Size = New System.Drawing.Size(191, 20)
        Me.BTextEditKodKontroly.StyleController = Me.BLayoutControl1
        Me.BTextEditKodKontroly.TabIndex = 6
        '
        'BLookUpEditXnoKategoriaReviznejSpravy
        '
        Me.BLookUpEditXnoKategoriaReviznejSpravy.DetailMember = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.EnterMoveNextControl = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Funkcie = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Location = New System.Drawing.Point(447, 5)
        Me.BLookUpEditXnoKategoriaReviznejSpravy.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Name = "BLookUpEditXnoKategoriaReviznejSpravy"
        Me.BLookUpEditXnoKategoriaReviznejSpravy.NoUpAndDown = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.ParentObject = Nothing
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties.NullText = "-"
        Me.BLookUpEditXnoKategoriaReviznejSpravy.Size = New System.Drawing.Size(176, 20)
        Me.BLookUpEditXnoKategoriaReviznejSpravy.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategoriaReviznejSpravy.TabIndex = 5
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoriaReviznejSpravy.VypniTriBodkyTlacitka = False
        '
        'BEnumGridLookUpEditDruhZariadenia
        '
        Me.BEnumGridLookUpEditDruhZariadenia.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditDruhZariadenia.Location = New System.Drawing.Point(118, 5)
        Me.BEnumGridLookUpEditDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditDruhZariadenia.Name = "BEnumGridLookUpEditDruhZariadenia"
        Me.BEnumGridLookUpEditDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditDruhZariadenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditDruhZariadenia.Properties.NullText = "-"
        Me.BEnumGridLookUpEditDruhZariadenia.Size = New System.Drawing.Size(191, 20)
        Me.BEnumGridLookUpEditDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditDruhZariadenia.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(628, 189)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditDruhZariadenia
        Me.LayoutControlItem1.CustomizationFormText = "Druh zariadenia"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItem1.Text = "Druh zariadenia"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoKategoriaReviznejSpravy
        Me.LayoutControlItem2.CustomizationFormText = "Kategória revíznej správy"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItem2.Text = "Kategória revíznej správy"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditKodKontroly
        Me.LayoutControlItem3.CustomizationFormText = "Kód kontroly"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItem3.Text = "Kód kontroly"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BMemoEditPopisKontroly
        Me.LayoutControlItem4.CustomizationFormText = "Popis kontroly (Názov)"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(628, 59)
        Me.LayoutControlItem4.Text = "Popis kontroly (Názov)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(108, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 149)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(628, 40)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BEnumGridLookUpEditPozitivnyVysledok
        Me.LayoutControlItem5.CustomizationFormText = "Pozitívny výsledok"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItem5.Text = "Pozitívny výsledok"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BEnumGridLookUpEditNegativnyVysledok
        Me.LayoutControlItem6.CustomizationFormText = "Negatívny výsledok"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(314, 119)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItem6.Text = "Negatívny výsledok"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(108, 13)
        '
        'BLookUpEditXnoSkupinaKontrol
        '
        Me.BLookUpEditXnoSkupinaKontrol.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaKontrol.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupinaKontrol.Funkcie = Nothing
        Me.BLookUpEditXnoSkupinaKontrol.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoSkupinaKontrol.Location = New System.Drawing.Point(432, 35)
        Me.BLookUpEditXnoSkupinaKontrol.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaKontrol.Name = "BLookUpEditXnoSkupinaKontrol"
        Me.BLookUpEditXnoSkupinaKontrol.NoUpAndDown = True
        Me.BLookUpEditXnoSkupinaKontrol.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaKontrol.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoSkupinaKontrol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSkupinaKontrol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupinaKontrol.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoSkupinaKontrol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSkupinaKontrol.Properties.NullText = "-"
        Me.BLookUpEditXnoSkupinaKontrol.Size = New System.Drawing.Size(191, 20)
        Me.BLookUpEditXnoSkupinaKontrol.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaKontrol.TabIndex = 10
        Me.BLookUpEditXnoSkupinaKontrol.VypniEditTlacitka = False
        Me.BLookUpEditXnoSkupinaKontrol.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupinaKontrol.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BLookUpEditXnoSkupinaKontrol
        Me.LayoutControlItem7.CustomizationFormText = "Skupina kontrol"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(314, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItem7.Text = "Skupina kontrol"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(108, 13)
        '
        'EditCisDruhKontroly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(628, 262)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCisDruhKontroly"
        Me.Text = "Druh kontroly"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BEnumGridLookUpEditNegativnyVysledok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditPozitivnyVysledok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopisKontroly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodKontroly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoriaReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSkupinaKontrol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEnumGridLookUpEditDruhZariadenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoKategoriaReviznejSpravy As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKodKontroly As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPopisKontroly As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEnumGridLookUpEditNegativnyVysledok As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditPozitivnyVysledok As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSkupinaKontrol As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
