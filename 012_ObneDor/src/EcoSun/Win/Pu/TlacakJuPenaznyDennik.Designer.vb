Namespace EcoSun.Win.Pu
Partial Class TlacakJuPenaznyDennik
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'poznámka: nasledujúci postup je vyžadovaný programom Windows Form Designer
    'Môžete ho upraviť použitím programu Windows Form Designer.  
    'Nevykonávajte zmeny upravovaním v editore editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLookUpEditPokladna = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlPokladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditTlacitOrg = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupVyberZGridu1 = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPodlaDatumu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlIPodlaDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditDruhPohybu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemCheckDruhPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditStlpecPohybu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemCheckStlpecPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditDruhPohybu = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemDruhPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditStlpecPohybu = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemStlpecPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemCheckHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditHS = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPokladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVyberZGridu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPodlaDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlIPodlaDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCheckDruhPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStlpecPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCheckStlpecPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditStlpecPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemStlpecPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCheckHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditStlpecPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditDruhPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStlpecPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDruhPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyberZGridu1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitOrg)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPokladna)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPodlaDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditHS)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(0, 104, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlOd, Me.EmptySpaceItem1, Me.BLayoutControlDo, Me.EmptySpaceItem2, Me.BLayoutControlPokladna, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlIPodlaDatumu, Me.BLayoutControlItemCheckDruhPohybu, Me.BLayoutControlItemCheckStlpecPohybu, Me.BLayoutControlItemDruhPohybu, Me.BLayoutControlItemStlpecPohybu, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BLayoutControlItemHS, Me.BLayoutControlItemCheckHS})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(24, 35)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(151, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 4
        '
        'BLayoutControlOd
        '
        Me.BLayoutControlOd.Control = Me.BDateEditOd
        Me.BLayoutControlOd.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlOd.Name = "BLayoutControlOd"
        Me.BLayoutControlOd.Size = New System.Drawing.Size(180, 30)
        Me.BLayoutControlOd.Text = "Od"
        Me.BLayoutControlOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlOd.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlOd.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 280)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 103)
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(204, 35)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(106, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 5
        '
        'BLayoutControlDo
        '
        Me.BLayoutControlDo.Control = Me.BDateEditDo
        Me.BLayoutControlDo.Location = New System.Drawing.Point(180, 30)
        Me.BLayoutControlDo.Name = "BLayoutControlDo"
        Me.BLayoutControlDo.Size = New System.Drawing.Size(135, 30)
        Me.BLayoutControlDo.Text = "Do"
        Me.BLayoutControlDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlDo.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlDo.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(315, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(286, 30)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(286, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(286, 30)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLookUpEditPokladna
        '
        Me.BLookUpEditPokladna.DajLenPrezeranie = False
        Me.BLookUpEditPokladna.EditValueObject = Nothing
        Me.BLookUpEditPokladna.EnterIndex = 0
        Me.BLookUpEditPokladna.EnterStop = False
        Me.BLookUpEditPokladna.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPokladna.Location = New System.Drawing.Point(53, 5)
        Me.BLookUpEditPokladna.Name = "BLookUpEditPokladna"
        Me.BLookUpEditPokladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPokladna.NoUpAndDown = True
        Me.BLookUpEditPokladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPokladna.Size = New System.Drawing.Size(257, 20)
        Me.BLookUpEditPokladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPokladna.TabIndex = 7
        Me.BLookUpEditPokladna.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlPokladna
        '
        Me.BLayoutControlPokladna.Control = Me.BLookUpEditPokladna
        Me.BLayoutControlPokladna.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlPokladna.Name = "BLayoutControlPokladna"
        Me.BLayoutControlPokladna.Size = New System.Drawing.Size(315, 30)
        Me.BLayoutControlPokladna.Text = "Pokladňa"
        Me.BLayoutControlPokladna.TextSize = New System.Drawing.Size(43, 13)
        '
        'BCheckEditTlacitOrg
        '
        Me.BCheckEditTlacitOrg.EnterIndex = 0
        Me.BCheckEditTlacitOrg.EnterStop = False
        Me.BCheckEditTlacitOrg.HodnotaAutomatickyPamatat = True
        Me.BCheckEditTlacitOrg.Location = New System.Drawing.Point(5, 225)
        Me.BCheckEditTlacitOrg.Name = "BCheckEditTlacitOrg"
        Me.BCheckEditTlacitOrg.Properties.Caption = "Tlačiť organizáciu na položke"
        Me.BCheckEditTlacitOrg.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditTlacitOrg.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacitOrg.TabIndex = 8
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditTlacitOrg
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 220)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BRadioGroupVyberZGridu1
        '
        Me.BRadioGroupVyberZGridu1.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupVyberZGridu1.Location = New System.Drawing.Point(5, 155)
        Me.BRadioGroupVyberZGridu1.Name = "BRadioGroupVyberZGridu1"
        Me.BRadioGroupVyberZGridu1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVyberZGridu1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVyberZGridu1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVyberZGridu1.Properties.Columns = 2
        Me.BRadioGroupVyberZGridu1.Size = New System.Drawing.Size(305, 60)
        Me.BRadioGroupVyberZGridu1.StyleController = Me.BLayoutControl1
        Me.BRadioGroupVyberZGridu1.TabIndex = 9
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BRadioGroupVyberZGridu1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(0, 70)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(60, 70)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(315, 70)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BCheckEditPodlaDatumu
        '
        Me.BCheckEditPodlaDatumu.EnterIndex = 0
        Me.BCheckEditPodlaDatumu.EnterStop = False
        Me.BCheckEditPodlaDatumu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPodlaDatumu.Location = New System.Drawing.Point(5, 255)
        Me.BCheckEditPodlaDatumu.Name = "BCheckEditPodlaDatumu"
        Me.BCheckEditPodlaDatumu.Properties.Caption = "Usporiadať podľa dátumu"
        Me.BCheckEditPodlaDatumu.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditPodlaDatumu.StyleController = Me.BLayoutControl1
        Me.BCheckEditPodlaDatumu.TabIndex = 8
        '
        'BLayoutControlIPodlaDatumu
        '
        Me.BLayoutControlIPodlaDatumu.Control = Me.BCheckEditPodlaDatumu
        Me.BLayoutControlIPodlaDatumu.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlIPodlaDatumu.Location = New System.Drawing.Point(0, 250)
        Me.BLayoutControlIPodlaDatumu.Name = "BLayoutControlIPodlaDatumu"
        Me.BLayoutControlIPodlaDatumu.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlIPodlaDatumu.Text = "BLayoutControlItem1"
        Me.BLayoutControlIPodlaDatumu.TextVisible = False
        '
        'BCheckEditDruhPohybu
        '
        Me.BCheckEditDruhPohybu.EnterIndex = 0
        Me.BCheckEditDruhPohybu.EnterStop = False
        Me.BCheckEditDruhPohybu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditDruhPohybu.Location = New System.Drawing.Point(5, 65)
        Me.BCheckEditDruhPohybu.Name = "BCheckEditDruhPohybu"
        Me.BCheckEditDruhPohybu.Properties.Caption = "Druh pohybu"
        Me.BCheckEditDruhPohybu.Size = New System.Drawing.Size(137, 20)
        Me.BCheckEditDruhPohybu.StyleController = Me.BLayoutControl1
        Me.BCheckEditDruhPohybu.TabIndex = 10
        '
        'BLayoutControlItemCheckDruhPohybu
        '
        Me.BLayoutControlItemCheckDruhPohybu.Control = Me.BCheckEditDruhPohybu
        Me.BLayoutControlItemCheckDruhPohybu.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemCheckDruhPohybu.Name = "BLayoutControlItemCheckDruhPohybu"
        Me.BLayoutControlItemCheckDruhPohybu.Size = New System.Drawing.Size(147, 30)
        Me.BLayoutControlItemCheckDruhPohybu.TextVisible = False
        '
        'BCheckEditStlpecPohybu
        '
        Me.BCheckEditStlpecPohybu.EnterIndex = 0
        Me.BCheckEditStlpecPohybu.EnterStop = False
        Me.BCheckEditStlpecPohybu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditStlpecPohybu.Location = New System.Drawing.Point(5, 95)
        Me.BCheckEditStlpecPohybu.Name = "BCheckEditStlpecPohybu"
        Me.BCheckEditStlpecPohybu.Properties.Caption = "Stĺpec pohybu"
        Me.BCheckEditStlpecPohybu.Size = New System.Drawing.Size(137, 20)
        Me.BCheckEditStlpecPohybu.StyleController = Me.BLayoutControl1
        Me.BCheckEditStlpecPohybu.TabIndex = 11
        '
        'BLayoutControlItemCheckStlpecPohybu
        '
        Me.BLayoutControlItemCheckStlpecPohybu.Control = Me.BCheckEditStlpecPohybu
        Me.BLayoutControlItemCheckStlpecPohybu.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItemCheckStlpecPohybu.Name = "BLayoutControlItemCheckStplecPohybu"
        Me.BLayoutControlItemCheckStlpecPohybu.Size = New System.Drawing.Size(147, 30)
        Me.BLayoutControlItemCheckStlpecPohybu.TextVisible = False
        '
        'BCheckedComboBoxEditDruhPohybu
        '
        Me.BCheckedComboBoxEditDruhPohybu.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditDruhPohybu.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditDruhPohybu.Location = New System.Drawing.Point(152, 65)
        Me.BCheckedComboBoxEditDruhPohybu.Name = "BCheckedComboBoxEditDruhPohybu"
        Me.BCheckedComboBoxEditDruhPohybu.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditDruhPohybu.NoUpAndDown = False
        Me.BCheckedComboBoxEditDruhPohybu.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditDruhPohybu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditDruhPohybu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditDruhPohybu.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditDruhPohybu.Size = New System.Drawing.Size(158, 20)
        Me.BCheckedComboBoxEditDruhPohybu.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditDruhPohybu.TabIndex = 12
        '
        'BLayoutControlItemDruhPohybu
        '
        Me.BLayoutControlItemDruhPohybu.Control = Me.BCheckedComboBoxEditDruhPohybu
        Me.BLayoutControlItemDruhPohybu.Location = New System.Drawing.Point(147, 60)
        Me.BLayoutControlItemDruhPohybu.Name = "BLayoutControlItemDruhPohybu"
        Me.BLayoutControlItemDruhPohybu.Size = New System.Drawing.Size(168, 30)
        Me.BLayoutControlItemDruhPohybu.TextVisible = False
        '
        'BCheckedComboBoxEditStlpecPohybu
        '
        Me.BCheckedComboBoxEditStlpecPohybu.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditStlpecPohybu.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditStlpecPohybu.Location = New System.Drawing.Point(152, 95)
        Me.BCheckedComboBoxEditStlpecPohybu.Name = "BCheckedComboBoxEditStlpecPohybu"
        Me.BCheckedComboBoxEditStlpecPohybu.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditStlpecPohybu.NoUpAndDown = False
        Me.BCheckedComboBoxEditStlpecPohybu.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditStlpecPohybu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditStlpecPohybu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditStlpecPohybu.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditStlpecPohybu.Size = New System.Drawing.Size(158, 20)
        Me.BCheckedComboBoxEditStlpecPohybu.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditStlpecPohybu.TabIndex = 13
        '
        'BLayoutControlItemStlpecPohybu
        '
        Me.BLayoutControlItemStlpecPohybu.Control = Me.BCheckedComboBoxEditStlpecPohybu
        Me.BLayoutControlItemStlpecPohybu.Location = New System.Drawing.Point(147, 90)
        Me.BLayoutControlItemStlpecPohybu.Name = "BLayoutControlItemStlpecPohybu"
        Me.BLayoutControlItemStlpecPohybu.Size = New System.Drawing.Size(168, 30)
        Me.BLayoutControlItemStlpecPohybu.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(315, 60)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(286, 130)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(286, 130)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(286, 160)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(315, 30)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(286, 30)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(286, 30)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(286, 30)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BCheckEditHS
        '
        Me.BCheckEditHS.EnterIndex = 0
        Me.BCheckEditHS.EnterStop = False
        Me.BCheckEditHS.HodnotaAutomatickyPamatat = True
        Me.BCheckEditHS.Location = New System.Drawing.Point(5, 125)
        Me.BCheckEditHS.Name = "BCheckEditHS"
        Me.BCheckEditHS.Properties.Caption = "HS"
        Me.BCheckEditHS.Size = New System.Drawing.Size(36, 20)
        Me.BCheckEditHS.StyleController = Me.BLayoutControl1
        Me.BCheckEditHS.TabIndex = 11
        '
        'BLayoutControlItemCheckHS
        '
        Me.BLayoutControlItemCheckHS.Control = Me.BCheckEditHS
        Me.BLayoutControlItemCheckHS.CustomizationFormText = "BLayoutControlItemCheckStplecPohybu"
        Me.BLayoutControlItemCheckHS.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemCheckHS.Name = "BLayoutControlItemCheckHS"
        Me.BLayoutControlItemCheckHS.Size = New System.Drawing.Size(46, 30)
        Me.BLayoutControlItemCheckHS.Text = "BLayoutControlItemCheckStplecPohybu"
        Me.BLayoutControlItemCheckHS.TextVisible = False
        '
        'BCheckedComboBoxEditHS
        '
        Me.BCheckedComboBoxEditHS.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditHS.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditHS.Location = New System.Drawing.Point(51, 125)
        Me.BCheckedComboBoxEditHS.Name = "BCheckedComboBoxEditHS"
        Me.BCheckedComboBoxEditHS.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditHS.NoUpAndDown = False
        Me.BCheckedComboBoxEditHS.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditHS.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditHS.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditHS.Size = New System.Drawing.Size(259, 20)
        Me.BCheckedComboBoxEditHS.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditHS.TabIndex = 13
        '
        'BLayoutControlItemHS
        '
        Me.BLayoutControlItemHS.Control = Me.BCheckedComboBoxEditHS
        Me.BLayoutControlItemHS.CustomizationFormText = "BLayoutControlItemStlpecPohybu"
        Me.BLayoutControlItemHS.Location = New System.Drawing.Point(46, 120)
        Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
        Me.BLayoutControlItemHS.Size = New System.Drawing.Size(269, 30)
        Me.BLayoutControlItemHS.TextVisible = False
        '
        'TlacakJuPenaznyDennik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakJuPenaznyDennik"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPokladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVyberZGridu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPodlaDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlIPodlaDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCheckDruhPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStlpecPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCheckStlpecPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditDruhPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditStlpecPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemStlpecPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCheckHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
