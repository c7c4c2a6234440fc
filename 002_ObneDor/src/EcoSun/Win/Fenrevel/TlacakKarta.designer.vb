Namespace EcoSun.Win.Fenrevel
Partial Class TlacakKarta
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakKarta))
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BRadioGroupVyberZGridu = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.BLayoutControlItemVyberZGridu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlItemLookupObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlSklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditTypPohybu = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layTypPohybu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPouzitOdDoDatumy = New ObneDor.Fw.Win.bCheckEdit()
        Me.layPouzitOdDoDatumy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupZaznamOPrijmeAVydaji = New ObneDor.Fw.Win.bRadioGroup()
        Me.layRadioGroupZaznamOPrijmeAVydaji = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditTlacitCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.layTlacitCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditTlacitStraty = New ObneDor.Fw.Win.bCheckEdit()
        Me.layTlacitStraty = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNetlacitKartySNulovymStavom = New ObneDor.Fw.Win.bCheckEdit()
        Me.layNetlacitKartySNulovymStavom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditTypyVE = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layTypyVE = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditTypyVI = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layTypyVI = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditTypyPE = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layTypyPE = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditTypyPI = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layTypyPI = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDphMimoEu = New ObneDor.Fw.Win.bCalcEdit()
        Me.layDphMimoEu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditDphEu = New ObneDor.Fw.Win.bCalcEdit()
        Me.layDphEU = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditTovSkupiny = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.layTovSkupiny = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyberZGridu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemLookupObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypPreVykazSpotrebnejDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTypPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypPohybu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPouzitOdDoDatumy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPouzitOdDoDatumy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupZaznamOPrijmeAVydaji.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRadioGroupZaznamOPrijmeAVydaji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTlacitCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitStraty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTlacitStraty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNetlacitKartySNulovymStavom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNetlacitKartySNulovymStavom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTypyVE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypyVE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTypyVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypyVI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTypyPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypyPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTypyPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTypyPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDphMimoEu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDphMimoEu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDphEu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDphEU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTovSkupiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTovSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDphEu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDphMimoEu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNetlacitKartySNulovymStavom)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitStraty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitCeny)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupZaznamOPrijmeAVydaji)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPouzitOdDoDatumy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyberZGridu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypPreVykazSpotrebnejDane)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxSklady)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypyVE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypyVI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypyPE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypyPI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTovSkupiny)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemVyberZGridu, Me.LayoutControlItemLookupObdobie, Me.BLayoutControlItemTypPreVykazSpotrebnejDane, Me.BEmptySpaceItem3, Me.BLayoutControlItemRok, Me.BEmptySpaceItem1, Me.BLayoutControlSklady, Me.layTypPohybu, Me.layPouzitOdDoDatumy, Me.layDatumOd, Me.layDatumDo, Me.BEmptySpaceItem2, Me.layRadioGroupZaznamOPrijmeAVydaji, Me.layTlacitCeny, Me.layTlacitStraty, Me.layNetlacitKartySNulovymStavom, Me.layTypyVE, Me.layTypyVI, Me.layTypyPE, Me.layTypyPI, Me.layDphMimoEu, Me.layDphEU, Me.layTovSkupiny})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(584, 698)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 688)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(584, 10)
        '
        'BRadioGroupVyberZGridu
        '
        Me.BRadioGroupVyberZGridu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupVyberZGridu, "BRadioGroupVyberZGridu")
        Me.BRadioGroupVyberZGridu.Name = "BRadioGroupVyberZGridu"
        Me.BRadioGroupVyberZGridu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVyberZGridu.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVyberZGridu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVyberZGridu.Properties.Columns = 2
        Me.BRadioGroupVyberZGridu.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemVyberZGridu
        '
        Me.BLayoutControlItemVyberZGridu.Control = Me.BRadioGroupVyberZGridu
        Me.BLayoutControlItemVyberZGridu.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemVyberZGridu.Name = "BLayoutControlItemVyberZGridu"
        Me.BLayoutControlItemVyberZGridu.Size = New System.Drawing.Size(584, 18)
        Me.BLayoutControlItemVyberZGridu.TextVisible = False
        '
        'BLookUpEditObdobie
        '
        Me.BLookUpEditObdobie.DajLenPrezeranie = False
        Me.BLookUpEditObdobie.EditValueObject = Nothing
        Me.BLookUpEditObdobie.EnterIndex = 0
        Me.BLookUpEditObdobie.EnterStop = False
        Me.BLookUpEditObdobie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditObdobie, "BLookUpEditObdobie")
        Me.BLookUpEditObdobie.Name = "BLookUpEditObdobie"
        Me.BLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdobie.NoUpAndDown = True
        Me.BLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditObdobie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItemLookupObdobie
        '
        Me.LayoutControlItemLookupObdobie.Control = Me.BLookUpEditObdobie
        resources.ApplyResources(Me.LayoutControlItemLookupObdobie, "LayoutControlItemLookupObdobie")
        Me.LayoutControlItemLookupObdobie.Location = New System.Drawing.Point(0, 138)
        Me.LayoutControlItemLookupObdobie.Name = "LayoutControlItemLookupObdobie"
        Me.LayoutControlItemLookupObdobie.Size = New System.Drawing.Size(167, 30)
        Me.LayoutControlItemLookupObdobie.TextSize = New System.Drawing.Size(63, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(167, 138)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(122, 210)
        '
        'BImageComboBoxEditTypPreVykazSpotrebnejDane
        '
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.EnterIndex = 0
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.EnterStop = False
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEditTypPreVykazSpotrebnejDane, "BImageComboBoxEditTypPreVykazSpotrebnejDane")
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.Name = "BImageComboBoxEditTypPreVykazSpotrebnejDane"
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.NoUpAndDown = True
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTypPreVykazSpotrebnejDane.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemTypPreVykazSpotrebnejDane
        '
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.Control = Me.BImageComboBoxEditTypPreVykazSpotrebnejDane
        resources.ApplyResources(Me.BLayoutControlItemTypPreVykazSpotrebnejDane, "BLayoutControlItemTypPreVykazSpotrebnejDane")
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.Location = New System.Drawing.Point(0, 348)
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.Name = "BLayoutControlItemTypPreVykazSpotrebnejDane"
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.Size = New System.Drawing.Size(289, 30)
        Me.BLayoutControlItemTypPreVykazSpotrebnejDane.TextSize = New System.Drawing.Size(63, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(289, 18)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(295, 670)
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemRok
        '
        Me.BLayoutControlItemRok.Control = Me.BCalcEditRok
        Me.BLayoutControlItemRok.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItemRok.Name = "BLayoutControlItemRok"
        Me.BLayoutControlItemRok.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.BLayoutControlItemRok, "BLayoutControlItemRok")
        Me.BLayoutControlItemRok.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCheckedComboBoxSklady
        '
        Me.BCheckedComboBoxSklady.EnterMoveNextControl = True
        Me.BCheckedComboBoxSklady.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckedComboBoxSklady, "BCheckedComboBoxSklady")
        Me.BCheckedComboBoxSklady.Name = "BCheckedComboBoxSklady"
        Me.BCheckedComboBoxSklady.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxSklady.NoUpAndDown = False
        Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxSklady.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxSklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxSklady.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxSklady.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxSklady.Properties.NullValuePrompt")
        Me.BCheckedComboBoxSklady.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlSklady
        '
        Me.BLayoutControlSklady.Control = Me.BCheckedComboBoxSklady
        resources.ApplyResources(Me.BLayoutControlSklady, "BLayoutControlSklady")
        Me.BLayoutControlSklady.Location = New System.Drawing.Point(0, 438)
        Me.BLayoutControlSklady.Name = "BLayoutControlSklady"
        Me.BLayoutControlSklady.Size = New System.Drawing.Size(289, 30)
        Me.BLayoutControlSklady.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCheckedComboBoxEditTypPohybu
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditTypPohybu, "BCheckedComboBoxEditTypPohybu")
        Me.BCheckedComboBoxEditTypPohybu.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTypPohybu.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTypPohybu.Name = "BCheckedComboBoxEditTypPohybu"
        Me.BCheckedComboBoxEditTypPohybu.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTypPohybu.NoUpAndDown = False
        Me.BCheckedComboBoxEditTypPohybu.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTypPohybu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTypPohybu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditTypPohybu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditTypPohybu.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTypPohybu.Properties.NullText = resources.GetString("BCheckedComboBoxEditTypPohybu.Properties.NullText")
        Me.BCheckedComboBoxEditTypPohybu.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditTypPohybu.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditTypPohybu.StyleController = Me.BLayoutControl1
        '
        'layTypPohybu
        '
        Me.layTypPohybu.Control = Me.BCheckedComboBoxEditTypPohybu
        Me.layTypPohybu.Location = New System.Drawing.Point(0, 468)
        Me.layTypPohybu.Name = "layTypPohybu"
        Me.layTypPohybu.Size = New System.Drawing.Size(289, 30)
        resources.ApplyResources(Me.layTypPohybu, "layTypPohybu")
        Me.layTypPohybu.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCheckEditPouzitOdDoDatumy
        '
        Me.BCheckEditPouzitOdDoDatumy.EnterIndex = 0
        Me.BCheckEditPouzitOdDoDatumy.EnterStop = False
        Me.BCheckEditPouzitOdDoDatumy.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditPouzitOdDoDatumy, "BCheckEditPouzitOdDoDatumy")
        Me.BCheckEditPouzitOdDoDatumy.Name = "BCheckEditPouzitOdDoDatumy"
        Me.BCheckEditPouzitOdDoDatumy.Properties.Caption = resources.GetString("BCheckEditPouzitOdDoDatumy.Properties.Caption")
        Me.BCheckEditPouzitOdDoDatumy.StyleController = Me.BLayoutControl1
        '
        'layPouzitOdDoDatumy
        '
        Me.layPouzitOdDoDatumy.Control = Me.BCheckEditPouzitOdDoDatumy
        Me.layPouzitOdDoDatumy.Location = New System.Drawing.Point(0, 198)
        Me.layPouzitOdDoDatumy.Name = "layPouzitOdDoDatumy"
        Me.layPouzitOdDoDatumy.Size = New System.Drawing.Size(167, 30)
        Me.layPouzitOdDoDatumy.TextVisible = False
        '
        'BDateEditDatumOd
        '
        resources.ApplyResources(Me.BDateEditDatumOd, "BDateEditDatumOd")
        Me.BDateEditDatumOd.EnterIndex = 0
        Me.BDateEditDatumOd.EnterStop = False
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
        '
        'layDatumOd
        '
        Me.layDatumOd.Control = Me.BDateEditDatumOd
        Me.layDatumOd.Location = New System.Drawing.Point(0, 228)
        Me.layDatumOd.Name = "layDatumOd"
        Me.layDatumOd.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.layDatumOd, "layDatumOd")
        Me.layDatumOd.TextSize = New System.Drawing.Size(63, 13)
        '
        'BDateEditDatumDo
        '
        resources.ApplyResources(Me.BDateEditDatumDo, "BDateEditDatumDo")
        Me.BDateEditDatumDo.EnterIndex = 0
        Me.BDateEditDatumDo.EnterStop = False
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
        '
        'layDatumDo
        '
        Me.layDatumDo.Control = Me.BDateEditDatumDo
        Me.layDatumDo.Location = New System.Drawing.Point(0, 258)
        Me.layDatumDo.Name = "layDatumDo"
        Me.layDatumDo.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.layDatumDo, "layDatumDo")
        Me.layDatumDo.TextSize = New System.Drawing.Size(63, 13)
        '
        'BRadioGroupZaznamOPrijmeAVydaji
        '
        Me.BRadioGroupZaznamOPrijmeAVydaji.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupZaznamOPrijmeAVydaji, "BRadioGroupZaznamOPrijmeAVydaji")
        Me.BRadioGroupZaznamOPrijmeAVydaji.Name = "BRadioGroupZaznamOPrijmeAVydaji"
        Me.BRadioGroupZaznamOPrijmeAVydaji.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupZaznamOPrijmeAVydaji.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupZaznamOPrijmeAVydaji.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupZaznamOPrijmeAVydaji.StyleController = Me.BLayoutControl1
        '
        'layRadioGroupZaznamOPrijmeAVydaji
        '
        Me.layRadioGroupZaznamOPrijmeAVydaji.Control = Me.BRadioGroupZaznamOPrijmeAVydaji
        resources.ApplyResources(Me.layRadioGroupZaznamOPrijmeAVydaji, "layRadioGroupZaznamOPrijmeAVydaji")
        Me.layRadioGroupZaznamOPrijmeAVydaji.Location = New System.Drawing.Point(0, 18)
        Me.layRadioGroupZaznamOPrijmeAVydaji.MaxSize = New System.Drawing.Size(289, 120)
        Me.layRadioGroupZaznamOPrijmeAVydaji.MinSize = New System.Drawing.Size(289, 120)
        Me.layRadioGroupZaznamOPrijmeAVydaji.Name = "layRadioGroupZaznamOPrijmeAVydaji"
        Me.layRadioGroupZaznamOPrijmeAVydaji.Size = New System.Drawing.Size(289, 120)
        Me.layRadioGroupZaznamOPrijmeAVydaji.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layRadioGroupZaznamOPrijmeAVydaji.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 678)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(289, 10)
        '
        'BCheckEditTlacitCeny
        '
        Me.BCheckEditTlacitCeny.EnterIndex = 0
        Me.BCheckEditTlacitCeny.EnterStop = False
        Me.BCheckEditTlacitCeny.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditTlacitCeny, "BCheckEditTlacitCeny")
        Me.BCheckEditTlacitCeny.Name = "BCheckEditTlacitCeny"
        Me.BCheckEditTlacitCeny.Properties.Caption = resources.GetString("BCheckEditTlacitCeny.Properties.Caption")
        Me.BCheckEditTlacitCeny.StyleController = Me.BLayoutControl1
        '
        'layTlacitCeny
        '
        Me.layTlacitCeny.Control = Me.BCheckEditTlacitCeny
        Me.layTlacitCeny.Location = New System.Drawing.Point(0, 288)
        Me.layTlacitCeny.Name = "layTlacitCeny"
        Me.layTlacitCeny.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.layTlacitCeny, "layTlacitCeny")
        Me.layTlacitCeny.TextVisible = False
        '
        'BCheckEditTlacitStraty
        '
        Me.BCheckEditTlacitStraty.EnterIndex = 0
        Me.BCheckEditTlacitStraty.EnterStop = False
        Me.BCheckEditTlacitStraty.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditTlacitStraty, "BCheckEditTlacitStraty")
        Me.BCheckEditTlacitStraty.Name = "BCheckEditTlacitStraty"
        Me.BCheckEditTlacitStraty.Properties.Caption = resources.GetString("BCheckEditTlacitStraty.Properties.Caption")
        Me.BCheckEditTlacitStraty.StyleController = Me.BLayoutControl1
        '
        'layTlacitStraty
        '
        Me.layTlacitStraty.Control = Me.BCheckEditTlacitStraty
        Me.layTlacitStraty.Location = New System.Drawing.Point(0, 318)
        Me.layTlacitStraty.Name = "layTlacitStraty"
        Me.layTlacitStraty.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.layTlacitStraty, "layTlacitStraty")
        Me.layTlacitStraty.TextVisible = False
        '
        'BCheckEditNetlacitKartySNulovymStavom
        '
        Me.BCheckEditNetlacitKartySNulovymStavom.EnterIndex = 0
        Me.BCheckEditNetlacitKartySNulovymStavom.EnterStop = False
        Me.BCheckEditNetlacitKartySNulovymStavom.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNetlacitKartySNulovymStavom, "BCheckEditNetlacitKartySNulovymStavom")
        Me.BCheckEditNetlacitKartySNulovymStavom.Name = "BCheckEditNetlacitKartySNulovymStavom"
        Me.BCheckEditNetlacitKartySNulovymStavom.Properties.Caption = resources.GetString("BCheckEditNetlacitKartySNulovymStavom.Properties.Caption")
        Me.BCheckEditNetlacitKartySNulovymStavom.StyleController = Me.BLayoutControl1
        '
        'layNetlacitKartySNulovymStavom
        '
        Me.layNetlacitKartySNulovymStavom.Control = Me.BCheckEditNetlacitKartySNulovymStavom
        Me.layNetlacitKartySNulovymStavom.Location = New System.Drawing.Point(0, 648)
        Me.layNetlacitKartySNulovymStavom.Name = "layNetlacitKartySNulovymStavom"
        Me.layNetlacitKartySNulovymStavom.Size = New System.Drawing.Size(289, 30)
        resources.ApplyResources(Me.layNetlacitKartySNulovymStavom, "layNetlacitKartySNulovymStavom")
        Me.layNetlacitKartySNulovymStavom.TextVisible = False
        '
        'BCheckedComboBoxEditTypyVE
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditTypyVE, "BCheckedComboBoxEditTypyVE")
        Me.BCheckedComboBoxEditTypyVE.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTypyVE.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTypyVE.Name = "BCheckedComboBoxEditTypyVE"
        Me.BCheckedComboBoxEditTypyVE.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTypyVE.NoUpAndDown = False
        Me.BCheckedComboBoxEditTypyVE.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTypyVE.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTypyVE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditTypyVE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditTypyVE.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTypyVE.Properties.NullText = resources.GetString("BCheckedComboBoxEditTypyVE.Properties.NullText")
        Me.BCheckedComboBoxEditTypyVE.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditTypyVE.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditTypyVE.StyleController = Me.BLayoutControl1
        '
        'layTypyVE
        '
        Me.layTypyVE.Control = Me.BCheckedComboBoxEditTypyVE
        resources.ApplyResources(Me.layTypyVE, "layTypyVE")
        Me.layTypyVE.Location = New System.Drawing.Point(0, 498)
        Me.layTypyVE.Name = "layTypyVE"
        Me.layTypyVE.Size = New System.Drawing.Size(289, 30)
        Me.layTypyVE.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCheckedComboBoxEditTypyVI
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditTypyVI, "BCheckedComboBoxEditTypyVI")
        Me.BCheckedComboBoxEditTypyVI.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTypyVI.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTypyVI.Name = "BCheckedComboBoxEditTypyVI"
        Me.BCheckedComboBoxEditTypyVI.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTypyVI.NoUpAndDown = False
        Me.BCheckedComboBoxEditTypyVI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTypyVI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTypyVI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditTypyVI.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditTypyVI.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTypyVI.Properties.NullText = resources.GetString("BCheckedComboBoxEditTypyVI.Properties.NullText")
        Me.BCheckedComboBoxEditTypyVI.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditTypyVI.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditTypyVI.StyleController = Me.BLayoutControl1
        '
        'layTypyVI
        '
        Me.layTypyVI.Control = Me.BCheckedComboBoxEditTypyVI
        resources.ApplyResources(Me.layTypyVI, "layTypyVI")
        Me.layTypyVI.Location = New System.Drawing.Point(0, 528)
        Me.layTypyVI.Name = "layTypyVI"
        Me.layTypyVI.Size = New System.Drawing.Size(289, 30)
        Me.layTypyVI.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCheckedComboBoxEditTypyPE
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditTypyPE, "BCheckedComboBoxEditTypyPE")
        Me.BCheckedComboBoxEditTypyPE.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTypyPE.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTypyPE.Name = "BCheckedComboBoxEditTypyPE"
        Me.BCheckedComboBoxEditTypyPE.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTypyPE.NoUpAndDown = False
        Me.BCheckedComboBoxEditTypyPE.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTypyPE.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTypyPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditTypyPE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditTypyPE.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTypyPE.Properties.NullText = resources.GetString("BCheckedComboBoxEditTypyPE.Properties.NullText")
        Me.BCheckedComboBoxEditTypyPE.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditTypyPE.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditTypyPE.StyleController = Me.BLayoutControl1
        '
        'layTypyPE
        '
        Me.layTypyPE.Control = Me.BCheckedComboBoxEditTypyPE
        resources.ApplyResources(Me.layTypyPE, "layTypyPE")
        Me.layTypyPE.Location = New System.Drawing.Point(0, 558)
        Me.layTypyPE.Name = "layTypyPE"
        Me.layTypyPE.Size = New System.Drawing.Size(289, 30)
        Me.layTypyPE.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCheckedComboBoxEditTypyPI
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditTypyPI, "BCheckedComboBoxEditTypyPI")
        Me.BCheckedComboBoxEditTypyPI.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTypyPI.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTypyPI.Name = "BCheckedComboBoxEditTypyPI"
        Me.BCheckedComboBoxEditTypyPI.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTypyPI.NoUpAndDown = False
        Me.BCheckedComboBoxEditTypyPI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTypyPI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTypyPI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditTypyPI.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditTypyPI.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTypyPI.Properties.NullText = resources.GetString("BCheckedComboBoxEditTypyPI.Properties.NullText")
        Me.BCheckedComboBoxEditTypyPI.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditTypyPI.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditTypyPI.StyleController = Me.BLayoutControl1
        '
        'layTypyPI
        '
        Me.layTypyPI.Control = Me.BCheckedComboBoxEditTypyPI
        resources.ApplyResources(Me.layTypyPI, "layTypyPI")
        Me.layTypyPI.Location = New System.Drawing.Point(0, 588)
        Me.layTypyPI.Name = "layTypyPI"
        Me.layTypyPI.Size = New System.Drawing.Size(289, 30)
        Me.layTypyPI.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCalcEditDphMimoEu
        '
        Me.BCalcEditDphMimoEu.EnterIndex = 0
        Me.BCalcEditDphMimoEu.EnterStop = False
        Me.BCalcEditDphMimoEu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditDphMimoEu, "BCalcEditDphMimoEu")
        Me.BCalcEditDphMimoEu.Name = "BCalcEditDphMimoEu"
        Me.BCalcEditDphMimoEu.NemenitDisabledColor = False
        Me.BCalcEditDphMimoEu.NezobrazovatKalkulacku = True
        Me.BCalcEditDphMimoEu.NezobrazovatNulu = False
        Me.BCalcEditDphMimoEu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDphMimoEu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDphMimoEu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDphMimoEu.ZobrazovatNulyZaDesCiarkou = False
        '
        'layDphMimoEu
        '
        Me.layDphMimoEu.Control = Me.BCalcEditDphMimoEu
        resources.ApplyResources(Me.layDphMimoEu, "layDphMimoEu")
        Me.layDphMimoEu.Location = New System.Drawing.Point(0, 378)
        Me.layDphMimoEu.Name = "layDphMimoEu"
        Me.layDphMimoEu.Size = New System.Drawing.Size(289, 30)
        Me.layDphMimoEu.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCalcEditDphEu
        '
        Me.BCalcEditDphEu.EnterIndex = 0
        Me.BCalcEditDphEu.EnterStop = False
        Me.BCalcEditDphEu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditDphEu, "BCalcEditDphEu")
        Me.BCalcEditDphEu.Name = "BCalcEditDphEu"
        Me.BCalcEditDphEu.NemenitDisabledColor = False
        Me.BCalcEditDphEu.NezobrazovatKalkulacku = True
        Me.BCalcEditDphEu.NezobrazovatNulu = False
        Me.BCalcEditDphEu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDphEu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDphEu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDphEu.ZobrazovatNulyZaDesCiarkou = False
        '
        'layDphEU
        '
        Me.layDphEU.Control = Me.BCalcEditDphEu
        Me.layDphEU.Location = New System.Drawing.Point(0, 408)
        Me.layDphEU.Name = "layDphEU"
        Me.layDphEU.Size = New System.Drawing.Size(289, 30)
        resources.ApplyResources(Me.layDphEU, "layDphEU")
        Me.layDphEU.TextSize = New System.Drawing.Size(63, 13)
        '
        'BCheckedComboBoxEditTovSkupiny
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditTovSkupiny, "BCheckedComboBoxEditTovSkupiny")
        Me.BCheckedComboBoxEditTovSkupiny.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTovSkupiny.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTovSkupiny.Name = "BCheckedComboBoxEditTovSkupiny"
        Me.BCheckedComboBoxEditTovSkupiny.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTovSkupiny.NoUpAndDown = False
        Me.BCheckedComboBoxEditTovSkupiny.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTovSkupiny.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTovSkupiny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditTovSkupiny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditTovSkupiny.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTovSkupiny.Properties.NullText = resources.GetString("BCheckedComboBoxEditTovSkupiny.Properties.NullText")
        Me.BCheckedComboBoxEditTovSkupiny.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditTovSkupiny.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditTovSkupiny.StyleController = Me.BLayoutControl1
        '
        'layTovSkupiny
        '
        Me.layTovSkupiny.Control = Me.BCheckedComboBoxEditTovSkupiny
        resources.ApplyResources(Me.layTovSkupiny, "layTovSkupiny")
        Me.layTovSkupiny.Location = New System.Drawing.Point(0, 618)
        Me.layTovSkupiny.Name = "layTovSkupiny"
        Me.layTovSkupiny.Size = New System.Drawing.Size(289, 30)
        Me.layTovSkupiny.TextSize = New System.Drawing.Size(63, 13)
        '
        'TlacakKarta
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakKarta"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyberZGridu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemLookupObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypPreVykazSpotrebnejDane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypPreVykazSpotrebnejDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlSklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTypPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypPohybu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPouzitOdDoDatumy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPouzitOdDoDatumy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupZaznamOPrijmeAVydaji.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRadioGroupZaznamOPrijmeAVydaji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTlacitCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitStraty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTlacitStraty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNetlacitKartySNulovymStavom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNetlacitKartySNulovymStavom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTypyVE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypyVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTypyVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypyVI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTypyPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypyPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTypyPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTypyPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDphMimoEu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDphMimoEu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDphEu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDphEU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTovSkupiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTovSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
