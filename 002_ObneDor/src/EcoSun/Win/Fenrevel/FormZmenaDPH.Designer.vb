Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormZmenaDPH
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <Diagnostics.DebuggerNonUserCode()>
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
    <Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormZmenaDPH))
        Me.lcRoot = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BRadioGroupVypocetCeny1 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLookUpEditNovaDPH = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditPovodnaDPH = New ObneDor.Fw.Win.bLookUpEdit()
        Me.btnVykonajZmenu = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditCena7 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena8 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena6 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena5 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena4 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCena1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditCenaNakup = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditPlatnost = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BRadioGroupVypocetCeny2 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BRadioGroupVypocetCeny3 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BRadioGroupVypocetCeny4 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BRadioGroupVypocetCeny5 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BRadioGroupVypocetCeny6 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BRadioGroupVypocetCeny7 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BRadioGroupVypocetCeny8 = New ObneDor.Fw.Win.bRadioGroup()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcZrus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcVykonajZmenu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcPlatnost = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcSposobVyberu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcGroupCeny = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcCena7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcCena8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcCena6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcCena5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcCena4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcCena3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcCena2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcCena1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcCenaNakupna = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcVypocetCeny1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcVypocetCeny2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcVypocetCeny3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcVypocetCeny4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcVypocetCeny5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcVypocetCeny6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcVypocetCeny7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcVypocetCeny8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcPovodnaDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcNovaDPH = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.lcRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcRoot.SuspendLayout()
        CType(Me.BRadioGroupVypocetCeny1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditNovaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPovodnaDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCena1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVypocetCeny2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVypocetCeny3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVypocetCeny4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVypocetCeny5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVypocetCeny6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVypocetCeny7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVypocetCeny8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcZrus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVykonajZmenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPlatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcSposobVyberu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcGroupCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCena7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCena8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCena6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCena5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCena4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCena3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCena2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCenaNakupna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVypocetCeny1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVypocetCeny2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVypocetCeny3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVypocetCeny4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVypocetCeny5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVypocetCeny6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVypocetCeny7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcVypocetCeny8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcPovodnaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcNovaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcRoot
        '
        Me.lcRoot.Controls.Add(Me.BLabelControl1)
        Me.lcRoot.Controls.Add(Me.BRadioGroupVypocetCeny1)
        Me.lcRoot.Controls.Add(Me.BLookUpEditNovaDPH)
        Me.lcRoot.Controls.Add(Me.BLookUpEditPovodnaDPH)
        Me.lcRoot.Controls.Add(Me.btnVykonajZmenu)
        Me.lcRoot.Controls.Add(Me.btnZrus)
        Me.lcRoot.Controls.Add(Me.BCheckEditCena7)
        Me.lcRoot.Controls.Add(Me.BCheckEditCena8)
        Me.lcRoot.Controls.Add(Me.BCheckEditCena6)
        Me.lcRoot.Controls.Add(Me.BCheckEditCena5)
        Me.lcRoot.Controls.Add(Me.BCheckEditCena4)
        Me.lcRoot.Controls.Add(Me.BCheckEditCena3)
        Me.lcRoot.Controls.Add(Me.BCheckEditCena2)
        Me.lcRoot.Controls.Add(Me.BCheckEditCena1)
        Me.lcRoot.Controls.Add(Me.BCheckEditCenaNakup)
        Me.lcRoot.Controls.Add(Me.BDateEditPlatnost)
        Me.lcRoot.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.lcRoot.Controls.Add(Me.BRadioGroupVypocetCeny2)
        Me.lcRoot.Controls.Add(Me.BRadioGroupVypocetCeny3)
        Me.lcRoot.Controls.Add(Me.BRadioGroupVypocetCeny4)
        Me.lcRoot.Controls.Add(Me.BRadioGroupVypocetCeny5)
        Me.lcRoot.Controls.Add(Me.BRadioGroupVypocetCeny6)
        Me.lcRoot.Controls.Add(Me.BRadioGroupVypocetCeny7)
        Me.lcRoot.Controls.Add(Me.BRadioGroupVypocetCeny8)
        Me.lcRoot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcRoot.Location = New System.Drawing.Point(0, 0)
        Me.lcRoot.Name = "lcRoot"
        Me.lcRoot.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1019, 105, 650, 400))
        Me.lcRoot.Root = Me.Root
        Me.lcRoot.Size = New System.Drawing.Size(420, 544)
        Me.lcRoot.TabIndex = 0
        Me.lcRoot.Text = "BLayoutControl1"
        '
        'BLabelControl1
        '
        Me.BLabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(12, 441)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(396, 50)
        Me.BLabelControl1.StyleController = Me.lcRoot
        Me.BLabelControl1.TabIndex = 59
        Me.BLabelControl1.Text = resources.GetString("BLabelControl1.Text")
        '
        'BRadioGroupVypocetCeny1
        '
        Me.BRadioGroupVypocetCeny1.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVypocetCeny1.Location = New System.Drawing.Point(93, 117)
        Me.BRadioGroupVypocetCeny1.Name = "BRadioGroupVypocetCeny1"
        Me.BRadioGroupVypocetCeny1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVypocetCeny1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVypocetCeny1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVypocetCeny1.Properties.Columns = 2
        Me.BRadioGroupVypocetCeny1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Bez DPH"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10, Short), "S DPH")})
        Me.BRadioGroupVypocetCeny1.Size = New System.Drawing.Size(166, 32)
        Me.BRadioGroupVypocetCeny1.StyleController = Me.lcRoot
        Me.BRadioGroupVypocetCeny1.TabIndex = 56
        '
        'BLookUpEditNovaDPH
        '
        Me.BLookUpEditNovaDPH.DajLenPrezeranie = False
        Me.BLookUpEditNovaDPH.EditValueObject = Nothing
        Me.BLookUpEditNovaDPH.EnterIndex = 0
        Me.BLookUpEditNovaDPH.EnterStop = False
        Me.BLookUpEditNovaDPH.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditNovaDPH.Location = New System.Drawing.Point(298, 60)
        Me.BLookUpEditNovaDPH.Name = "BLookUpEditNovaDPH"
        Me.BLookUpEditNovaDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditNovaDPH.NoUpAndDown = True
        Me.BLookUpEditNovaDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditNovaDPH.Size = New System.Drawing.Size(110, 20)
        Me.BLookUpEditNovaDPH.StyleController = Me.lcRoot
        Me.BLookUpEditNovaDPH.TabIndex = 55
        Me.BLookUpEditNovaDPH.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditPovodnaDPH
        '
        Me.BLookUpEditPovodnaDPH.DajLenPrezeranie = False
        Me.BLookUpEditPovodnaDPH.EditValueObject = Nothing
        Me.BLookUpEditPovodnaDPH.EnterIndex = 0
        Me.BLookUpEditPovodnaDPH.EnterStop = False
        Me.BLookUpEditPovodnaDPH.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditPovodnaDPH.Location = New System.Drawing.Point(99, 60)
        Me.BLookUpEditPovodnaDPH.Name = "BLookUpEditPovodnaDPH"
        Me.BLookUpEditPovodnaDPH.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPovodnaDPH.NoUpAndDown = True
        Me.BLookUpEditPovodnaDPH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPovodnaDPH.Size = New System.Drawing.Size(108, 20)
        Me.BLookUpEditPovodnaDPH.StyleController = Me.lcRoot
        Me.BLookUpEditPovodnaDPH.TabIndex = 54
        Me.BLookUpEditPovodnaDPH.VypniTriBodkyTlacitka = False
        '
        'btnVykonajZmenu
        '
        Me.btnVykonajZmenu.EnterIndex = 0
        Me.btnVykonajZmenu.EnterMoveNextControl = False
        Me.btnVykonajZmenu.EnterStop = False
        Me.btnVykonajZmenu.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.btnVykonajZmenu.Location = New System.Drawing.Point(188, 510)
        Me.btnVykonajZmenu.Name = "btnVykonajZmenu"
        Me.btnVykonajZmenu.PaintDisabledAsEnabled = False
        Me.btnVykonajZmenu.Size = New System.Drawing.Size(130, 22)
        Me.btnVykonajZmenu.StyleController = Me.lcRoot
        Me.btnVykonajZmenu.TabIndex = 53
        Me.btnVykonajZmenu.Text = "&Vykonať zmenu DPH"
        '
        'btnZrus
        '
        Me.btnZrus.EnterIndex = 0
        Me.btnZrus.EnterMoveNextControl = False
        Me.btnZrus.EnterStop = False
        Me.btnZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.btnZrus.Location = New System.Drawing.Point(322, 510)
        Me.btnZrus.Name = "btnZrus"
        Me.btnZrus.PaintDisabledAsEnabled = False
        Me.btnZrus.Size = New System.Drawing.Size(86, 22)
        Me.btnZrus.StyleController = Me.lcRoot
        Me.btnZrus.TabIndex = 52
        Me.btnZrus.Text = "&Zrušiť"
        '
        'BCheckEditCena7
        '
        Me.BCheckEditCena7.EnterIndex = 0
        Me.BCheckEditCena7.EnterMoveNextControl = True
        Me.BCheckEditCena7.EnterStop = False
        Me.BCheckEditCena7.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCena7.Location = New System.Drawing.Point(24, 338)
        Me.BCheckEditCena7.Name = "BCheckEditCena7"
        Me.BCheckEditCena7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena7.Properties.Caption = "Cena 7"
        Me.BCheckEditCena7.Size = New System.Drawing.Size(65, 20)
        Me.BCheckEditCena7.StyleController = Me.lcRoot
        Me.BCheckEditCena7.TabIndex = 44
        '
        'BCheckEditCena8
        '
        Me.BCheckEditCena8.EnterIndex = 0
        Me.BCheckEditCena8.EnterMoveNextControl = True
        Me.BCheckEditCena8.EnterStop = False
        Me.BCheckEditCena8.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCena8.Location = New System.Drawing.Point(24, 374)
        Me.BCheckEditCena8.Name = "BCheckEditCena8"
        Me.BCheckEditCena8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena8.Properties.Caption = "Cena 8"
        Me.BCheckEditCena8.Size = New System.Drawing.Size(65, 20)
        Me.BCheckEditCena8.StyleController = Me.lcRoot
        Me.BCheckEditCena8.TabIndex = 45
        '
        'BCheckEditCena6
        '
        Me.BCheckEditCena6.EnterIndex = 0
        Me.BCheckEditCena6.EnterMoveNextControl = True
        Me.BCheckEditCena6.EnterStop = False
        Me.BCheckEditCena6.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCena6.Location = New System.Drawing.Point(24, 302)
        Me.BCheckEditCena6.Name = "BCheckEditCena6"
        Me.BCheckEditCena6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena6.Properties.Caption = "Cena 6"
        Me.BCheckEditCena6.Size = New System.Drawing.Size(65, 20)
        Me.BCheckEditCena6.StyleController = Me.lcRoot
        Me.BCheckEditCena6.TabIndex = 43
        '
        'BCheckEditCena5
        '
        Me.BCheckEditCena5.EnterIndex = 0
        Me.BCheckEditCena5.EnterMoveNextControl = True
        Me.BCheckEditCena5.EnterStop = False
        Me.BCheckEditCena5.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCena5.Location = New System.Drawing.Point(24, 266)
        Me.BCheckEditCena5.Name = "BCheckEditCena5"
        Me.BCheckEditCena5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena5.Properties.Caption = "Cena 5"
        Me.BCheckEditCena5.Size = New System.Drawing.Size(65, 20)
        Me.BCheckEditCena5.StyleController = Me.lcRoot
        Me.BCheckEditCena5.TabIndex = 42
        '
        'BCheckEditCena4
        '
        Me.BCheckEditCena4.EnterIndex = 0
        Me.BCheckEditCena4.EnterMoveNextControl = True
        Me.BCheckEditCena4.EnterStop = False
        Me.BCheckEditCena4.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCena4.Location = New System.Drawing.Point(24, 230)
        Me.BCheckEditCena4.Name = "BCheckEditCena4"
        Me.BCheckEditCena4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena4.Properties.Caption = "Cena 4"
        Me.BCheckEditCena4.Size = New System.Drawing.Size(65, 20)
        Me.BCheckEditCena4.StyleController = Me.lcRoot
        Me.BCheckEditCena4.TabIndex = 41
        '
        'BCheckEditCena3
        '
        Me.BCheckEditCena3.EnterIndex = 0
        Me.BCheckEditCena3.EnterMoveNextControl = True
        Me.BCheckEditCena3.EnterStop = False
        Me.BCheckEditCena3.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCena3.Location = New System.Drawing.Point(24, 194)
        Me.BCheckEditCena3.Name = "BCheckEditCena3"
        Me.BCheckEditCena3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena3.Properties.Caption = "Cena 3"
        Me.BCheckEditCena3.Size = New System.Drawing.Size(65, 20)
        Me.BCheckEditCena3.StyleController = Me.lcRoot
        Me.BCheckEditCena3.TabIndex = 40
        '
        'BCheckEditCena2
        '
        Me.BCheckEditCena2.EnterIndex = 0
        Me.BCheckEditCena2.EnterMoveNextControl = True
        Me.BCheckEditCena2.EnterStop = False
        Me.BCheckEditCena2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCena2.Location = New System.Drawing.Point(24, 158)
        Me.BCheckEditCena2.Name = "BCheckEditCena2"
        Me.BCheckEditCena2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena2.Properties.Caption = "Cena 2"
        Me.BCheckEditCena2.Size = New System.Drawing.Size(65, 20)
        Me.BCheckEditCena2.StyleController = Me.lcRoot
        Me.BCheckEditCena2.TabIndex = 39
        '
        'BCheckEditCena1
        '
        Me.BCheckEditCena1.EnterIndex = 0
        Me.BCheckEditCena1.EnterMoveNextControl = True
        Me.BCheckEditCena1.EnterStop = False
        Me.BCheckEditCena1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCena1.Location = New System.Drawing.Point(24, 122)
        Me.BCheckEditCena1.Name = "BCheckEditCena1"
        Me.BCheckEditCena1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditCena1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditCena1.Properties.Caption = "Cena 1"
        Me.BCheckEditCena1.Size = New System.Drawing.Size(65, 20)
        Me.BCheckEditCena1.StyleController = Me.lcRoot
        Me.BCheckEditCena1.TabIndex = 38
        '
        'BCheckEditCenaNakup
        '
        Me.BCheckEditCenaNakup.EditValue = True
        Me.BCheckEditCenaNakup.Enabled = False
        Me.BCheckEditCenaNakup.EnterIndex = 0
        Me.BCheckEditCenaNakup.EnterStop = False
        Me.BCheckEditCenaNakup.HodnotaAutomatickyPamatat = False
        Me.BCheckEditCenaNakup.Location = New System.Drawing.Point(24, 405)
        Me.BCheckEditCenaNakup.Name = "BCheckEditCenaNakup"
        Me.BCheckEditCenaNakup.Properties.Caption = "Cena nákupná"
        Me.BCheckEditCenaNakup.Size = New System.Drawing.Size(235, 20)
        Me.BCheckEditCenaNakup.StyleController = Me.lcRoot
        Me.BCheckEditCenaNakup.TabIndex = 51
        Me.BCheckEditCenaNakup.Visible = False
        '
        'BDateEditPlatnost
        '
        Me.BDateEditPlatnost.EditValue = Nothing
        Me.BDateEditPlatnost.EnterIndex = 0
        Me.BDateEditPlatnost.EnterMoveNextControl = True
        Me.BDateEditPlatnost.EnterStop = False
        Me.BDateEditPlatnost.HodnotaAutomatickyPamatat = True
        Me.BDateEditPlatnost.Location = New System.Drawing.Point(99, 12)
        Me.BDateEditPlatnost.Name = "BDateEditPlatnost"
        Me.BDateEditPlatnost.NoUpAndDown = True
        Me.BDateEditPlatnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlatnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnost.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnost.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnost.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnost.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnost.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnost.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditPlatnost.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnost.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnost.Size = New System.Drawing.Size(108, 20)
        Me.BDateEditPlatnost.StyleController = Me.lcRoot
        Me.BDateEditPlatnost.TabIndex = 7
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterIndex = 0
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.EnterStop = False
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditTypVyberu.Location = New System.Drawing.Point(99, 36)
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.NoUpAndDown = True
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypVyberu.Properties.NullText = "-"
        Me.BLookUpEditTypVyberu.Size = New System.Drawing.Size(309, 20)
        Me.BLookUpEditTypVyberu.StyleController = Me.lcRoot
        Me.BLookUpEditTypVyberu.TabIndex = 50
        '
        'BRadioGroupVypocetCeny2
        '
        Me.BRadioGroupVypocetCeny2.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVypocetCeny2.Location = New System.Drawing.Point(93, 153)
        Me.BRadioGroupVypocetCeny2.Name = "BRadioGroupVypocetCeny2"
        Me.BRadioGroupVypocetCeny2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVypocetCeny2.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVypocetCeny2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVypocetCeny2.Properties.Columns = 2
        Me.BRadioGroupVypocetCeny2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Bez DPH"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10, Short), "S DPH")})
        Me.BRadioGroupVypocetCeny2.Size = New System.Drawing.Size(166, 32)
        Me.BRadioGroupVypocetCeny2.StyleController = Me.lcRoot
        Me.BRadioGroupVypocetCeny2.TabIndex = 56
        '
        'BRadioGroupVypocetCeny3
        '
        Me.BRadioGroupVypocetCeny3.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVypocetCeny3.Location = New System.Drawing.Point(93, 189)
        Me.BRadioGroupVypocetCeny3.Name = "BRadioGroupVypocetCeny3"
        Me.BRadioGroupVypocetCeny3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVypocetCeny3.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVypocetCeny3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVypocetCeny3.Properties.Columns = 2
        Me.BRadioGroupVypocetCeny3.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Bez DPH"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10, Short), "S DPH")})
        Me.BRadioGroupVypocetCeny3.Size = New System.Drawing.Size(166, 32)
        Me.BRadioGroupVypocetCeny3.StyleController = Me.lcRoot
        Me.BRadioGroupVypocetCeny3.TabIndex = 56
        '
        'BRadioGroupVypocetCeny4
        '
        Me.BRadioGroupVypocetCeny4.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVypocetCeny4.Location = New System.Drawing.Point(93, 225)
        Me.BRadioGroupVypocetCeny4.Name = "BRadioGroupVypocetCeny4"
        Me.BRadioGroupVypocetCeny4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVypocetCeny4.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVypocetCeny4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVypocetCeny4.Properties.Columns = 2
        Me.BRadioGroupVypocetCeny4.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Bez DPH"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10, Short), "S DPH")})
        Me.BRadioGroupVypocetCeny4.Size = New System.Drawing.Size(166, 32)
        Me.BRadioGroupVypocetCeny4.StyleController = Me.lcRoot
        Me.BRadioGroupVypocetCeny4.TabIndex = 56
        '
        'BRadioGroupVypocetCeny5
        '
        Me.BRadioGroupVypocetCeny5.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVypocetCeny5.Location = New System.Drawing.Point(93, 261)
        Me.BRadioGroupVypocetCeny5.Name = "BRadioGroupVypocetCeny5"
        Me.BRadioGroupVypocetCeny5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVypocetCeny5.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVypocetCeny5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVypocetCeny5.Properties.Columns = 2
        Me.BRadioGroupVypocetCeny5.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Bez DPH"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10, Short), "S DPH")})
        Me.BRadioGroupVypocetCeny5.Size = New System.Drawing.Size(166, 32)
        Me.BRadioGroupVypocetCeny5.StyleController = Me.lcRoot
        Me.BRadioGroupVypocetCeny5.TabIndex = 56
        '
        'BRadioGroupVypocetCeny6
        '
        Me.BRadioGroupVypocetCeny6.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVypocetCeny6.Location = New System.Drawing.Point(93, 297)
        Me.BRadioGroupVypocetCeny6.Name = "BRadioGroupVypocetCeny6"
        Me.BRadioGroupVypocetCeny6.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVypocetCeny6.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVypocetCeny6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVypocetCeny6.Properties.Columns = 2
        Me.BRadioGroupVypocetCeny6.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Bez DPH"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10, Short), "S DPH")})
        Me.BRadioGroupVypocetCeny6.Size = New System.Drawing.Size(166, 32)
        Me.BRadioGroupVypocetCeny6.StyleController = Me.lcRoot
        Me.BRadioGroupVypocetCeny6.TabIndex = 56
        '
        'BRadioGroupVypocetCeny7
        '
        Me.BRadioGroupVypocetCeny7.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVypocetCeny7.Location = New System.Drawing.Point(93, 333)
        Me.BRadioGroupVypocetCeny7.Name = "BRadioGroupVypocetCeny7"
        Me.BRadioGroupVypocetCeny7.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVypocetCeny7.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVypocetCeny7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVypocetCeny7.Properties.Columns = 2
        Me.BRadioGroupVypocetCeny7.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Bez DPH"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10, Short), "S DPH")})
        Me.BRadioGroupVypocetCeny7.Size = New System.Drawing.Size(166, 32)
        Me.BRadioGroupVypocetCeny7.StyleController = Me.lcRoot
        Me.BRadioGroupVypocetCeny7.TabIndex = 56
        '
        'BRadioGroupVypocetCeny8
        '
        Me.BRadioGroupVypocetCeny8.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVypocetCeny8.Location = New System.Drawing.Point(93, 369)
        Me.BRadioGroupVypocetCeny8.Name = "BRadioGroupVypocetCeny8"
        Me.BRadioGroupVypocetCeny8.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVypocetCeny8.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVypocetCeny8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVypocetCeny8.Properties.Columns = 2
        Me.BRadioGroupVypocetCeny8.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Bez DPH"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(10, Short), "S DPH")})
        Me.BRadioGroupVypocetCeny8.Size = New System.Drawing.Size(166, 32)
        Me.BRadioGroupVypocetCeny8.StyleController = Me.lcRoot
        Me.BRadioGroupVypocetCeny8.TabIndex = 56
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.lcZrus, Me.lcVykonajZmenu, Me.lcPlatnost, Me.lcSposobVyberu, Me.lcGroupCeny, Me.lcPovodnaDPH, Me.lcNovaDPH, Me.EmptySpaceItem6, Me.BLayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(420, 544)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 483)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(400, 15)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 498)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(176, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcZrus
        '
        Me.lcZrus.Control = Me.btnZrus
        Me.lcZrus.Location = New System.Drawing.Point(310, 498)
        Me.lcZrus.Name = "lcZrus"
        Me.lcZrus.Size = New System.Drawing.Size(90, 26)
        Me.lcZrus.TextSize = New System.Drawing.Size(0, 0)
        Me.lcZrus.TextVisible = False
        '
        'lcVykonajZmenu
        '
        Me.lcVykonajZmenu.Control = Me.btnVykonajZmenu
        Me.lcVykonajZmenu.Location = New System.Drawing.Point(176, 498)
        Me.lcVykonajZmenu.Name = "lcVykonajZmenu"
        Me.lcVykonajZmenu.Size = New System.Drawing.Size(134, 26)
        Me.lcVykonajZmenu.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVykonajZmenu.TextVisible = False
        '
        'lcPlatnost
        '
        Me.lcPlatnost.Control = Me.BDateEditPlatnost
        Me.lcPlatnost.CustomizationFormText = "Dátum platnosti"
        Me.lcPlatnost.Location = New System.Drawing.Point(0, 0)
        Me.lcPlatnost.Name = "lcPlatnost"
        Me.lcPlatnost.Size = New System.Drawing.Size(199, 24)
        Me.lcPlatnost.Text = "Dátum platnosti"
        Me.lcPlatnost.TextSize = New System.Drawing.Size(75, 13)
        '
        'lcSposobVyberu
        '
        Me.lcSposobVyberu.Control = Me.BLookUpEditTypVyberu
        Me.lcSposobVyberu.CustomizationFormText = "Spôsob výberu"
        Me.lcSposobVyberu.Location = New System.Drawing.Point(0, 24)
        Me.lcSposobVyberu.Name = "lcSposobVyberu"
        Me.lcSposobVyberu.Size = New System.Drawing.Size(400, 24)
        Me.lcSposobVyberu.Text = "Spôsob výberu"
        Me.lcSposobVyberu.TextSize = New System.Drawing.Size(75, 13)
        '
        'lcGroupCeny
        '
        Me.lcGroupCeny.CustomizationFormText = "Zmenu vykonať na cenách"
        Me.lcGroupCeny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcCena7, Me.lcCena8, Me.lcCena6, Me.lcCena5, Me.lcCena4, Me.lcCena3, Me.lcCena2, Me.lcCena1, Me.lcCenaNakupna, Me.lcVypocetCeny1, Me.EmptySpaceItem1, Me.lcVypocetCeny2, Me.lcVypocetCeny3, Me.lcVypocetCeny4, Me.lcVypocetCeny5, Me.lcVypocetCeny6, Me.lcVypocetCeny7, Me.lcVypocetCeny8})
        Me.lcGroupCeny.Location = New System.Drawing.Point(0, 72)
        Me.lcGroupCeny.Name = "lcGroupCeny"
        Me.lcGroupCeny.Size = New System.Drawing.Size(400, 357)
        Me.lcGroupCeny.Text = "Pri zmene sadzby DPH zachovať cenu"
        '
        'lcCena7
        '
        Me.lcCena7.Control = Me.BCheckEditCena7
        Me.lcCena7.CustomizationFormText = "LayoutControlItem13"
        Me.lcCena7.Location = New System.Drawing.Point(0, 216)
        Me.lcCena7.Name = "lcCena7"
        Me.lcCena7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.lcCena7.Size = New System.Drawing.Size(69, 36)
        Me.lcCena7.Text = "LayoutControlItem13"
        Me.lcCena7.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCena7.TextVisible = False
        '
        'lcCena8
        '
        Me.lcCena8.Control = Me.BCheckEditCena8
        Me.lcCena8.CustomizationFormText = "LayoutControlItem14"
        Me.lcCena8.Location = New System.Drawing.Point(0, 252)
        Me.lcCena8.Name = "lcCena8"
        Me.lcCena8.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.lcCena8.Size = New System.Drawing.Size(69, 36)
        Me.lcCena8.Text = "LayoutControlItem14"
        Me.lcCena8.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCena8.TextVisible = False
        '
        'lcCena6
        '
        Me.lcCena6.Control = Me.BCheckEditCena6
        Me.lcCena6.CustomizationFormText = "LayoutControlItem12"
        Me.lcCena6.Location = New System.Drawing.Point(0, 180)
        Me.lcCena6.Name = "lcCena6"
        Me.lcCena6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.lcCena6.Size = New System.Drawing.Size(69, 36)
        Me.lcCena6.Text = "LayoutControlItem12"
        Me.lcCena6.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCena6.TextVisible = False
        '
        'lcCena5
        '
        Me.lcCena5.Control = Me.BCheckEditCena5
        Me.lcCena5.CustomizationFormText = "LayoutControlItem11"
        Me.lcCena5.Location = New System.Drawing.Point(0, 144)
        Me.lcCena5.Name = "lcCena5"
        Me.lcCena5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.lcCena5.Size = New System.Drawing.Size(69, 36)
        Me.lcCena5.Text = "LayoutControlItem11"
        Me.lcCena5.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCena5.TextVisible = False
        '
        'lcCena4
        '
        Me.lcCena4.Control = Me.BCheckEditCena4
        Me.lcCena4.CustomizationFormText = "LayoutControlItem10"
        Me.lcCena4.Location = New System.Drawing.Point(0, 108)
        Me.lcCena4.Name = "lcCena4"
        Me.lcCena4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.lcCena4.Size = New System.Drawing.Size(69, 36)
        Me.lcCena4.Text = "LayoutControlItem10"
        Me.lcCena4.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCena4.TextVisible = False
        '
        'lcCena3
        '
        Me.lcCena3.Control = Me.BCheckEditCena3
        Me.lcCena3.CustomizationFormText = "LayoutControlItem9"
        Me.lcCena3.Location = New System.Drawing.Point(0, 72)
        Me.lcCena3.Name = "lcCena3"
        Me.lcCena3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.lcCena3.Size = New System.Drawing.Size(69, 36)
        Me.lcCena3.Text = "LayoutControlItem9"
        Me.lcCena3.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCena3.TextVisible = False
        '
        'lcCena2
        '
        Me.lcCena2.Control = Me.BCheckEditCena2
        Me.lcCena2.CustomizationFormText = "LayoutControlItem8"
        Me.lcCena2.Location = New System.Drawing.Point(0, 36)
        Me.lcCena2.Name = "lcCena2"
        Me.lcCena2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.lcCena2.Size = New System.Drawing.Size(69, 36)
        Me.lcCena2.Text = "LayoutControlItem8"
        Me.lcCena2.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCena2.TextVisible = False
        '
        'lcCena1
        '
        Me.lcCena1.Control = Me.BCheckEditCena1
        Me.lcCena1.CustomizationFormText = "LayoutControlItem7"
        Me.lcCena1.Location = New System.Drawing.Point(0, 0)
        Me.lcCena1.Name = "lcCena1"
        Me.lcCena1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.lcCena1.Size = New System.Drawing.Size(69, 36)
        Me.lcCena1.Text = "LayoutControlItem7"
        Me.lcCena1.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCena1.TextVisible = False
        '
        'lcCenaNakupna
        '
        Me.lcCenaNakupna.Control = Me.BCheckEditCenaNakup
        Me.lcCenaNakupna.CustomizationFormText = "BLayoutControlItem1"
        Me.lcCenaNakupna.Location = New System.Drawing.Point(0, 288)
        Me.lcCenaNakupna.Name = "lcCenaNakupna"
        Me.lcCenaNakupna.Size = New System.Drawing.Size(239, 24)
        Me.lcCenaNakupna.Text = "BLayoutControlItem1"
        Me.lcCenaNakupna.TextSize = New System.Drawing.Size(0, 0)
        Me.lcCenaNakupna.TextVisible = False
        '
        'lcVypocetCeny1
        '
        Me.lcVypocetCeny1.Control = Me.BRadioGroupVypocetCeny1
        Me.lcVypocetCeny1.Location = New System.Drawing.Point(69, 0)
        Me.lcVypocetCeny1.Name = "lcVypocetCeny1"
        Me.lcVypocetCeny1.Size = New System.Drawing.Size(170, 36)
        Me.lcVypocetCeny1.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVypocetCeny1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(239, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(137, 312)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'lcVypocetCeny2
        '
        Me.lcVypocetCeny2.Control = Me.BRadioGroupVypocetCeny2
        Me.lcVypocetCeny2.CustomizationFormText = "BLayoutControlItem4"
        Me.lcVypocetCeny2.Location = New System.Drawing.Point(69, 36)
        Me.lcVypocetCeny2.Name = "lcVypocetCeny2"
        Me.lcVypocetCeny2.Size = New System.Drawing.Size(170, 36)
        Me.lcVypocetCeny2.Text = "BLayoutControlItem4"
        Me.lcVypocetCeny2.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVypocetCeny2.TextVisible = False
        '
        'lcVypocetCeny3
        '
        Me.lcVypocetCeny3.Control = Me.BRadioGroupVypocetCeny3
        Me.lcVypocetCeny3.CustomizationFormText = "BLayoutControlItem4"
        Me.lcVypocetCeny3.Location = New System.Drawing.Point(69, 72)
        Me.lcVypocetCeny3.Name = "lcVypocetCeny3"
        Me.lcVypocetCeny3.Size = New System.Drawing.Size(170, 36)
        Me.lcVypocetCeny3.Text = "BLayoutControlItem4"
        Me.lcVypocetCeny3.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVypocetCeny3.TextVisible = False
        '
        'lcVypocetCeny4
        '
        Me.lcVypocetCeny4.Control = Me.BRadioGroupVypocetCeny4
        Me.lcVypocetCeny4.CustomizationFormText = "BLayoutControlItem4"
        Me.lcVypocetCeny4.Location = New System.Drawing.Point(69, 108)
        Me.lcVypocetCeny4.Name = "lcVypocetCeny4"
        Me.lcVypocetCeny4.Size = New System.Drawing.Size(170, 36)
        Me.lcVypocetCeny4.Text = "BLayoutControlItem4"
        Me.lcVypocetCeny4.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVypocetCeny4.TextVisible = False
        '
        'lcVypocetCeny5
        '
        Me.lcVypocetCeny5.Control = Me.BRadioGroupVypocetCeny5
        Me.lcVypocetCeny5.CustomizationFormText = "BLayoutControlItem4"
        Me.lcVypocetCeny5.Location = New System.Drawing.Point(69, 144)
        Me.lcVypocetCeny5.Name = "lcVypocetCeny5"
        Me.lcVypocetCeny5.Size = New System.Drawing.Size(170, 36)
        Me.lcVypocetCeny5.Text = "BLayoutControlItem4"
        Me.lcVypocetCeny5.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVypocetCeny5.TextVisible = False
        '
        'lcVypocetCeny6
        '
        Me.lcVypocetCeny6.Control = Me.BRadioGroupVypocetCeny6
        Me.lcVypocetCeny6.CustomizationFormText = "BLayoutControlItem4"
        Me.lcVypocetCeny6.Location = New System.Drawing.Point(69, 180)
        Me.lcVypocetCeny6.Name = "lcVypocetCeny6"
        Me.lcVypocetCeny6.Size = New System.Drawing.Size(170, 36)
        Me.lcVypocetCeny6.Text = "BLayoutControlItem4"
        Me.lcVypocetCeny6.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVypocetCeny6.TextVisible = False
        '
        'lcVypocetCeny7
        '
        Me.lcVypocetCeny7.Control = Me.BRadioGroupVypocetCeny7
        Me.lcVypocetCeny7.CustomizationFormText = "BLayoutControlItem4"
        Me.lcVypocetCeny7.Location = New System.Drawing.Point(69, 216)
        Me.lcVypocetCeny7.Name = "lcVypocetCeny7"
        Me.lcVypocetCeny7.Size = New System.Drawing.Size(170, 36)
        Me.lcVypocetCeny7.Text = "BLayoutControlItem4"
        Me.lcVypocetCeny7.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVypocetCeny7.TextVisible = False
        '
        'lcVypocetCeny8
        '
        Me.lcVypocetCeny8.Control = Me.BRadioGroupVypocetCeny8
        Me.lcVypocetCeny8.CustomizationFormText = "BLayoutControlItem4"
        Me.lcVypocetCeny8.Location = New System.Drawing.Point(69, 252)
        Me.lcVypocetCeny8.Name = "lcVypocetCeny8"
        Me.lcVypocetCeny8.Size = New System.Drawing.Size(170, 36)
        Me.lcVypocetCeny8.Text = "BLayoutControlItem4"
        Me.lcVypocetCeny8.TextSize = New System.Drawing.Size(0, 0)
        Me.lcVypocetCeny8.TextVisible = False
        '
        'lcPovodnaDPH
        '
        Me.lcPovodnaDPH.Control = Me.BLookUpEditPovodnaDPH
        Me.lcPovodnaDPH.Location = New System.Drawing.Point(0, 48)
        Me.lcPovodnaDPH.Name = "lcPovodnaDPH"
        Me.lcPovodnaDPH.Size = New System.Drawing.Size(199, 24)
        Me.lcPovodnaDPH.Text = "Pôvodná DPH"
        Me.lcPovodnaDPH.TextSize = New System.Drawing.Size(75, 13)
        '
        'lcNovaDPH
        '
        Me.lcNovaDPH.Control = Me.BLookUpEditNovaDPH
        Me.lcNovaDPH.Location = New System.Drawing.Point(199, 48)
        Me.lcNovaDPH.Name = "lcNovaDPH"
        Me.lcNovaDPH.Size = New System.Drawing.Size(201, 24)
        Me.lcNovaDPH.Text = "Nová DPH"
        Me.lcNovaDPH.TextSize = New System.Drawing.Size(75, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(199, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(201, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLabelControl1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 429)
        Me.BLayoutControlItem3.MaxSize = New System.Drawing.Size(0, 54)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(14, 54)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(400, 54)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'FormZmenaDPH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(420, 544)
        Me.Controls.Add(Me.lcRoot)
        Me.Name = "FormZmenaDPH"
        Me.Text = "Hromadná zmena sadzby DPH"
        CType(Me.lcRoot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcRoot.ResumeLayout(False)
        CType(Me.BRadioGroupVypocetCeny1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditNovaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPovodnaDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCena1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditCenaNakup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnost.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVypocetCeny2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVypocetCeny3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVypocetCeny4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVypocetCeny5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVypocetCeny6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVypocetCeny7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVypocetCeny8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcZrus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVykonajZmenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPlatnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcSposobVyberu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcGroupCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCena7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCena8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCena6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCena5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCena4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCena3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCena2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCenaNakupna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVypocetCeny1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVypocetCeny2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVypocetCeny3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVypocetCeny4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVypocetCeny5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVypocetCeny6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVypocetCeny7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcVypocetCeny8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcPovodnaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcNovaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lcRoot As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditCena7 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena8 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena6 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena5 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena4 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena3 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCena1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditCenaNakup As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lcGroupCeny As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcCena7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcCena8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcCena6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcCena5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcCena4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcCena3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcCena2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcCena1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcCenaNakupna As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnVykonajZmenu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents lcZrus As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcVykonajZmenu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPlatnost As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents lcPlatnost As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditTypVyberu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents lcSposobVyberu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BRadioGroupVypocetCeny1 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BLookUpEditNovaDPH As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditPovodnaDPH As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents lcPovodnaDPH As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcNovaDPH As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lcVypocetCeny1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupVypocetCeny2 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BRadioGroupVypocetCeny3 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BRadioGroupVypocetCeny4 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BRadioGroupVypocetCeny5 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BRadioGroupVypocetCeny6 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BRadioGroupVypocetCeny7 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BRadioGroupVypocetCeny8 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents lcVypocetCeny2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcVypocetCeny3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcVypocetCeny4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcVypocetCeny5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcVypocetCeny6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcVypocetCeny7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcVypocetCeny8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
