Namespace EcoSun.Win.Pam
Partial Class TlacakPrehladyPam
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.lciMesiac = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciRok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTriedenie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckedComboBoxEditDruhNepritomnosti = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.lciDruhNepritomnosti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditTlacNaZiadost = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciTlacNaZiadost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BButtonEditCielovyPriecinok = New ObneDor.Fw.Win.bButtonEdit()
        Me.lciCielovyPriecinok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BRadioGroupOpatrenieVlady = New ObneDor.Fw.Win.bRadioGroup()
        Me.lciOpatrenieVlady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CheckedComboBoxEditStredisko = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.lciStredisko = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCheckEditPrvaPomocPlus = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciPrvaPomocPlus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.blcgPomocPlus = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BCheckEditAktualnyMesiac = New ObneDor.Fw.Win.bCheckEdit()
        Me.lciAktualnyMesiac = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgPrvaPomoc = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lcgKurzarbeit = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPrevadzkyCSV = New ObneDor.Fw.Win.bCheckEdit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTriedenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditDruhNepritomnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDruhNepritomnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacNaZiadost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTlacNaZiadost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditCielovyPriecinok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCielovyPriecinok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupOpatrenieVlady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOpatrenieVlady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEditStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrvaPomocPlus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrvaPomocPlus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcgPomocPlus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditAktualnyMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAktualnyMesiac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgPrvaPomoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgKurzarbeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrevadzkyCSV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrevadzkyCSV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktualnyMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrvaPomocPlus)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupOpatrenieVlady)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacNaZiadost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditDruhNepritomnosti)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedenie)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditCielovyPriecinok)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboBoxEditStredisko)
        Me.BLayoutControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(956, 91, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(833, 483)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciMesiac, Me.lciRok, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.lcgPrvaPomoc, Me.lciCielovyPriecinok, Me.lcgKurzarbeit})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(833, 483)
        '
        'BCalcEditMesiac
        '
        Me.BCalcEditMesiac.EnterIndex = 0
        Me.BCalcEditMesiac.EnterMoveNextControl = True
        Me.BCalcEditMesiac.EnterStop = False
        Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMesiac.Location = New System.Drawing.Point(102, 5)
        Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
        Me.BCalcEditMesiac.NemenitDisabledColor = False
        Me.BCalcEditMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditMesiac.NezobrazovatNulu = False
        Me.BCalcEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.Mask.EditMask = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.Precision = 2
        Me.BCalcEditMesiac.Size = New System.Drawing.Size(129, 20)
        Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesiac.TabIndex = 22
        Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterMoveNextControl = True
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRok.Location = New System.Drawing.Point(338, 5)
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.Mask.EditMask = "###,###,###.##"
        Me.BCalcEditRok.Properties.Precision = 2
        Me.BCalcEditRok.Size = New System.Drawing.Size(128, 20)
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.TabIndex = 23
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditTriedenie
        '
        Me.BImageComboBoxEditTriedenie.EnterIndex = 0
        Me.BImageComboBoxEditTriedenie.EnterStop = False
        Me.BImageComboBoxEditTriedenie.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTriedenie.Location = New System.Drawing.Point(108, 290)
        Me.BImageComboBoxEditTriedenie.Name = "BImageComboBoxEditTriedenie"
        Me.BImageComboBoxEditTriedenie.NoUpAndDown = True
        Me.BImageComboBoxEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTriedenie.Size = New System.Drawing.Size(714, 20)
        Me.BImageComboBoxEditTriedenie.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTriedenie.TabIndex = 119
        '
        'lciMesiac
        '
        Me.lciMesiac.Control = Me.BCalcEditMesiac
        Me.lciMesiac.CustomizationFormText = "Mesiac"
        Me.lciMesiac.Location = New System.Drawing.Point(0, 0)
        Me.lciMesiac.Name = "lciMesiac"
        Me.lciMesiac.Size = New System.Drawing.Size(236, 30)
        Me.lciMesiac.Text = "Mesiac"
        Me.lciMesiac.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciRok
        '
        Me.lciRok.Control = Me.BCalcEditRok
        Me.lciRok.CustomizationFormText = "Rok"
        Me.lciRok.Location = New System.Drawing.Point(236, 0)
        Me.lciRok.Name = "lciRok"
        Me.lciRok.Size = New System.Drawing.Size(235, 30)
        Me.lciRok.Text = "Rok"
        Me.lciRok.TextSize = New System.Drawing.Size(92, 13)
        '
        'lciTriedenie
        '
        Me.lciTriedenie.Control = Me.BImageComboBoxEditTriedenie
        Me.lciTriedenie.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.lciTriedenie.CustomizationFormText = "Triedenie podľa"
        Me.lciTriedenie.Location = New System.Drawing.Point(0, 168)
        Me.lciTriedenie.Name = "lciTriedenie"
        Me.lciTriedenie.Size = New System.Drawing.Size(821, 30)
        Me.lciTriedenie.Text = "Triedenie podľa"
        Me.lciTriedenie.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(471, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(362, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckedComboBoxEditDruhNepritomnosti
        '
        Me.BCheckedComboBoxEditDruhNepritomnosti.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditDruhNepritomnosti.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditDruhNepritomnosti.Location = New System.Drawing.Point(108, 122)
        Me.BCheckedComboBoxEditDruhNepritomnosti.Name = "BCheckedComboBoxEditDruhNepritomnosti"
        Me.BCheckedComboBoxEditDruhNepritomnosti.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditDruhNepritomnosti.NoUpAndDown = False
        Me.BCheckedComboBoxEditDruhNepritomnosti.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditDruhNepritomnosti.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditDruhNepritomnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditDruhNepritomnosti.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditDruhNepritomnosti.Size = New System.Drawing.Size(714, 20)
        Me.BCheckedComboBoxEditDruhNepritomnosti.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditDruhNepritomnosti.TabIndex = 121
        '
        'lciDruhNepritomnosti
        '
        Me.lciDruhNepritomnosti.Control = Me.BCheckedComboBoxEditDruhNepritomnosti
        Me.lciDruhNepritomnosti.Location = New System.Drawing.Point(0, 0)
        Me.lciDruhNepritomnosti.Name = "lciDruhNepritomnosti"
        Me.lciDruhNepritomnosti.Size = New System.Drawing.Size(821, 30)
        Me.lciDruhNepritomnosti.Text = "Druh Nepritomnosti"
        Me.lciDruhNepritomnosti.TextSize = New System.Drawing.Size(92, 13)
        '
        'BCheckEditTlacNaZiadost
        '
        Me.BCheckEditTlacNaZiadost.EnterIndex = 0
        Me.BCheckEditTlacNaZiadost.EnterStop = False
        Me.BCheckEditTlacNaZiadost.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacNaZiadost.Location = New System.Drawing.Point(11, 260)
        Me.BCheckEditTlacNaZiadost.Name = "BCheckEditTlacNaZiadost"
        Me.BCheckEditTlacNaZiadost.Properties.Caption = "Tlač prílohy k žiadosti  na náhradu príjmu"
        Me.BCheckEditTlacNaZiadost.Size = New System.Drawing.Size(811, 20)
        Me.BCheckEditTlacNaZiadost.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacNaZiadost.TabIndex = 122
        '
        'lciTlacNaZiadost
        '
        Me.lciTlacNaZiadost.Control = Me.BCheckEditTlacNaZiadost
        Me.lciTlacNaZiadost.Location = New System.Drawing.Point(0, 138)
        Me.lciTlacNaZiadost.Name = "lciTlacNaZiadost"
        Me.lciTlacNaZiadost.Size = New System.Drawing.Size(821, 30)
        Me.lciTlacNaZiadost.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTlacNaZiadost.TextVisible = False
        '
        'BButtonEditCielovyPriecinok
        '
        Me.BButtonEditCielovyPriecinok.EnterIndex = 0
        Me.BButtonEditCielovyPriecinok.EnterStop = False
        Me.BButtonEditCielovyPriecinok.HodnotaAutomatickyPamatat = True
        Me.BButtonEditCielovyPriecinok.Location = New System.Drawing.Point(102, 383)
        Me.BButtonEditCielovyPriecinok.Name = "BButtonEditCielovyPriecinok"
        Me.BButtonEditCielovyPriecinok.NoUpAndDown = True
        Me.BButtonEditCielovyPriecinok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditCielovyPriecinok.Size = New System.Drawing.Size(726, 20)
        Me.BButtonEditCielovyPriecinok.StyleController = Me.BLayoutControl1
        Me.BButtonEditCielovyPriecinok.TabIndex = 9
        '
        'lciCielovyPriecinok
        '
        Me.lciCielovyPriecinok.Control = Me.BButtonEditCielovyPriecinok
        Me.lciCielovyPriecinok.CustomizationFormText = "Cieľový priečinok"
        Me.lciCielovyPriecinok.Location = New System.Drawing.Point(0, 378)
        Me.lciCielovyPriecinok.Name = "lciCielovyPriecinok"
        Me.lciCielovyPriecinok.Size = New System.Drawing.Size(833, 30)
        Me.lciCielovyPriecinok.Text = "Cieľový priečinok"
        Me.lciCielovyPriecinok.TextSize = New System.Drawing.Size(92, 13)
        '
        'BRadioGroupOpatrenieVlady
        '
        Me.BRadioGroupOpatrenieVlady.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupOpatrenieVlady.Location = New System.Drawing.Point(108, 152)
        Me.BRadioGroupOpatrenieVlady.Name = "BRadioGroupOpatrenieVlady"
        Me.BRadioGroupOpatrenieVlady.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupOpatrenieVlady.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupOpatrenieVlady.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupOpatrenieVlady.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1S, Short), "č.1 podpora zamestnávateľov na úhradu miezd zamestnancom, ktorí uzatvorili prevádzky"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2S, Short), "č. 3(A) náhrada mzdy zamestnancovi z dôvodu prekážky na strane zamestnávateľa"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3S, Short), "č. 3(B) úhrada časti mzdových nákladov na zamestnanca v závislosti od poklesu tržieb")})
        Me.BRadioGroupOpatrenieVlady.Size = New System.Drawing.Size(714, 68)
        Me.BRadioGroupOpatrenieVlady.StyleController = Me.BLayoutControl1
        Me.BRadioGroupOpatrenieVlady.TabIndex = 123
        '
        'lciOpatrenieVlady
        '
        Me.lciOpatrenieVlady.Control = Me.BRadioGroupOpatrenieVlady
        Me.lciOpatrenieVlady.Location = New System.Drawing.Point(0, 30)
        Me.lciOpatrenieVlady.MaxSize = New System.Drawing.Size(0, 78)
        Me.lciOpatrenieVlady.MinSize = New System.Drawing.Size(151, 78)
        Me.lciOpatrenieVlady.Name = "lciOpatrenieVlady"
        Me.lciOpatrenieVlady.Size = New System.Drawing.Size(821, 78)
        Me.lciOpatrenieVlady.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOpatrenieVlady.Text = "Opatrenie vlády"
        Me.lciOpatrenieVlady.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 408)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(833, 75)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'CheckedComboBoxEditStredisko
        '
        Me.CheckedComboBoxEditStredisko.EditValue = ""
        Me.CheckedComboBoxEditStredisko.EnterMoveNextControl = True
        Me.CheckedComboBoxEditStredisko.HodnotaAutomatickyPamatat = False
        Me.CheckedComboBoxEditStredisko.Location = New System.Drawing.Point(105, 59)
        Me.CheckedComboBoxEditStredisko.Name = "CheckedComboBoxEditStredisko"
        Me.CheckedComboBoxEditStredisko.NoCriteriaAutoHodnota = False
        Me.CheckedComboBoxEditStredisko.NoUpAndDown = False
        Me.CheckedComboBoxEditStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEditStredisko.Properties.ShowPopupCloseButton = False
        Me.CheckedComboBoxEditStredisko.Size = New System.Drawing.Size(720, 20)
        Me.CheckedComboBoxEditStredisko.StyleController = Me.BLayoutControl1
        Me.CheckedComboBoxEditStredisko.TabIndex = 119
        '
        'lciStredisko
        '
        Me.lciStredisko.Control = Me.CheckedComboBoxEditStredisko
        Me.lciStredisko.CustomizationFormText = "Stredisko"
        Me.lciStredisko.Location = New System.Drawing.Point(0, 0)
        Me.lciStredisko.Name = "lciStredisko"
        Me.lciStredisko.Size = New System.Drawing.Size(827, 30)
        Me.lciStredisko.Text = "Stredisko"
        Me.lciStredisko.TextSize = New System.Drawing.Size(92, 13)
        '
        'BCheckEditPrvaPomocPlus
        '
        Me.BCheckEditPrvaPomocPlus.EnterIndex = 0
        Me.BCheckEditPrvaPomocPlus.EnterStop = False
        Me.BCheckEditPrvaPomocPlus.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPrvaPomocPlus.Location = New System.Drawing.Point(11, 230)
        Me.BCheckEditPrvaPomocPlus.Name = "BCheckEditPrvaPomocPlus"
        Me.BCheckEditPrvaPomocPlus.Properties.Caption = "Prvá pomoc plus"
        Me.BCheckEditPrvaPomocPlus.Size = New System.Drawing.Size(811, 20)
        Me.BCheckEditPrvaPomocPlus.StyleController = Me.BLayoutControl1
        Me.BCheckEditPrvaPomocPlus.TabIndex = 124
        '
        'lciPrvaPomocPlus
        '
        Me.lciPrvaPomocPlus.Control = Me.BCheckEditPrvaPomocPlus
        Me.lciPrvaPomocPlus.Location = New System.Drawing.Point(0, 108)
        Me.lciPrvaPomocPlus.Name = "lciPrvaPomocPlus"
        Me.lciPrvaPomocPlus.Size = New System.Drawing.Size(821, 30)
        Me.lciPrvaPomocPlus.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPrvaPomocPlus.TextVisible = False
        '
        'blcgPomocPlus
        '
        Me.blcgPomocPlus.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciDruhNepritomnosti, Me.lciOpatrenieVlady, Me.lciPrvaPomocPlus, Me.lciTlacNaZiadost, Me.lciTriedenie})
        Me.blcgPomocPlus.Location = New System.Drawing.Point(0, 60)
        Me.blcgPomocPlus.Name = "blcgPomocPlus"
        Me.blcgPomocPlus.OptionsItemText.TextToControlDistance = 5
        Me.blcgPomocPlus.Size = New System.Drawing.Size(827, 204)
        Me.blcgPomocPlus.TextVisible = False
        '
        'BCheckEditAktualnyMesiac
        '
        Me.BCheckEditAktualnyMesiac.EnterIndex = 0
        Me.BCheckEditAktualnyMesiac.EnterStop = False
        Me.BCheckEditAktualnyMesiac.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAktualnyMesiac.Location = New System.Drawing.Point(8, 89)
        Me.BCheckEditAktualnyMesiac.Name = "BCheckEditAktualnyMesiac"
        Me.BCheckEditAktualnyMesiac.Properties.Caption = "Tlač prehľadu iba za aktuálne účtovné obdobie"
        Me.BCheckEditAktualnyMesiac.Size = New System.Drawing.Size(817, 20)
        Me.BCheckEditAktualnyMesiac.StyleController = Me.BLayoutControl1
        Me.BCheckEditAktualnyMesiac.TabIndex = 125
        '
        'lciAktualnyMesiac
        '
        Me.lciAktualnyMesiac.Control = Me.BCheckEditAktualnyMesiac
        Me.lciAktualnyMesiac.Location = New System.Drawing.Point(0, 30)
        Me.lciAktualnyMesiac.Name = "lciAktualnyMesiac"
        Me.lciAktualnyMesiac.Size = New System.Drawing.Size(827, 30)
        Me.lciAktualnyMesiac.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAktualnyMesiac.TextVisible = False
        '
        'lcgPrvaPomoc
        '
        Me.lcgPrvaPomoc.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciAktualnyMesiac, Me.blcgPomocPlus, Me.lciStredisko})
        Me.lcgPrvaPomoc.Location = New System.Drawing.Point(0, 30)
        Me.lcgPrvaPomoc.Name = "lcgPrvaPomoc"
        Me.lcgPrvaPomoc.OptionsItemText.TextToControlDistance = 5
        Me.lcgPrvaPomoc.Size = New System.Drawing.Size(833, 291)
        Me.lcgPrvaPomoc.Text = "Prvá pomoc"
        '
        'lcgKurzarbeit
        '
        Me.lcgKurzarbeit.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.lcgKurzarbeit.Location = New System.Drawing.Point(0, 321)
        Me.lcgKurzarbeit.Name = "lcgKurzarbeit"
        Me.lcgKurzarbeit.OptionsItemText.TextToControlDistance = 5
        Me.lcgKurzarbeit.Size = New System.Drawing.Size(833, 57)
        Me.lcgKurzarbeit.Text = "Skratený pracovný čas"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPrevadzkyCSV
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(827, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BCheckEditPrevadzkyCSV
        '
        Me.BCheckEditPrevadzkyCSV.EnterIndex = 0
        Me.BCheckEditPrevadzkyCSV.EnterStop = False
        Me.BCheckEditPrevadzkyCSV.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPrevadzkyCSV.Location = New System.Drawing.Point(8, 350)
        Me.BCheckEditPrevadzkyCSV.Name = "BCheckEditPrevadzkyCSV"
        Me.BCheckEditPrevadzkyCSV.Properties.Caption = "Vytvoriť aj CSV súbor pre import prevádzok"
        Me.BCheckEditPrevadzkyCSV.Size = New System.Drawing.Size(817, 20)
        Me.BCheckEditPrevadzkyCSV.StyleController = Me.BLayoutControl1
        Me.BCheckEditPrevadzkyCSV.TabIndex = 126
        '
        'TlacakPrehladyPam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Name = "TlacakPrehladyPam"
        Me.Size = New System.Drawing.Size(833, 483)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTriedenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditDruhNepritomnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDruhNepritomnosti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacNaZiadost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTlacNaZiadost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditCielovyPriecinok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCielovyPriecinok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupOpatrenieVlady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOpatrenieVlady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrvaPomocPlus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrvaPomocPlus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcgPomocPlus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditAktualnyMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAktualnyMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPrvaPomoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgKurzarbeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrevadzkyCSV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
