Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Partial Class TlacakZoznamPohybovFADL
  Inherits TlacakEcoSun

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Me.CheckedComboEditOrganizacie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
    Me.layOrganizacie = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.CheckedComboEditPrevadzky = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
    Me.layPrevadzky = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BCheckEditOznaceneX = New ObneDor.Fw.Win.bCheckEdit()
    Me.layOznaceneX = New ObneDor.Fw.Win.bLayoutControlItem()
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
    Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL = New ObneDor.Fw.Win.bCheckEdit()
    Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CheckedComboEditPrevadzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layPrevadzky, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditOznaceneX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layOznaceneX, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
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
    CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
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
    CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditLinka)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditRozvoz)
    Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditIbaNeuhradene)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditZoraditPodlaDatumu)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazovatDokladyZeKasy)
    Me.BLayoutControl1.Controls.Add(Me.EditDatumDo)
    Me.BLayoutControl1.Controls.Add(Me.EditDatumOd)
    Me.BLayoutControl1.Controls.Add(Me.CheckedComboEditOrganizacie)
    Me.BLayoutControl1.Controls.Add(Me.CheckedComboEditPrevadzky)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditOznaceneX)
    Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyberFADL)
    Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxSklady)
    Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyberZGridu)
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 128, 650, 400)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Size = New System.Drawing.Size(601, 528)
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.emptySpace2, Me.layDatumOd, Me.layDatumDo, Me.BEmptySpaceItem1, Me.layVyberFADL, Me.layNezovrazovatDokladyZEKasy, Me.layZoraditPodlaDatumu, Me.layIbaNeuhradene, Me.layOrganizacie, Me.layPrevadzky, Me.layOznaceneX, Me.emptySpace1, Me.layDatum, Me.layLinka, Me.layRozvoz, Me.emptySpace3, Me.emptySpace4, Me.laySklady, Me.emptySpace5, Me.layVyberZGridu, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.BLayoutControlItem1})
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 528)
    '
    'CheckedComboEditOrganizacie
    '
    Me.CheckedComboEditOrganizacie.EnterMoveNextControl = True
    Me.CheckedComboEditOrganizacie.HodnotaAutomatickyPamatat = True
    Me.CheckedComboEditOrganizacie.Location = New System.Drawing.Point(66, 295)
    Me.CheckedComboEditOrganizacie.Name = "CheckedComboEditOrganizacie"
    Me.CheckedComboEditOrganizacie.NoCriteriaAutoHodnota = False
    Me.CheckedComboEditOrganizacie.NoUpAndDown = False
    Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
    Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.Options.UseBackColor = True
    Me.CheckedComboEditOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CheckedComboEditOrganizacie.Properties.IncrementalSearch = True
    Me.CheckedComboEditOrganizacie.Properties.NullText = "Všetky organizácie"
    Me.CheckedComboEditOrganizacie.Properties.NullValuePrompt = "Všetky organizácie"
    Me.CheckedComboEditOrganizacie.Size = New System.Drawing.Size(337, 20)
    Me.CheckedComboEditOrganizacie.StyleController = Me.BLayoutControl1
    Me.CheckedComboEditOrganizacie.TabIndex = 5
    '
    'layOrganizacie
    '
    Me.layOrganizacie.Control = Me.CheckedComboEditOrganizacie
    Me.layOrganizacie.Location = New System.Drawing.Point(0, 290)
    Me.layOrganizacie.Name = "layOrganizacie"
    Me.layOrganizacie.Size = New System.Drawing.Size(408, 30)
    Me.layOrganizacie.Text = "Organizácie"
    Me.layOrganizacie.TextSize = New System.Drawing.Size(56, 13)
    '
    'CheckedComboEditPrevadzky
    '
    Me.CheckedComboEditPrevadzky.EnterMoveNextControl = True
    Me.CheckedComboEditPrevadzky.HodnotaAutomatickyPamatat = True
    Me.CheckedComboEditPrevadzky.Location = New System.Drawing.Point(66, 325)
    Me.CheckedComboEditPrevadzky.Name = "CheckedComboEditPrevadzky"
    Me.CheckedComboEditPrevadzky.NoCriteriaAutoHodnota = False
    Me.CheckedComboEditPrevadzky.NoUpAndDown = False
    Me.CheckedComboEditPrevadzky.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
    Me.CheckedComboEditPrevadzky.Properties.AppearanceFocused.Options.UseBackColor = True
    Me.CheckedComboEditPrevadzky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.CheckedComboEditPrevadzky.Properties.IncrementalSearch = True
    Me.CheckedComboEditPrevadzky.Properties.NullText = "Všetky prevádzky"
    Me.CheckedComboEditPrevadzky.Properties.NullValuePrompt = "Všetky prevádzky"
    Me.CheckedComboEditPrevadzky.Size = New System.Drawing.Size(337, 20)
    Me.CheckedComboEditPrevadzky.StyleController = Me.BLayoutControl1
    Me.CheckedComboEditPrevadzky.TabIndex = 6
    '
    'layPrevadzky
    '
    Me.layPrevadzky.Control = Me.CheckedComboEditPrevadzky
    Me.layPrevadzky.Location = New System.Drawing.Point(0, 320)
    Me.layPrevadzky.Name = "layPrevadzky"
    Me.layPrevadzky.Size = New System.Drawing.Size(408, 30)
    Me.layPrevadzky.Text = "Prevádzky"
    Me.layPrevadzky.TextSize = New System.Drawing.Size(56, 13)
    '
    'BCheckEditOznaceneX
    '
    Me.BCheckEditOznaceneX.EnterIndex = 0
    Me.BCheckEditOznaceneX.EnterStop = False
    Me.BCheckEditOznaceneX.HodnotaAutomatickyPamatat = True
    Me.BCheckEditOznaceneX.Location = New System.Drawing.Point(5, 145)
    Me.BCheckEditOznaceneX.Name = "BCheckEditOznaceneX"
    Me.BCheckEditOznaceneX.Properties.Caption = "Označené X"
    Me.BCheckEditOznaceneX.Size = New System.Drawing.Size(591, 20)
    Me.BCheckEditOznaceneX.StyleController = Me.BLayoutControl1
    Me.BCheckEditOznaceneX.TabIndex = 11
    '
    'layOznaceneX
    '
    Me.layOznaceneX.Control = Me.BCheckEditOznaceneX
    Me.layOznaceneX.Location = New System.Drawing.Point(0, 140)
    Me.layOznaceneX.Name = "layOznaceneX"
    Me.layOznaceneX.Size = New System.Drawing.Size(601, 30)
    Me.layOznaceneX.Text = "Označené X"
    Me.layOznaceneX.TextVisible = False
    '
    'EditDatumOd
    '
    Me.EditDatumOd.EditValue = Nothing
    Me.EditDatumOd.EnterIndex = 0
    Me.EditDatumOd.EnterStop = False
    Me.EditDatumOd.HodnotaAutomatickyPamatat = True
    Me.EditDatumOd.Location = New System.Drawing.Point(66, 265)
    Me.EditDatumOd.Name = "EditDatumOd"
    Me.EditDatumOd.NoUpAndDown = True
    Me.EditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.EditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.EditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.EditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.EditDatumOd.Size = New System.Drawing.Size(147, 20)
    Me.EditDatumOd.StyleController = Me.BLayoutControl1
    Me.EditDatumOd.TabIndex = 7
    '
    'layDatumOd
    '
    Me.layDatumOd.Control = Me.EditDatumOd
    Me.layDatumOd.Location = New System.Drawing.Point(0, 260)
    Me.layDatumOd.Name = "layDatumOd"
    Me.layDatumOd.Size = New System.Drawing.Size(218, 30)
    Me.layDatumOd.Text = "Od"
    Me.layDatumOd.TextSize = New System.Drawing.Size(56, 13)
    '
    'EditDatumDo
    '
    Me.EditDatumDo.EditValue = Nothing
    Me.EditDatumDo.EnterIndex = 0
    Me.EditDatumDo.EnterStop = False
    Me.EditDatumDo.HodnotaAutomatickyPamatat = True
    Me.EditDatumDo.Location = New System.Drawing.Point(241, 265)
    Me.EditDatumDo.Name = "EditDatumDo"
    Me.EditDatumDo.NoUpAndDown = True
    Me.EditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.EditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.EditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.EditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.EditDatumDo.Size = New System.Drawing.Size(162, 20)
    Me.EditDatumDo.StyleController = Me.BLayoutControl1
    Me.EditDatumDo.TabIndex = 8
    '
    'layDatumDo
    '
    Me.layDatumDo.Control = Me.EditDatumDo
    Me.layDatumDo.Location = New System.Drawing.Point(218, 260)
    Me.layDatumDo.Name = "layDatumDo"
    Me.layDatumDo.Size = New System.Drawing.Size(190, 30)
    Me.layDatumDo.Text = "Do"
    Me.layDatumDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.layDatumDo.TextSize = New System.Drawing.Size(13, 13)
    Me.layDatumDo.TextToControlDistance = 5
    '
    'BRadioGroupVyberFADL
    '
    Me.BRadioGroupVyberFADL.HodnotaAutomatickyPamatat = True
    Me.BRadioGroupVyberFADL.Location = New System.Drawing.Point(5, 55)
    Me.BRadioGroupVyberFADL.MinimumSize = New System.Drawing.Size(75, 0)
    Me.BRadioGroupVyberFADL.Name = "BRadioGroupVyberFADL"
    Me.BRadioGroupVyberFADL.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.BRadioGroupVyberFADL.Properties.Appearance.Options.UseBackColor = True
    Me.BRadioGroupVyberFADL.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.BRadioGroupVyberFADL.Size = New System.Drawing.Size(290, 80)
    Me.BRadioGroupVyberFADL.StyleController = Me.BLayoutControl1
    Me.BRadioGroupVyberFADL.TabIndex = 9
    '
    'layVyberFADL
    '
    Me.layVyberFADL.Control = Me.BRadioGroupVyberFADL
    Me.layVyberFADL.CustomizationFormText = "Usporiadanie zostavy podľa"
    Me.layVyberFADL.Location = New System.Drawing.Point(0, 50)
    Me.layVyberFADL.MaxSize = New System.Drawing.Size(0, 90)
    Me.layVyberFADL.MinSize = New System.Drawing.Size(175, 90)
    Me.layVyberFADL.Name = "layVyberFADL"
    Me.layVyberFADL.Size = New System.Drawing.Size(300, 90)
    Me.layVyberFADL.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.layVyberFADL.Text = "Zahrnúť"
    Me.layVyberFADL.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.layVyberFADL.TextLocation = DevExpress.Utils.Locations.Left
    Me.layVyberFADL.TextToControlDistance = 0
    Me.layVyberFADL.TextVisible = False
    '
    'BEmptySpaceItem1
    '
    Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 470)
    Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
    Me.BEmptySpaceItem1.Size = New System.Drawing.Size(601, 58)
    '
    'emptySpace2
    '
    Me.emptySpace2.Location = New System.Drawing.Point(408, 260)
    Me.emptySpace2.Name = "emptySpace2"
    Me.emptySpace2.Size = New System.Drawing.Size(193, 90)
    '
    'BCheckEditNezobrazovatDokladyZeKasy
    '
    Me.BCheckEditNezobrazovatDokladyZeKasy.EnterIndex = 0
    Me.BCheckEditNezobrazovatDokladyZeKasy.EnterStop = False
    Me.BCheckEditNezobrazovatDokladyZeKasy.HodnotaAutomatickyPamatat = True
    Me.BCheckEditNezobrazovatDokladyZeKasy.Location = New System.Drawing.Point(5, 175)
    Me.BCheckEditNezobrazovatDokladyZeKasy.Name = "BCheckEditNezobrazovatDokladyZeKasy"
    Me.BCheckEditNezobrazovatDokladyZeKasy.Properties.Caption = "Nezobrazovať doklady z eKasy"
    Me.BCheckEditNezobrazovatDokladyZeKasy.Size = New System.Drawing.Size(350, 20)
    Me.BCheckEditNezobrazovatDokladyZeKasy.StyleController = Me.BLayoutControl1
    Me.BCheckEditNezobrazovatDokladyZeKasy.TabIndex = 12
    '
    'layNezovrazovatDokladyZEKasy
    '
    Me.layNezovrazovatDokladyZEKasy.Control = Me.BCheckEditNezobrazovatDokladyZeKasy
    Me.layNezovrazovatDokladyZEKasy.Location = New System.Drawing.Point(0, 170)
    Me.layNezovrazovatDokladyZEKasy.Name = "layNezovrazovatDokladyZEKasy"
    Me.layNezovrazovatDokladyZEKasy.Size = New System.Drawing.Size(360, 30)
    Me.layNezovrazovatDokladyZEKasy.TextVisible = False
    '
    'emptySpace1
    '
    Me.emptySpace1.Location = New System.Drawing.Point(360, 170)
    Me.emptySpace1.Name = "emptySpace1"
    Me.emptySpace1.Size = New System.Drawing.Size(241, 90)
    '
    'BCheckEditZoraditPodlaDatumu
    '
    Me.BCheckEditZoraditPodlaDatumu.EnterIndex = 0
    Me.BCheckEditZoraditPodlaDatumu.EnterStop = False
    Me.BCheckEditZoraditPodlaDatumu.HodnotaAutomatickyPamatat = True
    Me.BCheckEditZoraditPodlaDatumu.Location = New System.Drawing.Point(5, 205)
    Me.BCheckEditZoraditPodlaDatumu.Name = "BCheckEditZoraditPodlaDatumu"
    Me.BCheckEditZoraditPodlaDatumu.Properties.Caption = "Zoradiť podľa dátumu"
    Me.BCheckEditZoraditPodlaDatumu.Size = New System.Drawing.Size(350, 20)
    Me.BCheckEditZoraditPodlaDatumu.StyleController = Me.BLayoutControl1
    Me.BCheckEditZoraditPodlaDatumu.TabIndex = 13
    '
    'layZoraditPodlaDatumu
    '
    Me.layZoraditPodlaDatumu.Control = Me.BCheckEditZoraditPodlaDatumu
    Me.layZoraditPodlaDatumu.Location = New System.Drawing.Point(0, 200)
    Me.layZoraditPodlaDatumu.Name = "layZoraditPodlaDatumu"
    Me.layZoraditPodlaDatumu.Size = New System.Drawing.Size(360, 30)
    Me.layZoraditPodlaDatumu.TextVisible = False
    '
    'BCheckEditIbaNeuhradene
    '
    Me.BCheckEditIbaNeuhradene.EnterIndex = 0
    Me.BCheckEditIbaNeuhradene.EnterStop = False
    Me.BCheckEditIbaNeuhradene.HodnotaAutomatickyPamatat = True
    Me.BCheckEditIbaNeuhradene.Location = New System.Drawing.Point(5, 235)
    Me.BCheckEditIbaNeuhradene.Name = "BCheckEditIbaNeuhradene"
    Me.BCheckEditIbaNeuhradene.Properties.Caption = "Iba neuhradené"
    Me.BCheckEditIbaNeuhradene.Size = New System.Drawing.Size(350, 20)
    Me.BCheckEditIbaNeuhradene.StyleController = Me.BLayoutControl1
    Me.BCheckEditIbaNeuhradene.TabIndex = 14
    '
    'layIbaNeuhradene
    '
    Me.layIbaNeuhradene.Control = Me.BCheckEditIbaNeuhradene
    Me.layIbaNeuhradene.Location = New System.Drawing.Point(0, 230)
    Me.layIbaNeuhradene.Name = "layIbaNeuhradene"
    Me.layIbaNeuhradene.Size = New System.Drawing.Size(360, 30)
    Me.layIbaNeuhradene.TextVisible = False
    '
    'BDateEditDatum
    '
    Me.BDateEditDatum.EditValue = Nothing
    Me.BDateEditDatum.EnterIndex = 0
    Me.BDateEditDatum.EnterStop = False
    Me.BDateEditDatum.HodnotaAutomatickyPamatat = True
    Me.BDateEditDatum.Location = New System.Drawing.Point(66, 355)
    Me.BDateEditDatum.Name = "BDateEditDatum"
    Me.BDateEditDatum.NoUpAndDown = True
    Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.BDateEditDatum.Size = New System.Drawing.Size(99, 20)
    Me.BDateEditDatum.StyleController = Me.BLayoutControl1
    Me.BDateEditDatum.TabIndex = 15
    '
    'layDatum
    '
    Me.layDatum.Control = Me.BDateEditDatum
    Me.layDatum.Location = New System.Drawing.Point(0, 350)
    Me.layDatum.Name = "layDatum"
    Me.layDatum.Size = New System.Drawing.Size(170, 30)
    Me.layDatum.Text = "Dátum"
    Me.layDatum.TextSize = New System.Drawing.Size(56, 13)
    '
    'BTextEditRozvoz
    '
    Me.BTextEditRozvoz.EnterIndex = 0
    Me.BTextEditRozvoz.EnterStop = False
    Me.BTextEditRozvoz.HodnotaAutomatickyPamatat = True
    Me.BTextEditRozvoz.Location = New System.Drawing.Point(66, 385)
    Me.BTextEditRozvoz.Name = "BTextEditRozvoz"
    Me.BTextEditRozvoz.NoUpAndDown = True
    Me.BTextEditRozvoz.ReadOnlyKeepNormalColors = True
    Me.BTextEditRozvoz.Size = New System.Drawing.Size(99, 20)
    Me.BTextEditRozvoz.StyleController = Me.BLayoutControl1
    Me.BTextEditRozvoz.TabIndex = 16
    '
    'layRozvoz
    '
    Me.layRozvoz.Control = Me.BTextEditRozvoz
    Me.layRozvoz.Location = New System.Drawing.Point(0, 380)
    Me.layRozvoz.Name = "layRozvoz"
    Me.layRozvoz.Size = New System.Drawing.Size(170, 30)
    Me.layRozvoz.Text = "Rozvoz"
    Me.layRozvoz.TextSize = New System.Drawing.Size(56, 13)
    '
    'BTextEditLinka
    '
    Me.BTextEditLinka.EnterIndex = 0
    Me.BTextEditLinka.EnterStop = False
    Me.BTextEditLinka.HodnotaAutomatickyPamatat = True
    Me.BTextEditLinka.Location = New System.Drawing.Point(66, 415)
    Me.BTextEditLinka.Name = "BTextEditLinka"
    Me.BTextEditLinka.NoUpAndDown = True
    Me.BTextEditLinka.ReadOnlyKeepNormalColors = True
    Me.BTextEditLinka.Size = New System.Drawing.Size(99, 20)
    Me.BTextEditLinka.StyleController = Me.BLayoutControl1
    Me.BTextEditLinka.TabIndex = 17
    '
    'layLinka
    '
    Me.layLinka.Control = Me.BTextEditLinka
    Me.layLinka.Location = New System.Drawing.Point(0, 410)
    Me.layLinka.Name = "layLinka"
    Me.layLinka.Size = New System.Drawing.Size(170, 30)
    Me.layLinka.Text = "Linka"
    Me.layLinka.TextSize = New System.Drawing.Size(56, 13)
    '
    'emptySpace3
    '
    Me.emptySpace3.Location = New System.Drawing.Point(170, 350)
    Me.emptySpace3.Name = "emptySpace3"
    Me.emptySpace3.Size = New System.Drawing.Size(431, 30)
    '
    'emptySpace4
    '
    Me.emptySpace4.Location = New System.Drawing.Point(170, 380)
    Me.emptySpace4.Name = "emptySpace4"
    Me.emptySpace4.Size = New System.Drawing.Size(431, 60)
    '
    'BCheckedComboBoxSklady
    '
    Me.BCheckedComboBoxSklady.EnterMoveNextControl = True
    Me.BCheckedComboBoxSklady.HodnotaAutomatickyPamatat = True
    Me.BCheckedComboBoxSklady.Location = New System.Drawing.Point(66, 445)
    Me.BCheckedComboBoxSklady.Name = "BCheckedComboBoxSklady"
    Me.BCheckedComboBoxSklady.NoCriteriaAutoHodnota = False
    Me.BCheckedComboBoxSklady.NoUpAndDown = False
    Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
    Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.Options.UseBackColor = True
    Me.BCheckedComboBoxSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BCheckedComboBoxSklady.Properties.IncrementalSearch = True
    Me.BCheckedComboBoxSklady.Properties.NullValuePrompt = "Všetky sklady"
    Me.BCheckedComboBoxSklady.Size = New System.Drawing.Size(208, 20)
    Me.BCheckedComboBoxSklady.StyleController = Me.BLayoutControl1
    Me.BCheckedComboBoxSklady.TabIndex = 7
    '
    'laySklady
    '
    Me.laySklady.Control = Me.BCheckedComboBoxSklady
    Me.laySklady.CustomizationFormText = "Sklady"
    Me.laySklady.Location = New System.Drawing.Point(0, 440)
    Me.laySklady.Name = "laySklady"
    Me.laySklady.Size = New System.Drawing.Size(279, 30)
    Me.laySklady.Text = "Sklady"
    Me.laySklady.TextSize = New System.Drawing.Size(56, 13)
    '
    'emptySpace5
    '
    Me.emptySpace5.Location = New System.Drawing.Point(279, 440)
    Me.emptySpace5.Name = "emptySpace5"
    Me.emptySpace5.Size = New System.Drawing.Size(322, 30)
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
    Me.BRadioGroupVyberZGridu.Size = New System.Drawing.Size(591, 40)
    Me.BRadioGroupVyberZGridu.StyleController = Me.BLayoutControl1
    Me.BRadioGroupVyberZGridu.TabIndex = 4
    '
    'layVyberZGridu
    '
    Me.layVyberZGridu.Control = Me.BRadioGroupVyberZGridu
    Me.layVyberZGridu.CustomizationFormText = "Výber z gridu"
    Me.layVyberZGridu.Location = New System.Drawing.Point(0, 0)
    Me.layVyberZGridu.Name = "layVyberZGridu"
    Me.layVyberZGridu.Size = New System.Drawing.Size(601, 50)
    Me.layVyberZGridu.Text = "Výber z gridu"
    Me.layVyberZGridu.TextVisible = False
    '
    'BEmptySpaceItem2
    '
    Me.BEmptySpaceItem2.Location = New System.Drawing.Point(300, 50)
    Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
    Me.BEmptySpaceItem2.Size = New System.Drawing.Size(301, 30)
    '
    'BEmptySpaceItem3
    '
    Me.BEmptySpaceItem3.Location = New System.Drawing.Point(300, 110)
    Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
    Me.BEmptySpaceItem3.Size = New System.Drawing.Size(301, 30)
    '
    'BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL
    '
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.EnterIndex = 0
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.EnterStop = False
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.HodnotaAutomatickyPamatat = False
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.Location = New System.Drawing.Point(305, 85)
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.Name = "BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL"
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.Properties.Caption = "Vyfakturované zberné DL zaradiť do skupiny FA a DL"
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.Size = New System.Drawing.Size(291, 20)
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.StyleController = Me.BLayoutControl1
    Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.TabIndex = 20
    '
    'BLayoutControlItem1
    '
    Me.BLayoutControlItem1.Control = Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL
    Me.BLayoutControlItem1.Location = New System.Drawing.Point(300, 80)
    Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
    Me.BLayoutControlItem1.Size = New System.Drawing.Size(301, 30)
    Me.BLayoutControlItem1.TextVisible = False
    Me.BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
    '
    'TlacakZoznamPohybovFADL
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Name = "TlacakZoznamPohybovFADL"
    Me.Size = New System.Drawing.Size(601, 528)
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CheckedComboEditPrevadzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layPrevadzky, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditOznaceneX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layOznaceneX, System.ComponentModel.ISupportInitialize).EndInit()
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
    CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditVyfakturovaneZberneDLZaraditDoSkupinyFADL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
End Namespace
