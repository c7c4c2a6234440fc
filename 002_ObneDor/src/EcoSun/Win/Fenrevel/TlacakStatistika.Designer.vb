Namespace EcoSun.Win.Fenrevel
Partial Class TlacakStatistika
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CheckedComboEditOrganizacie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layOrganizacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupVyberFADL = New ObneDor.Fw.Win.bRadioGroup()
        Me.layVyberFADL = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.emptySpace2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditNezobrazovatDokladyZeKasy = New ObneDor.Fw.Win.bCheckEdit()
        Me.layNezovrazovatDokladyZEKasy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.emptySpace1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditZoraditPodlaDatumu = New ObneDor.Fw.Win.bCheckEdit()
        Me.layZoraditPodlaDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditIbaNeuhradene = New ObneDor.Fw.Win.bCheckEdit()
        Me.layIbaNeuhradene = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditRozvoz = New ObneDor.Fw.Win.bTextEdit()
        Me.layRozvoz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditLinka = New ObneDor.Fw.Win.bTextEdit()
        Me.layLinka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.emptySpace3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.emptySpace4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.laySklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.emptySpace5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BRadioGroupVyberZGridu = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.layVyberZGridu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxTypy = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layTypy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVyberFADL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVyberFADL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpace2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNezobrazovatDokladyZeKasy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNezovrazovatDokladyZEKasy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpace1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZoraditPodlaDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZoraditPodlaDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIbaNeuhradene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIbaNeuhradene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozvoz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRozvoz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditLinka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layLinka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpace3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpace4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emptySpace5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVyberZGridu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxTypy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLinka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozvoz)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIbaNeuhradene)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZoraditPodlaDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazovatDokladyZeKasy)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboEditOrganizacie)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyberFADL)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxSklady)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyberZGridu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxTypy)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 128, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(601, 468)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.emptySpace2, Me.layDatumOd, Me.layDatumDo, Me.BEmptySpaceItem1, Me.layVyberFADL, Me.layNezovrazovatDokladyZEKasy, Me.layZoraditPodlaDatumu, Me.layOrganizacie, Me.emptySpace1, Me.layDatum, Me.emptySpace3, Me.layVyberZGridu, Me.emptySpace5, Me.layLinka, Me.layRozvoz, Me.emptySpace4, Me.layTypy, Me.laySklady, Me.layIbaNeuhradene, Me.SimpleLabelItem1, Me.SimpleLabelItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 468)
        '
        'CheckedComboEditOrganizacie
        '
        Me.CheckedComboEditOrganizacie.EnterMoveNextControl = True
        Me.CheckedComboEditOrganizacie.HodnotaAutomatickyPamatat = True
        Me.CheckedComboEditOrganizacie.Location = New System.Drawing.Point(92, 229)
        Me.CheckedComboEditOrganizacie.Name = "CheckedComboEditOrganizacie"
        Me.CheckedComboEditOrganizacie.NoCriteriaAutoHodnota = False
        Me.CheckedComboEditOrganizacie.NoUpAndDown = False
        Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CheckedComboEditOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboEditOrganizacie.Properties.IncrementalSearch = True
        Me.CheckedComboEditOrganizacie.Properties.NullText = "Všetky organizácie"
        Me.CheckedComboEditOrganizacie.Properties.NullValuePrompt = "Všetky organizácie"
        Me.CheckedComboEditOrganizacie.Size = New System.Drawing.Size(182, 20)
        Me.CheckedComboEditOrganizacie.StyleController = Me.BLayoutControl1
        Me.CheckedComboEditOrganizacie.TabIndex = 5
        '
        'layOrganizacie
        '
        Me.layOrganizacie.Control = Me.CheckedComboEditOrganizacie
        Me.layOrganizacie.Location = New System.Drawing.Point(0, 224)
        Me.layOrganizacie.Name = "layOrganizacie"
        Me.layOrganizacie.Size = New System.Drawing.Size(279, 30)
        Me.layOrganizacie.Text = "Organizácie"
        Me.layOrganizacie.TextSize = New System.Drawing.Size(82, 13)
        '
        'EditDatumOd
        '
        Me.EditDatumOd.EditValue = Nothing
        Me.EditDatumOd.EnterIndex = 0
        Me.EditDatumOd.EnterStop = False
        Me.EditDatumOd.HodnotaAutomatickyPamatat = True
        Me.EditDatumOd.Location = New System.Drawing.Point(24, 199)
        Me.EditDatumOd.Name = "EditDatumOd"
        Me.EditDatumOd.NoUpAndDown = True
        Me.EditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumOd.Size = New System.Drawing.Size(100, 20)
        Me.EditDatumOd.StyleController = Me.BLayoutControl1
        Me.EditDatumOd.TabIndex = 7
        '
        'layDatumOd
        '
        Me.layDatumOd.Control = Me.EditDatumOd
        Me.layDatumOd.Location = New System.Drawing.Point(0, 194)
        Me.layDatumOd.Name = "layDatumOd"
        Me.layDatumOd.Size = New System.Drawing.Size(129, 30)
        Me.layDatumOd.Text = "Od"
        Me.layDatumOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDatumOd.TextSize = New System.Drawing.Size(14, 13)
        Me.layDatumOd.TextToControlDistance = 5
        '
        'EditDatumDo
        '
        Me.EditDatumDo.EditValue = Nothing
        Me.EditDatumDo.EnterIndex = 0
        Me.EditDatumDo.EnterStop = False
        Me.EditDatumDo.HodnotaAutomatickyPamatat = True
        Me.EditDatumDo.Location = New System.Drawing.Point(152, 199)
        Me.EditDatumDo.Name = "EditDatumDo"
        Me.EditDatumDo.NoUpAndDown = True
        Me.EditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumDo.Size = New System.Drawing.Size(122, 20)
        Me.EditDatumDo.StyleController = Me.BLayoutControl1
        Me.EditDatumDo.TabIndex = 8
        '
        'layDatumDo
        '
        Me.layDatumDo.Control = Me.EditDatumDo
        Me.layDatumDo.Location = New System.Drawing.Point(129, 194)
        Me.layDatumDo.Name = "layDatumDo"
        Me.layDatumDo.Size = New System.Drawing.Size(150, 30)
        Me.layDatumDo.Text = "Do"
        Me.layDatumDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDatumDo.TextSize = New System.Drawing.Size(13, 13)
        Me.layDatumDo.TextToControlDistance = 5
        '
        'BRadioGroupVyberFADL
        '
        Me.BRadioGroupVyberFADL.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVyberFADL.Location = New System.Drawing.Point(5, 49)
        Me.BRadioGroupVyberFADL.MinimumSize = New System.Drawing.Size(75, 0)
        Me.BRadioGroupVyberFADL.Name = "BRadioGroupVyberFADL"
        Me.BRadioGroupVyberFADL.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVyberFADL.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVyberFADL.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVyberFADL.Size = New System.Drawing.Size(519, 80)
        Me.BRadioGroupVyberFADL.StyleController = Me.BLayoutControl1
        Me.BRadioGroupVyberFADL.TabIndex = 9
        '
        'layVyberFADL
        '
        Me.layVyberFADL.Control = Me.BRadioGroupVyberFADL
        Me.layVyberFADL.CustomizationFormText = "Usporiadanie zostavy podľa"
        Me.layVyberFADL.Location = New System.Drawing.Point(0, 44)
        Me.layVyberFADL.MaxSize = New System.Drawing.Size(0, 90)
        Me.layVyberFADL.MinSize = New System.Drawing.Size(175, 90)
        Me.layVyberFADL.Name = "layVyberFADL"
        Me.layVyberFADL.Size = New System.Drawing.Size(529, 90)
        Me.layVyberFADL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layVyberFADL.Text = "Zahrnúť"
        Me.layVyberFADL.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layVyberFADL.TextLocation = DevExpress.Utils.Locations.Right
        Me.layVyberFADL.TextSize = New System.Drawing.Size(0, 0)
        Me.layVyberFADL.TextToControlDistance = 0
        Me.layVyberFADL.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 442)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(529, 26)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'emptySpace2
        '
        Me.emptySpace2.AllowHotTrack = False
        Me.emptySpace2.Location = New System.Drawing.Point(279, 194)
        Me.emptySpace2.Name = "emptySpace2"
        Me.emptySpace2.Size = New System.Drawing.Size(250, 60)
        Me.emptySpace2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditNezobrazovatDokladyZeKasy
        '
        Me.BCheckEditNezobrazovatDokladyZeKasy.EnterIndex = 0
        Me.BCheckEditNezobrazovatDokladyZeKasy.EnterStop = False
        Me.BCheckEditNezobrazovatDokladyZeKasy.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNezobrazovatDokladyZeKasy.Location = New System.Drawing.Point(5, 139)
        Me.BCheckEditNezobrazovatDokladyZeKasy.Name = "BCheckEditNezobrazovatDokladyZeKasy"
        Me.BCheckEditNezobrazovatDokladyZeKasy.Properties.Caption = "Nezobrazovať doklady z eKasy"
        Me.BCheckEditNezobrazovatDokladyZeKasy.Size = New System.Drawing.Size(203, 20)
        Me.BCheckEditNezobrazovatDokladyZeKasy.StyleController = Me.BLayoutControl1
        Me.BCheckEditNezobrazovatDokladyZeKasy.TabIndex = 11
        '
        'layNezovrazovatDokladyZEKasy
        '
        Me.layNezovrazovatDokladyZEKasy.Control = Me.BCheckEditNezobrazovatDokladyZeKasy
        Me.layNezovrazovatDokladyZEKasy.Location = New System.Drawing.Point(0, 134)
        Me.layNezovrazovatDokladyZEKasy.Name = "layNezovrazovatDokladyZEKasy"
        Me.layNezovrazovatDokladyZEKasy.Size = New System.Drawing.Size(213, 30)
        Me.layNezovrazovatDokladyZEKasy.TextSize = New System.Drawing.Size(0, 0)
        Me.layNezovrazovatDokladyZEKasy.TextVisible = False
        '
        'emptySpace1
        '
        Me.emptySpace1.AllowHotTrack = False
        Me.emptySpace1.Location = New System.Drawing.Point(213, 164)
        Me.emptySpace1.Name = "emptySpace1"
        Me.emptySpace1.Size = New System.Drawing.Size(316, 30)
        Me.emptySpace1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditZoraditPodlaDatumu
        '
        Me.BCheckEditZoraditPodlaDatumu.EnterIndex = 0
        Me.BCheckEditZoraditPodlaDatumu.EnterStop = False
        Me.BCheckEditZoraditPodlaDatumu.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZoraditPodlaDatumu.Location = New System.Drawing.Point(5, 169)
        Me.BCheckEditZoraditPodlaDatumu.Name = "BCheckEditZoraditPodlaDatumu"
        Me.BCheckEditZoraditPodlaDatumu.Properties.Caption = "Zoradiť podľa dátumu"
        Me.BCheckEditZoraditPodlaDatumu.Size = New System.Drawing.Size(203, 20)
        Me.BCheckEditZoraditPodlaDatumu.StyleController = Me.BLayoutControl1
        Me.BCheckEditZoraditPodlaDatumu.TabIndex = 12
        '
        'layZoraditPodlaDatumu
        '
        Me.layZoraditPodlaDatumu.Control = Me.BCheckEditZoraditPodlaDatumu
        Me.layZoraditPodlaDatumu.Location = New System.Drawing.Point(0, 164)
        Me.layZoraditPodlaDatumu.Name = "layZoraditPodlaDatumu"
        Me.layZoraditPodlaDatumu.Size = New System.Drawing.Size(213, 30)
        Me.layZoraditPodlaDatumu.TextSize = New System.Drawing.Size(0, 0)
        Me.layZoraditPodlaDatumu.TextVisible = False
        '
        'BCheckEditIbaNeuhradene
        '
        Me.BCheckEditIbaNeuhradene.EnterIndex = 0
        Me.BCheckEditIbaNeuhradene.EnterStop = False
        Me.BCheckEditIbaNeuhradene.HodnotaAutomatickyPamatat = True
        Me.BCheckEditIbaNeuhradene.Location = New System.Drawing.Point(218, 139)
        Me.BCheckEditIbaNeuhradene.Name = "BCheckEditIbaNeuhradene"
        Me.BCheckEditIbaNeuhradene.Properties.Caption = "Iba neuhradené"
        Me.BCheckEditIbaNeuhradene.Size = New System.Drawing.Size(306, 20)
        Me.BCheckEditIbaNeuhradene.StyleController = Me.BLayoutControl1
        Me.BCheckEditIbaNeuhradene.TabIndex = 13
        '
        'layIbaNeuhradene
        '
        Me.layIbaNeuhradene.Control = Me.BCheckEditIbaNeuhradene
        Me.layIbaNeuhradene.Location = New System.Drawing.Point(213, 134)
        Me.layIbaNeuhradene.Name = "layIbaNeuhradene"
        Me.layIbaNeuhradene.Size = New System.Drawing.Size(316, 30)
        Me.layIbaNeuhradene.TextSize = New System.Drawing.Size(0, 0)
        Me.layIbaNeuhradene.TextVisible = False
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatum.Location = New System.Drawing.Point(92, 259)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(76, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 14
        '
        'layDatum
        '
        Me.layDatum.Control = Me.BDateEditDatum
        Me.layDatum.Location = New System.Drawing.Point(0, 254)
        Me.layDatum.Name = "layDatum"
        Me.layDatum.Size = New System.Drawing.Size(173, 30)
        Me.layDatum.Text = "Dátum"
        Me.layDatum.TextSize = New System.Drawing.Size(82, 13)
        '
        'BTextEditRozvoz
        '
        Me.BTextEditRozvoz.EnterIndex = 0
        Me.BTextEditRozvoz.EnterStop = False
        Me.BTextEditRozvoz.HodnotaAutomatickyPamatat = True
        Me.BTextEditRozvoz.Location = New System.Drawing.Point(438, 259)
        Me.BTextEditRozvoz.Name = "BTextEditRozvoz"
        Me.BTextEditRozvoz.NoUpAndDown = True
        Me.BTextEditRozvoz.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozvoz.Size = New System.Drawing.Size(76, 20)
        Me.BTextEditRozvoz.StyleController = Me.BLayoutControl1
        Me.BTextEditRozvoz.TabIndex = 15
        '
        'layRozvoz
        '
        Me.layRozvoz.Control = Me.BTextEditRozvoz
        Me.layRozvoz.Location = New System.Drawing.Point(346, 254)
        Me.layRozvoz.Name = "layRozvoz"
        Me.layRozvoz.Size = New System.Drawing.Size(173, 30)
        Me.layRozvoz.Text = "Rozvoz"
        Me.layRozvoz.TextSize = New System.Drawing.Size(82, 13)
        '
        'BTextEditLinka
        '
        Me.BTextEditLinka.EnterIndex = 0
        Me.BTextEditLinka.EnterStop = False
        Me.BTextEditLinka.HodnotaAutomatickyPamatat = True
        Me.BTextEditLinka.Location = New System.Drawing.Point(265, 259)
        Me.BTextEditLinka.Name = "BTextEditLinka"
        Me.BTextEditLinka.NoUpAndDown = True
        Me.BTextEditLinka.ReadOnlyKeepNormalColors = True
        Me.BTextEditLinka.Size = New System.Drawing.Size(76, 20)
        Me.BTextEditLinka.StyleController = Me.BLayoutControl1
        Me.BTextEditLinka.TabIndex = 16
        '
        'layLinka
        '
        Me.layLinka.Control = Me.BTextEditLinka
        Me.layLinka.Location = New System.Drawing.Point(173, 254)
        Me.layLinka.Name = "layLinka"
        Me.layLinka.Size = New System.Drawing.Size(173, 30)
        Me.layLinka.Text = "Linka"
        Me.layLinka.TextSize = New System.Drawing.Size(82, 13)
        '
        'emptySpace3
        '
        Me.emptySpace3.AllowHotTrack = False
        Me.emptySpace3.Location = New System.Drawing.Point(519, 254)
        Me.emptySpace3.Name = "emptySpace3"
        Me.emptySpace3.Size = New System.Drawing.Size(10, 30)
        Me.emptySpace3.TextSize = New System.Drawing.Size(0, 0)
        '
        'emptySpace4
        '
        Me.emptySpace4.AllowHotTrack = False
        Me.emptySpace4.Location = New System.Drawing.Point(0, 284)
        Me.emptySpace4.Name = "emptySpace4"
        Me.emptySpace4.Size = New System.Drawing.Size(529, 52)
        Me.emptySpace4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckedComboBoxSklady
        '
        Me.BCheckedComboBoxSklady.EnterMoveNextControl = True
        Me.BCheckedComboBoxSklady.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxSklady.Location = New System.Drawing.Point(92, 394)
        Me.BCheckedComboBoxSklady.Name = "BCheckedComboBoxSklady"
        Me.BCheckedComboBoxSklady.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxSklady.NoUpAndDown = False
        Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxSklady.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxSklady.Properties.NullValuePrompt = "Všetky sklady"
        Me.BCheckedComboBoxSklady.Size = New System.Drawing.Size(432, 20)
        Me.BCheckedComboBoxSklady.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxSklady.TabIndex = 7
        '
        'laySklady
        '
        Me.laySklady.Control = Me.BCheckedComboBoxSklady
        Me.laySklady.CustomizationFormText = "Sklady"
        Me.laySklady.Location = New System.Drawing.Point(0, 389)
        Me.laySklady.Name = "laySklady"
        Me.laySklady.Size = New System.Drawing.Size(529, 30)
        Me.laySklady.Text = "Skladové položky"
        Me.laySklady.TextSize = New System.Drawing.Size(82, 13)
        '
        'emptySpace5
        '
        Me.emptySpace5.AllowHotTrack = False
        Me.emptySpace5.Location = New System.Drawing.Point(529, 0)
        Me.emptySpace5.Name = "emptySpace5"
        Me.emptySpace5.Size = New System.Drawing.Size(72, 468)
        Me.emptySpace5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BRadioGroupVyberZGridu
        '
        Me.BRadioGroupVyberZGridu.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupVyberZGridu.Location = New System.Drawing.Point(5, 5)
        Me.BRadioGroupVyberZGridu.Name = "BRadioGroupVyberZGridu"
        Me.BRadioGroupVyberZGridu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVyberZGridu.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVyberZGridu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVyberZGridu.Properties.Columns = 2
        Me.BRadioGroupVyberZGridu.Size = New System.Drawing.Size(519, 34)
        Me.BRadioGroupVyberZGridu.StyleController = Me.BLayoutControl1
        Me.BRadioGroupVyberZGridu.TabIndex = 4
        '
        'layVyberZGridu
        '
        Me.layVyberZGridu.Control = Me.BRadioGroupVyberZGridu
        Me.layVyberZGridu.CustomizationFormText = "Výber z gridu"
        Me.layVyberZGridu.Location = New System.Drawing.Point(0, 0)
        Me.layVyberZGridu.Name = "layVyberZGridu"
        Me.layVyberZGridu.Size = New System.Drawing.Size(529, 44)
        Me.layVyberZGridu.Text = "Výber z gridu"
        Me.layVyberZGridu.TextSize = New System.Drawing.Size(0, 0)
        Me.layVyberZGridu.TextVisible = False
        '
        'BCheckedComboBoxTypy
        '
        Me.BCheckedComboBoxTypy.EnterMoveNextControl = True
        Me.BCheckedComboBoxTypy.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxTypy.Location = New System.Drawing.Point(92, 341)
        Me.BCheckedComboBoxTypy.Name = "BCheckedComboBoxTypy"
        Me.BCheckedComboBoxTypy.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxTypy.NoUpAndDown = False
        Me.BCheckedComboBoxTypy.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxTypy.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxTypy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxTypy.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxTypy.Properties.NullValuePrompt = "Všetky sklady"
        Me.BCheckedComboBoxTypy.Size = New System.Drawing.Size(432, 20)
        Me.BCheckedComboBoxTypy.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxTypy.TabIndex = 7
        '
        'layTypy
        '
        Me.layTypy.Control = Me.BCheckedComboBoxTypy
        Me.layTypy.CustomizationFormText = "Vylucit typy"
        Me.layTypy.Location = New System.Drawing.Point(0, 336)
        Me.layTypy.Name = "layTypy"
        Me.layTypy.Size = New System.Drawing.Size(529, 30)
        Me.layTypy.Text = "Vylúčiť typy"
        Me.layTypy.TextSize = New System.Drawing.Size(82, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 366)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(529, 23)
        Me.SimpleLabelItem1.Text = "Tržby ERP typy 204 neskladové položky všetky,  skladové položky vybrať iba zo sklad" &
    "ov"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(423, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 419)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(529, 23)
        Me.SimpleLabelItem2.Text = "Ostatné typy so všetkými položkami"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(172, 13)
        '
        'TlacakStatistika
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakStatistika"
        Me.Size = New System.Drawing.Size(601, 468)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVyberFADL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyberFADL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpace2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNezobrazovatDokladyZeKasy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNezovrazovatDokladyZEKasy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpace1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZoraditPodlaDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZoraditPodlaDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIbaNeuhradene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIbaNeuhradene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozvoz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRozvoz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditLinka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layLinka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpace3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpace4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emptySpace5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVyberZGridu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxTypy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
