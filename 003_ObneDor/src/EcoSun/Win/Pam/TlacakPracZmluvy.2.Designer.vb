Namespace EcoSun.Win.Pam
Partial Class TlacakPracZmluvy
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCheckedComboBoxEditPracovnyPomer = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.lciPracovnyPomer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditPlatnostStravovania = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumPodpisu = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lcgStravovanie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTextEditPrevadzka = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditAdresaPrace = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lcgVykonPrace = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lcgParagraf63 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciZmluvaZoDna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditZmluvaZoDna = New ObneDor.Fw.Win.bDateEdit()
        Me.lciPracovnaPozicia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPracovnaPozicia = New ObneDor.Fw.Win.bTextEdit()
        Me.lciRozhodnutieOZmenach = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditRozhodnutieCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPracovnaPoziciaZrusenaK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditPoziciaZrusenaKuDnu = New ObneDor.Fw.Win.bDateEdit()
        Me.lciVypovednaDoba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditVypovednaDoba = New ObneDor.Fw.Win.bTextEdit()
        Me.lciZaciatokVypDoby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditVypovedDobaZacinaDna = New ObneDor.Fw.Win.bDateEdit()
        Me.lciVyskaOdstupneho = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditVyskaOdstupneho = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciCisloZmluvy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditCisloZmluvy = New ObneDor.Fw.Win.bTextEdit()
        Me.lciKoniecVypDoby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditVypovedDobaKonciDnom = New ObneDor.Fw.Win.bDateEdit()
        Me.lcgDomacaPracaTelepraca = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.lciClanokCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditClanokCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupDomackaTelePraca = New ObneDor.Fw.Win.bRadioGroup()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditPocetHodin = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditHlaseniePoruchy = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditPracovnePodmienky = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditAdresaDomaTelePrace = New ObneDor.Fw.Win.bTextEdit()
        Me.BButtonEditUlozenieXML = New ObneDor.Fw.Win.bButtonEdit()
        Me.lciUlozenieXML = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPracovnyPomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostStravovania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostStravovania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPodpisu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPodpisu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgStravovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresaPrace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgVykonPrace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgParagraf63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZmluvaZoDna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmluvaZoDna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditZmluvaZoDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPracovnaPozicia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPracovnaPozicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRozhodnutieOZmenach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRozhodnutieCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPracovnaPoziciaZrusenaK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoziciaZrusenaKuDnu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoziciaZrusenaKuDnu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVypovednaDoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVypovednaDoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZaciatokVypDoby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVypovedDobaZacinaDna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVypovedDobaZacinaDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciVyskaOdstupneho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyskaOdstupneho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCisloZmluvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciKoniecVypDoby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVypovedDobaKonciDnom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVypovedDobaKonciDnom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgDomacaPracaTelepraca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciClanokCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditClanokCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupDomackaTelePraca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHlaseniePoruchy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPracovnePodmienky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresaDomaTelePrace.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciUlozenieXML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditUlozenieXML)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAdresaDomaTelePrace)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPracovnePodmienky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHlaseniePoruchy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetHodin)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupDomackaTelePraca)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditClanokCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloZmluvy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyskaOdstupneho)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVypovedDobaKonciDnom)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVypovedDobaZacinaDna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVypovednaDoba)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPoziciaZrusenaKuDnu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozhodnutieCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPracovnaPozicia)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZmluvaZoDna)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAdresaPrace)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPodpisu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostStravovania)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPracovnyPomer)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1135, 178, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(811, 850)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPracovnyPomer, Me.lcgStravovanie, Me.lcgVykonPrace, Me.lcgParagraf63, Me.lciUlozenieXML})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(811, 850)
        '
        'BLabel1
        '
        Me.BLabel1.AutoSize = True
        Me.BLabel1.Location = New System.Drawing.Point(217, 67)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(88, 13)
        Me.BLabel1.TabIndex = 0
        Me.BLabel1.Text = "Pracovne smluvy"
        '
        'BCheckedComboBoxEditPracovnyPomer
        '
        Me.BCheckedComboBoxEditPracovnyPomer.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPracovnyPomer.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPracovnyPomer.Location = New System.Drawing.Point(88, 5)
        Me.BCheckedComboBoxEditPracovnyPomer.Name = "BCheckedComboBoxEditPracovnyPomer"
        Me.BCheckedComboBoxEditPracovnyPomer.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPracovnyPomer.NoUpAndDown = False
        Me.BCheckedComboBoxEditPracovnyPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPracovnyPomer.Size = New System.Drawing.Size(718, 20)
        Me.BCheckedComboBoxEditPracovnyPomer.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPracovnyPomer.TabIndex = 115
        '
        'lciPracovnyPomer
        '
        Me.lciPracovnyPomer.Control = Me.BCheckedComboBoxEditPracovnyPomer
        Me.lciPracovnyPomer.Location = New System.Drawing.Point(0, 0)
        Me.lciPracovnyPomer.Name = "lciPracovnyPomer"
        Me.lciPracovnyPomer.Size = New System.Drawing.Size(811, 30)
        Me.lciPracovnyPomer.Text = "Pracovný pomer"
        Me.lciPracovnyPomer.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciPracovnyPomer.TextSize = New System.Drawing.Size(78, 13)
        Me.lciPracovnyPomer.TextToControlDistance = 5
        '
        'BDateEditPlatnostStravovania
        '
        Me.BDateEditPlatnostStravovania.EditValue = Nothing
        Me.BDateEditPlatnostStravovania.EnterIndex = 0
        Me.BDateEditPlatnostStravovania.EnterStop = False
        Me.BDateEditPlatnostStravovania.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostStravovania.Location = New System.Drawing.Point(203, 80)
        Me.BDateEditPlatnostStravovania.Name = "BDateEditPlatnostStravovania"
        Me.BDateEditPlatnostStravovania.NoUpAndDown = True
        Me.BDateEditPlatnostStravovania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostStravovania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostStravovania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostStravovania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostStravovania.Size = New System.Drawing.Size(437, 20)
        Me.BDateEditPlatnostStravovania.StyleController = Me.BLayoutControl1
        Me.BDateEditPlatnostStravovania.TabIndex = 116
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditPlatnostStravovania
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(645, 37)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(645, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(645, 37)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.Text = "Začiatok platnosti spôsobu stravovania"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(187, 13)
        '
        'BDateEditDatumPodpisu
        '
        Me.BDateEditDatumPodpisu.EditValue = Nothing
        Me.BDateEditDatumPodpisu.EnterIndex = 0
        Me.BDateEditDatumPodpisu.EnterStop = False
        Me.BDateEditDatumPodpisu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPodpisu.Location = New System.Drawing.Point(203, 117)
        Me.BDateEditDatumPodpisu.Name = "BDateEditDatumPodpisu"
        Me.BDateEditDatumPodpisu.NoUpAndDown = True
        Me.BDateEditDatumPodpisu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumPodpisu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumPodpisu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumPodpisu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumPodpisu.Size = New System.Drawing.Size(437, 20)
        Me.BDateEditDatumPodpisu.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumPodpisu.TabIndex = 117
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditDatumPodpisu
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 37)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(645, 37)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(645, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(645, 36)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.Text = "Dátum podpisu zamestnanca"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(187, 13)
        '
        'lcgStravovanie
        '
        Me.lcgStravovanie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.lcgStravovanie.Location = New System.Drawing.Point(0, 54)
        Me.lcgStravovanie.Name = "lcgStravovanie"
        Me.lcgStravovanie.OptionsItemText.TextToControlDistance = 5
        Me.lcgStravovanie.Size = New System.Drawing.Size(811, 115)
        Me.lcgStravovanie.Text = "Spôsob stravovania"
        Me.lcgStravovanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 73)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(645, 15)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(645, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 89)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(16, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(160, 88)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'BTextEditPrevadzka
        '
        Me.BTextEditPrevadzka.EnterIndex = 0
        Me.BTextEditPrevadzka.EnterStop = False
        Me.BTextEditPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPrevadzka.Location = New System.Drawing.Point(99, 195)
        Me.BTextEditPrevadzka.Name = "BTextEditPrevadzka"
        Me.BTextEditPrevadzka.NoUpAndDown = True
        Me.BTextEditPrevadzka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrevadzka.Size = New System.Drawing.Size(701, 20)
        Me.BTextEditPrevadzka.StyleController = Me.BLayoutControl1
        Me.BTextEditPrevadzka.TabIndex = 118
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditPrevadzka
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(805, 24)
        Me.BLayoutControlItem3.Text = "Názov prevádzky"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(83, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BTextEditAdresaPrace
        '
        Me.BTextEditAdresaPrace.EnterIndex = 0
        Me.BTextEditAdresaPrace.EnterStop = False
        Me.BTextEditAdresaPrace.HodnotaAutomatickyPamatat = False
        Me.BTextEditAdresaPrace.Location = New System.Drawing.Point(104, 219)
        Me.BTextEditAdresaPrace.Name = "BTextEditAdresaPrace"
        Me.BTextEditAdresaPrace.NoUpAndDown = True
        Me.BTextEditAdresaPrace.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresaPrace.Size = New System.Drawing.Size(696, 20)
        Me.BTextEditAdresaPrace.StyleController = Me.BLayoutControl1
        Me.BTextEditAdresaPrace.TabIndex = 119
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditAdresaPrace
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(805, 24)
        Me.BLayoutControlItem4.Text = "Adresa pracoviska"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(88, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(50, 243)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(305, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 120
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BDateEditDatum
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(360, 24)
        Me.BLayoutControlItem5.Text = "Dátum "
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(34, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(360, 48)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(445, 24)
        Me.EmptySpaceItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'lcgVykonPrace
        '
        Me.lcgVykonPrace.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem3, Me.EmptySpaceItem4})
        Me.lcgVykonPrace.Location = New System.Drawing.Point(0, 169)
        Me.lcgVykonPrace.Name = "lcgVykonPrace"
        Me.lcgVykonPrace.Size = New System.Drawing.Size(811, 99)
        Me.lcgVykonPrace.Text = "Potvrdenie zamestnávateľa o výkone práce"
        '
        'lcgParagraf63
        '
        Me.lcgParagraf63.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciZmluvaZoDna, Me.lciPracovnaPozicia, Me.lciRozhodnutieOZmenach, Me.lciPracovnaPoziciaZrusenaK, Me.lciVypovednaDoba, Me.lciZaciatokVypDoby, Me.lciVyskaOdstupneho, Me.EmptySpaceItem6, Me.lciCisloZmluvy, Me.lciKoniecVypDoby, Me.lcgDomacaPracaTelepraca, Me.EmptySpaceItem3})
        Me.lcgParagraf63.Location = New System.Drawing.Point(0, 268)
        Me.lcgParagraf63.Name = "lcgParagraf63"
        Me.lcgParagraf63.Size = New System.Drawing.Size(811, 582)
        Me.lcgParagraf63.Text = "Vypoveď §63"
        Me.lcgParagraf63.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciZmluvaZoDna
        '
        Me.lciZmluvaZoDna.Control = Me.BDateEditZmluvaZoDna
        Me.lciZmluvaZoDna.Location = New System.Drawing.Point(0, 24)
        Me.lciZmluvaZoDna.MaxSize = New System.Drawing.Size(973, 25)
        Me.lciZmluvaZoDna.MinSize = New System.Drawing.Size(200, 25)
        Me.lciZmluvaZoDna.Name = "lciZmluvaZoDna"
        Me.lciZmluvaZoDna.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciZmluvaZoDna.Size = New System.Drawing.Size(501, 25)
        Me.lciZmluvaZoDna.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciZmluvaZoDna.Text = "Pracovná zmluva zo dňa"
        Me.lciZmluvaZoDna.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciZmluvaZoDna.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciZmluvaZoDna.TextSize = New System.Drawing.Size(320, 20)
        Me.lciZmluvaZoDna.TextToControlDistance = 5
        '
        'BDateEditZmluvaZoDna
        '
        Me.BDateEditZmluvaZoDna.EditValue = Nothing
        Me.BDateEditZmluvaZoDna.EnterIndex = 0
        Me.BDateEditZmluvaZoDna.EnterStop = False
        Me.BDateEditZmluvaZoDna.HodnotaAutomatickyPamatat = False
        Me.BDateEditZmluvaZoDna.Location = New System.Drawing.Point(330, 318)
        Me.BDateEditZmluvaZoDna.Name = "BDateEditZmluvaZoDna"
        Me.BDateEditZmluvaZoDna.NoUpAndDown = True
        Me.BDateEditZmluvaZoDna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZmluvaZoDna.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZmluvaZoDna.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZmluvaZoDna.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZmluvaZoDna.Size = New System.Drawing.Size(172, 20)
        Me.BDateEditZmluvaZoDna.StyleController = Me.BLayoutControl1
        Me.BDateEditZmluvaZoDna.TabIndex = 121
        '
        'lciPracovnaPozicia
        '
        Me.lciPracovnaPozicia.Control = Me.BTextEditPracovnaPozicia
        Me.lciPracovnaPozicia.Location = New System.Drawing.Point(0, 49)
        Me.lciPracovnaPozicia.MaxSize = New System.Drawing.Size(973, 25)
        Me.lciPracovnaPozicia.MinSize = New System.Drawing.Size(200, 25)
        Me.lciPracovnaPozicia.Name = "lciPracovnaPozicia"
        Me.lciPracovnaPozicia.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciPracovnaPozicia.Size = New System.Drawing.Size(501, 25)
        Me.lciPracovnaPozicia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPracovnaPozicia.Text = "Pracovná pozícia"
        Me.lciPracovnaPozicia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciPracovnaPozicia.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciPracovnaPozicia.TextSize = New System.Drawing.Size(199, 20)
        Me.lciPracovnaPozicia.TextToControlDistance = 5
        '
        'BTextEditPracovnaPozicia
        '
        Me.BTextEditPracovnaPozicia.EnterIndex = 0
        Me.BTextEditPracovnaPozicia.EnterStop = False
        Me.BTextEditPracovnaPozicia.HodnotaAutomatickyPamatat = False
        Me.BTextEditPracovnaPozicia.Location = New System.Drawing.Point(209, 343)
        Me.BTextEditPracovnaPozicia.Name = "BTextEditPracovnaPozicia"
        Me.BTextEditPracovnaPozicia.NoUpAndDown = True
        Me.BTextEditPracovnaPozicia.ReadOnlyKeepNormalColors = True
        Me.BTextEditPracovnaPozicia.Size = New System.Drawing.Size(293, 20)
        Me.BTextEditPracovnaPozicia.StyleController = Me.BLayoutControl1
        Me.BTextEditPracovnaPozicia.TabIndex = 122
        '
        'lciRozhodnutieOZmenach
        '
        Me.lciRozhodnutieOZmenach.Control = Me.BTextEditRozhodnutieCislo
        Me.lciRozhodnutieOZmenach.Location = New System.Drawing.Point(0, 74)
        Me.lciRozhodnutieOZmenach.MaxSize = New System.Drawing.Size(973, 25)
        Me.lciRozhodnutieOZmenach.MinSize = New System.Drawing.Size(200, 25)
        Me.lciRozhodnutieOZmenach.Name = "lciRozhodnutieOZmenach"
        Me.lciRozhodnutieOZmenach.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciRozhodnutieOZmenach.Size = New System.Drawing.Size(501, 25)
        Me.lciRozhodnutieOZmenach.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciRozhodnutieOZmenach.Text = "Písimné rozhodnutie o organizačných zmenách číslo"
        Me.lciRozhodnutieOZmenach.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciRozhodnutieOZmenach.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciRozhodnutieOZmenach.TextSize = New System.Drawing.Size(320, 20)
        Me.lciRozhodnutieOZmenach.TextToControlDistance = 5
        '
        'BTextEditRozhodnutieCislo
        '
        Me.BTextEditRozhodnutieCislo.EnterIndex = 0
        Me.BTextEditRozhodnutieCislo.EnterStop = False
        Me.BTextEditRozhodnutieCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditRozhodnutieCislo.Location = New System.Drawing.Point(330, 368)
        Me.BTextEditRozhodnutieCislo.Name = "BTextEditRozhodnutieCislo"
        Me.BTextEditRozhodnutieCislo.NoUpAndDown = True
        Me.BTextEditRozhodnutieCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozhodnutieCislo.Size = New System.Drawing.Size(172, 20)
        Me.BTextEditRozhodnutieCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditRozhodnutieCislo.TabIndex = 123
        '
        'lciPracovnaPoziciaZrusenaK
        '
        Me.lciPracovnaPoziciaZrusenaK.Control = Me.BDateEditPoziciaZrusenaKuDnu
        Me.lciPracovnaPoziciaZrusenaK.Location = New System.Drawing.Point(0, 99)
        Me.lciPracovnaPoziciaZrusenaK.MaxSize = New System.Drawing.Size(973, 25)
        Me.lciPracovnaPoziciaZrusenaK.MinSize = New System.Drawing.Size(200, 25)
        Me.lciPracovnaPoziciaZrusenaK.Name = "lciPracovnaPoziciaZrusenaK"
        Me.lciPracovnaPoziciaZrusenaK.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciPracovnaPoziciaZrusenaK.Size = New System.Drawing.Size(501, 25)
        Me.lciPracovnaPoziciaZrusenaK.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciPracovnaPoziciaZrusenaK.Text = "Pracovná pozícia zrušená ku dňu"
        Me.lciPracovnaPoziciaZrusenaK.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciPracovnaPoziciaZrusenaK.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciPracovnaPoziciaZrusenaK.TextSize = New System.Drawing.Size(320, 20)
        Me.lciPracovnaPoziciaZrusenaK.TextToControlDistance = 5
        '
        'BDateEditPoziciaZrusenaKuDnu
        '
        Me.BDateEditPoziciaZrusenaKuDnu.EditValue = Nothing
        Me.BDateEditPoziciaZrusenaKuDnu.EnterIndex = 0
        Me.BDateEditPoziciaZrusenaKuDnu.EnterStop = False
        Me.BDateEditPoziciaZrusenaKuDnu.HodnotaAutomatickyPamatat = False
        Me.BDateEditPoziciaZrusenaKuDnu.Location = New System.Drawing.Point(330, 393)
        Me.BDateEditPoziciaZrusenaKuDnu.Name = "BDateEditPoziciaZrusenaKuDnu"
        Me.BDateEditPoziciaZrusenaKuDnu.NoUpAndDown = True
        Me.BDateEditPoziciaZrusenaKuDnu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoziciaZrusenaKuDnu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoziciaZrusenaKuDnu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPoziciaZrusenaKuDnu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPoziciaZrusenaKuDnu.Size = New System.Drawing.Size(172, 20)
        Me.BDateEditPoziciaZrusenaKuDnu.StyleController = Me.BLayoutControl1
        Me.BDateEditPoziciaZrusenaKuDnu.TabIndex = 124
        '
        'lciVypovednaDoba
        '
        Me.lciVypovednaDoba.Control = Me.BTextEditVypovednaDoba
        Me.lciVypovednaDoba.Location = New System.Drawing.Point(0, 124)
        Me.lciVypovednaDoba.MaxSize = New System.Drawing.Size(973, 25)
        Me.lciVypovednaDoba.MinSize = New System.Drawing.Size(200, 25)
        Me.lciVypovednaDoba.Name = "lciVypovednaDoba"
        Me.lciVypovednaDoba.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciVypovednaDoba.Size = New System.Drawing.Size(501, 25)
        Me.lciVypovednaDoba.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVypovednaDoba.Text = "Výpovedná doba je v zmysle § 62 ods. 3 písm. a) Zákonníka práce "
        Me.lciVypovednaDoba.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciVypovednaDoba.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciVypovednaDoba.TextSize = New System.Drawing.Size(320, 20)
        Me.lciVypovednaDoba.TextToControlDistance = 5
        '
        'BTextEditVypovednaDoba
        '
        Me.BTextEditVypovednaDoba.EnterIndex = 0
        Me.BTextEditVypovednaDoba.EnterStop = False
        Me.BTextEditVypovednaDoba.HodnotaAutomatickyPamatat = False
        Me.BTextEditVypovednaDoba.Location = New System.Drawing.Point(330, 418)
        Me.BTextEditVypovednaDoba.Name = "BTextEditVypovednaDoba"
        Me.BTextEditVypovednaDoba.NoUpAndDown = True
        Me.BTextEditVypovednaDoba.ReadOnlyKeepNormalColors = True
        Me.BTextEditVypovednaDoba.Size = New System.Drawing.Size(172, 20)
        Me.BTextEditVypovednaDoba.StyleController = Me.BLayoutControl1
        Me.BTextEditVypovednaDoba.TabIndex = 125
        '
        'lciZaciatokVypDoby
        '
        Me.lciZaciatokVypDoby.Control = Me.BDateEditVypovedDobaZacinaDna
        Me.lciZaciatokVypDoby.Location = New System.Drawing.Point(0, 149)
        Me.lciZaciatokVypDoby.MaxSize = New System.Drawing.Size(973, 25)
        Me.lciZaciatokVypDoby.MinSize = New System.Drawing.Size(200, 25)
        Me.lciZaciatokVypDoby.Name = "lciZaciatokVypDoby"
        Me.lciZaciatokVypDoby.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciZaciatokVypDoby.Size = New System.Drawing.Size(501, 25)
        Me.lciZaciatokVypDoby.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciZaciatokVypDoby.Text = "Podľa § 62 ods. 7 Zákonníka práce začína plynúť dňa "
        Me.lciZaciatokVypDoby.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciZaciatokVypDoby.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciZaciatokVypDoby.TextSize = New System.Drawing.Size(320, 31)
        Me.lciZaciatokVypDoby.TextToControlDistance = 5
        '
        'BDateEditVypovedDobaZacinaDna
        '
        Me.BDateEditVypovedDobaZacinaDna.EditValue = Nothing
        Me.BDateEditVypovedDobaZacinaDna.EnterIndex = 0
        Me.BDateEditVypovedDobaZacinaDna.EnterStop = False
        Me.BDateEditVypovedDobaZacinaDna.HodnotaAutomatickyPamatat = False
        Me.BDateEditVypovedDobaZacinaDna.Location = New System.Drawing.Point(330, 443)
        Me.BDateEditVypovedDobaZacinaDna.Name = "BDateEditVypovedDobaZacinaDna"
        Me.BDateEditVypovedDobaZacinaDna.NoUpAndDown = True
        Me.BDateEditVypovedDobaZacinaDna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVypovedDobaZacinaDna.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVypovedDobaZacinaDna.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVypovedDobaZacinaDna.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVypovedDobaZacinaDna.Size = New System.Drawing.Size(172, 20)
        Me.BDateEditVypovedDobaZacinaDna.StyleController = Me.BLayoutControl1
        Me.BDateEditVypovedDobaZacinaDna.TabIndex = 126
        '
        'lciVyskaOdstupneho
        '
        Me.lciVyskaOdstupneho.Control = Me.BCalcEditVyskaOdstupneho
        Me.lciVyskaOdstupneho.Location = New System.Drawing.Point(0, 199)
        Me.lciVyskaOdstupneho.MaxSize = New System.Drawing.Size(973, 25)
        Me.lciVyskaOdstupneho.MinSize = New System.Drawing.Size(200, 25)
        Me.lciVyskaOdstupneho.Name = "lciVyskaOdstupneho"
        Me.lciVyskaOdstupneho.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciVyskaOdstupneho.Size = New System.Drawing.Size(501, 25)
        Me.lciVyskaOdstupneho.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciVyskaOdstupneho.Text = "Odstupné § 76 ods. 1 písm. a) Zákonníka práce vo výške "
        Me.lciVyskaOdstupneho.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciVyskaOdstupneho.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciVyskaOdstupneho.TextSize = New System.Drawing.Size(320, 31)
        Me.lciVyskaOdstupneho.TextToControlDistance = 5
        '
        'BCalcEditVyskaOdstupneho
        '
        Me.BCalcEditVyskaOdstupneho.EnterIndex = 0
        Me.BCalcEditVyskaOdstupneho.EnterStop = False
        Me.BCalcEditVyskaOdstupneho.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyskaOdstupneho.Location = New System.Drawing.Point(330, 493)
        Me.BCalcEditVyskaOdstupneho.Name = "BCalcEditVyskaOdstupneho"
        Me.BCalcEditVyskaOdstupneho.NemenitDisabledColor = False
        Me.BCalcEditVyskaOdstupneho.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskaOdstupneho.NezobrazovatNulu = False
        Me.BCalcEditVyskaOdstupneho.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVyskaOdstupneho.Size = New System.Drawing.Size(172, 20)
        Me.BCalcEditVyskaOdstupneho.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyskaOdstupneho.TabIndex = 128
        Me.BCalcEditVyskaOdstupneho.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(501, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(304, 333)
        Me.EmptySpaceItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'lciCisloZmluvy
        '
        Me.lciCisloZmluvy.Control = Me.BTextEditCisloZmluvy
        Me.lciCisloZmluvy.Location = New System.Drawing.Point(0, 0)
        Me.lciCisloZmluvy.MaxSize = New System.Drawing.Size(973, 25)
        Me.lciCisloZmluvy.MinSize = New System.Drawing.Size(200, 24)
        Me.lciCisloZmluvy.Name = "lciCisloZmluvy"
        Me.lciCisloZmluvy.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciCisloZmluvy.Size = New System.Drawing.Size(501, 24)
        Me.lciCisloZmluvy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciCisloZmluvy.Text = "Číslo pracovnej zmluvy"
        Me.lciCisloZmluvy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciCisloZmluvy.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciCisloZmluvy.TextSize = New System.Drawing.Size(320, 31)
        Me.lciCisloZmluvy.TextToControlDistance = 5
        '
        'BTextEditCisloZmluvy
        '
        Me.BTextEditCisloZmluvy.EnterIndex = 0
        Me.BTextEditCisloZmluvy.EnterStop = False
        Me.BTextEditCisloZmluvy.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloZmluvy.Location = New System.Drawing.Point(330, 294)
        Me.BTextEditCisloZmluvy.Name = "BTextEditCisloZmluvy"
        Me.BTextEditCisloZmluvy.NoUpAndDown = True
        Me.BTextEditCisloZmluvy.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloZmluvy.Size = New System.Drawing.Size(172, 20)
        Me.BTextEditCisloZmluvy.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloZmluvy.TabIndex = 129
        '
        'lciKoniecVypDoby
        '
        Me.lciKoniecVypDoby.Control = Me.BDateEditVypovedDobaKonciDnom
        Me.lciKoniecVypDoby.Location = New System.Drawing.Point(0, 174)
        Me.lciKoniecVypDoby.MaxSize = New System.Drawing.Size(973, 25)
        Me.lciKoniecVypDoby.MinSize = New System.Drawing.Size(200, 25)
        Me.lciKoniecVypDoby.Name = "lciKoniecVypDoby"
        Me.lciKoniecVypDoby.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciKoniecVypDoby.Size = New System.Drawing.Size(501, 25)
        Me.lciKoniecVypDoby.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciKoniecVypDoby.Text = "Ukončenie pracovného pomeru"
        Me.lciKoniecVypDoby.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciKoniecVypDoby.TextLocation = DevExpress.Utils.Locations.Left
        Me.lciKoniecVypDoby.TextSize = New System.Drawing.Size(320, 31)
        Me.lciKoniecVypDoby.TextToControlDistance = 5
        '
        'BDateEditVypovedDobaKonciDnom
        '
        Me.BDateEditVypovedDobaKonciDnom.EditValue = Nothing
        Me.BDateEditVypovedDobaKonciDnom.EnterIndex = 0
        Me.BDateEditVypovedDobaKonciDnom.EnterStop = False
        Me.BDateEditVypovedDobaKonciDnom.HodnotaAutomatickyPamatat = False
        Me.BDateEditVypovedDobaKonciDnom.Location = New System.Drawing.Point(330, 468)
        Me.BDateEditVypovedDobaKonciDnom.Name = "BDateEditVypovedDobaKonciDnom"
        Me.BDateEditVypovedDobaKonciDnom.NoUpAndDown = True
        Me.BDateEditVypovedDobaKonciDnom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVypovedDobaKonciDnom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditVypovedDobaKonciDnom.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditVypovedDobaKonciDnom.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditVypovedDobaKonciDnom.Size = New System.Drawing.Size(172, 20)
        Me.BDateEditVypovedDobaKonciDnom.StyleController = Me.BLayoutControl1
        Me.BDateEditVypovedDobaKonciDnom.TabIndex = 127
        '
        'lcgDomacaPracaTelepraca
        '
        Me.lcgDomacaPracaTelepraca.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciClanokCislo, Me.EmptySpaceItem8, Me.BLayoutControlItem6, Me.EmptySpaceItem9, Me.BLayoutControlItem7, Me.EmptySpaceItem10, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem8, Me.EmptySpaceItem5})
        Me.lcgDomacaPracaTelepraca.Location = New System.Drawing.Point(0, 333)
        Me.lcgDomacaPracaTelepraca.Name = "lcgDomacaPracaTelepraca"
        Me.lcgDomacaPracaTelepraca.Size = New System.Drawing.Size(805, 222)
        Me.lcgDomacaPracaTelepraca.Text = "Domácka práca / Telepráca"
        Me.lcgDomacaPracaTelepraca.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'lciClanokCislo
        '
        Me.lciClanokCislo.Control = Me.BTextEditClanokCislo
        Me.lciClanokCislo.Location = New System.Drawing.Point(0, 0)
        Me.lciClanokCislo.MaxSize = New System.Drawing.Size(315, 37)
        Me.lciClanokCislo.MinSize = New System.Drawing.Size(315, 25)
        Me.lciClanokCislo.Name = "lciClanokCislo"
        Me.lciClanokCislo.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.lciClanokCislo.Size = New System.Drawing.Size(315, 25)
        Me.lciClanokCislo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciClanokCislo.Text = "Článok č.:"
        Me.lciClanokCislo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.lciClanokCislo.TextSize = New System.Drawing.Size(83, 31)
        Me.lciClanokCislo.TextToControlDistance = 5
        '
        'BTextEditClanokCislo
        '
        Me.BTextEditClanokCislo.EnterIndex = 0
        Me.BTextEditClanokCislo.EnterStop = False
        Me.BTextEditClanokCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditClanokCislo.Location = New System.Drawing.Point(102, 651)
        Me.BTextEditClanokCislo.Name = "BTextEditClanokCislo"
        Me.BTextEditClanokCislo.NoUpAndDown = True
        Me.BTextEditClanokCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditClanokCislo.Size = New System.Drawing.Size(211, 20)
        Me.BTextEditClanokCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditClanokCislo.TabIndex = 130
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(315, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(484, 25)
        Me.EmptySpaceItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BRadioGroupDomackaTelePraca
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 25)
        Me.BLayoutControlItem6.MaxSize = New System.Drawing.Size(501, 43)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(501, 25)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(501, 25)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem6.Text = "Typ práce:"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(83, 31)
        Me.BLayoutControlItem6.TextToControlDistance = 2
        '
        'BRadioGroupDomackaTelePraca
        '
        Me.BRadioGroupDomackaTelePraca.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupDomackaTelePraca.Location = New System.Drawing.Point(99, 676)
        Me.BRadioGroupDomackaTelePraca.MaximumSize = New System.Drawing.Size(0, 24)
        Me.BRadioGroupDomackaTelePraca.Name = "BRadioGroupDomackaTelePraca"
        Me.BRadioGroupDomackaTelePraca.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupDomackaTelePraca.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupDomackaTelePraca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupDomackaTelePraca.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Domácka práca", "Domácka práca", True, Nothing, "DomackaPraca"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Telepráca", "Telepráca", True, Nothing, "Telepraca")})
        Me.BRadioGroupDomackaTelePraca.Size = New System.Drawing.Size(400, 21)
        Me.BRadioGroupDomackaTelePraca.StyleController = Me.BLayoutControl1
        Me.BRadioGroupDomackaTelePraca.TabIndex = 131
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(501, 25)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(298, 25)
        Me.EmptySpaceItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditPocetHodin
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 50)
        Me.BLayoutControlItem7.MaxSize = New System.Drawing.Size(315, 37)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(315, 25)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(315, 25)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.Text = "Počet hodín z úväzku:"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(183, 20)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BCalcEditPocetHodin
        '
        Me.BCalcEditPocetHodin.EnterIndex = 0
        Me.BCalcEditPocetHodin.EnterStop = False
        Me.BCalcEditPocetHodin.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetHodin.Location = New System.Drawing.Point(202, 701)
        Me.BCalcEditPocetHodin.Name = "BCalcEditPocetHodin"
        Me.BCalcEditPocetHodin.NemenitDisabledColor = False
        Me.BCalcEditPocetHodin.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetHodin.NezobrazovatNulu = False
        Me.BCalcEditPocetHodin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetHodin.Size = New System.Drawing.Size(111, 20)
        Me.BCalcEditPocetHodin.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetHodin.TabIndex = 132
        Me.BCalcEditPocetHodin.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(315, 50)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(484, 25)
        Me.EmptySpaceItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BTextEditHlaseniePoruchy
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(799, 24)
        Me.BLayoutControlItem9.Text = "Komu hlásiť poruchy:"
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(101, 13)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        '
        'BTextEditHlaseniePoruchy
        '
        Me.BTextEditHlaseniePoruchy.EnterIndex = 0
        Me.BTextEditHlaseniePoruchy.EnterStop = False
        Me.BTextEditHlaseniePoruchy.HodnotaAutomatickyPamatat = False
        Me.BTextEditHlaseniePoruchy.Location = New System.Drawing.Point(120, 750)
        Me.BTextEditHlaseniePoruchy.Name = "BTextEditHlaseniePoruchy"
        Me.BTextEditHlaseniePoruchy.NoUpAndDown = True
        Me.BTextEditHlaseniePoruchy.ReadOnlyKeepNormalColors = True
        Me.BTextEditHlaseniePoruchy.Size = New System.Drawing.Size(677, 20)
        Me.BTextEditHlaseniePoruchy.StyleController = Me.BLayoutControl1
        Me.BTextEditHlaseniePoruchy.TabIndex = 134
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BTextEditPracovnePodmienky
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 123)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(799, 24)
        Me.BLayoutControlItem10.Text = "Pracovné podmienky:"
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(103, 13)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'BTextEditPracovnePodmienky
        '
        Me.BTextEditPracovnePodmienky.EditValue = "Internej smernice o pracovných podmienkach pri výkone práce z domácnosti č."
        Me.BTextEditPracovnePodmienky.EnterIndex = 0
        Me.BTextEditPracovnePodmienky.EnterStop = False
        Me.BTextEditPracovnePodmienky.HodnotaAutomatickyPamatat = False
        Me.BTextEditPracovnePodmienky.Location = New System.Drawing.Point(122, 774)
        Me.BTextEditPracovnePodmienky.Name = "BTextEditPracovnePodmienky"
        Me.BTextEditPracovnePodmienky.NoUpAndDown = True
        Me.BTextEditPracovnePodmienky.ReadOnlyKeepNormalColors = True
        Me.BTextEditPracovnePodmienky.Size = New System.Drawing.Size(675, 20)
        Me.BTextEditPracovnePodmienky.StyleController = Me.BLayoutControl1
        Me.BTextEditPracovnePodmienky.TabIndex = 135
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditAdresaDomaTelePrace
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(799, 24)
        Me.BLayoutControlItem8.Text = "Adresa práce:"
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(68, 13)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'BTextEditAdresaDomaTelePrace
        '
        Me.BTextEditAdresaDomaTelePrace.EnterIndex = 0
        Me.BTextEditAdresaDomaTelePrace.EnterStop = False
        Me.BTextEditAdresaDomaTelePrace.HodnotaAutomatickyPamatat = False
        Me.BTextEditAdresaDomaTelePrace.Location = New System.Drawing.Point(87, 726)
        Me.BTextEditAdresaDomaTelePrace.Name = "BTextEditAdresaDomaTelePrace"
        Me.BTextEditAdresaDomaTelePrace.NoUpAndDown = True
        Me.BTextEditAdresaDomaTelePrace.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresaDomaTelePrace.Size = New System.Drawing.Size(710, 20)
        Me.BTextEditAdresaDomaTelePrace.StyleController = Me.BLayoutControl1
        Me.BTextEditAdresaDomaTelePrace.TabIndex = 136
        '
        'BButtonEditUlozenieXML
        '
        Me.BButtonEditUlozenieXML.EnterIndex = 0
        Me.BButtonEditUlozenieXML.EnterStop = False
        Me.BButtonEditUlozenieXML.HodnotaAutomatickyPamatat = True
        Me.BButtonEditUlozenieXML.Location = New System.Drawing.Point(75, 32)
        Me.BButtonEditUlozenieXML.Name = "BButtonEditUlozenieXML"
        Me.BButtonEditUlozenieXML.NoUpAndDown = True
        Me.BButtonEditUlozenieXML.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Nový", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Prehľad", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BButtonEditUlozenieXML.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BButtonEditUlozenieXML.Size = New System.Drawing.Size(728, 20)
        Me.BButtonEditUlozenieXML.StyleController = Me.BLayoutControl1
        Me.BButtonEditUlozenieXML.TabIndex = 101
        '
        'lciUlozenieXML
        '
        Me.lciUlozenieXML.Control = Me.BButtonEditUlozenieXML
        Me.lciUlozenieXML.Location = New System.Drawing.Point(0, 30)
        Me.lciUlozenieXML.Name = "lciUlozenieXML"
        Me.lciUlozenieXML.Padding = New DevExpress.XtraLayout.Utils.Padding(8, 8, 2, 2)
        Me.lciUlozenieXML.Size = New System.Drawing.Size(811, 24)
        Me.lciUlozenieXML.Text = "Uloženie XML"
        Me.lciUlozenieXML.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciUlozenieXML.TextSize = New System.Drawing.Size(62, 13)
        Me.lciUlozenieXML.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 224)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(501, 109)
        Me.EmptySpaceItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 147)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(799, 48)
        '
        'TlacakPracZmluvy
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.BLabel1)
        Me.Name = "TlacakPracZmluvy"
        Me.Size = New System.Drawing.Size(811, 850)
        Me.Controls.SetChildIndex(Me.BLabel1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPracovnyPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostStravovania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostStravovania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPodpisu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPodpisu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgStravovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresaPrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgVykonPrace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgParagraf63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciZmluvaZoDna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmluvaZoDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZmluvaZoDna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPracovnaPozicia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPracovnaPozicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRozhodnutieOZmenach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozhodnutieCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPracovnaPoziciaZrusenaK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoziciaZrusenaKuDnu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoziciaZrusenaKuDnu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVypovednaDoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVypovednaDoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciZaciatokVypDoby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVypovedDobaZacinaDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVypovedDobaZacinaDna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciVyskaOdstupneho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyskaOdstupneho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCisloZmluvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloZmluvy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciKoniecVypDoby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVypovedDobaKonciDnom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVypovedDobaKonciDnom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgDomacaPracaTelepraca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciClanokCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditClanokCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupDomackaTelePraca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHlaseniePoruchy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPracovnePodmienky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresaDomaTelePrace.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditUlozenieXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciUlozenieXML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
