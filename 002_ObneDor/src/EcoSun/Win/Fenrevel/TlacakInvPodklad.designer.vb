Namespace EcoSun.Win.Fenrevel
Partial Class TlacakInvPodklad
    Inherits TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditNuloveKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKomisneKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcTS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BRadioGroupUsporiadanie = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlItemUsporiadanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BRadioGroupVyberZGridu1 = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BImageComboBoxEditPredajnaCena = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditDatum = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BDateEditDatumInv = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditZaporneKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCheckEditPoSarziach = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BChEditTlacitNuloveSarze = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditTlacitBalenie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemTlacitBalenie = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNuloveKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKomisneKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupUsporiadanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUsporiadanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVyberZGridu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPredajnaCena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumInv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZaporneKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPoSarziach.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BChEditTlacitNuloveSarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitBalenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitBalenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitBalenie)
        Me.BLayoutControl1.Controls.Add(Me.BChEditTlacitNuloveSarze)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoSarziach)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumInv)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPredajnaCena)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyberZGridu1)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupUsporiadanie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKomisneKarty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNuloveKarty)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZaporneKarty)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(694, 143, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(648, 422)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSklad, Me.LayoutControlItemUsporiadanie, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItemTS, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItem5, Me.EmptySpaceItem9, Me.BLayoutControlItem1, Me.BEmptySpaceItem1, Me.LayoutControlItem4, Me.BEmptySpaceItem2, Me.BLayoutControlItemDatum, Me.LayoutControlItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItemTlacitBalenie})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(648, 422)
        '
        'BLookUpEditXpcSklad
        '
        Me.BLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad.EnterIndex = 0
        Me.BLookUpEditXpcSklad.EnterStop = False
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcSklad.Location = New System.Drawing.Point(115, 77)
        Me.BLookUpEditXpcSklad.Name = "BLookUpEditXpcSklad"
        Me.BLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad.NoUpAndDown = True
        Me.BLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcSklad.Size = New System.Drawing.Size(214, 20)
        Me.BLookUpEditXpcSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad.TabIndex = 4
        Me.BLookUpEditXpcSklad.VypniTriBodkyTlacitka = True
        '
        'LayoutControlItemSklad
        '
        Me.LayoutControlItemSklad.Control = Me.BLookUpEditXpcSklad
        Me.LayoutControlItemSklad.Location = New System.Drawing.Point(10, 75)
        Me.LayoutControlItemSklad.Name = "LayoutControlItemSklad"
        Me.LayoutControlItemSklad.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemSklad.Size = New System.Drawing.Size(321, 24)
        Me.LayoutControlItemSklad.Text = "Sklad"
        Me.LayoutControlItemSklad.TextSize = New System.Drawing.Size(98, 13)
        '
        'BCheckEditNuloveKarty
        '
        Me.BCheckEditNuloveKarty.EnterIndex = 0
        Me.BCheckEditNuloveKarty.EnterStop = False
        Me.BCheckEditNuloveKarty.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNuloveKarty.Location = New System.Drawing.Point(12, 169)
        Me.BCheckEditNuloveKarty.Name = "BCheckEditNuloveKarty"
        Me.BCheckEditNuloveKarty.Properties.Caption = "Tlačiť aj nulové karty"
        Me.BCheckEditNuloveKarty.Size = New System.Drawing.Size(148, 19)
        Me.BCheckEditNuloveKarty.StyleController = Me.BLayoutControl1
        Me.BCheckEditNuloveKarty.TabIndex = 5
        '
        'BCheckEditKomisneKarty
        '
        Me.BCheckEditKomisneKarty.EnterIndex = 0
        Me.BCheckEditKomisneKarty.EnterStop = False
        Me.BCheckEditKomisneKarty.HodnotaAutomatickyPamatat = True
        Me.BCheckEditKomisneKarty.Location = New System.Drawing.Point(12, 215)
        Me.BCheckEditKomisneKarty.Name = "BCheckEditKomisneKarty"
        Me.BCheckEditKomisneKarty.Properties.Caption = "Tlačiť aj komisné karty"
        Me.BCheckEditKomisneKarty.Size = New System.Drawing.Size(148, 19)
        Me.BCheckEditKomisneKarty.StyleController = Me.BLayoutControl1
        Me.BCheckEditKomisneKarty.TabIndex = 6
        '
        'BLookUpEditXpcTS
        '
        Me.BLookUpEditXpcTS.DajLenPrezeranie = False
        Me.BLookUpEditXpcTS.EditValueObject = Nothing
        Me.BLookUpEditXpcTS.EnterIndex = 0
        Me.BLookUpEditXpcTS.EnterStop = False
        Me.BLookUpEditXpcTS.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcTS.Location = New System.Drawing.Point(115, 111)
        Me.BLookUpEditXpcTS.Name = "BLookUpEditXpcTS"
        Me.BLookUpEditXpcTS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTS.NoUpAndDown = True
        Me.BLookUpEditXpcTS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcTS.Size = New System.Drawing.Size(214, 20)
        Me.BLookUpEditXpcTS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTS.TabIndex = 8
        Me.BLookUpEditXpcTS.VypniTriBodkyTlacitka = True
        '
        'BRadioGroupUsporiadanie
        '
        Me.BRadioGroupUsporiadanie.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupUsporiadanie.Location = New System.Drawing.Point(15, 316)
        Me.BRadioGroupUsporiadanie.Name = "BRadioGroupUsporiadanie"
        Me.BRadioGroupUsporiadanie.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupUsporiadanie.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupUsporiadanie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupUsporiadanie.Size = New System.Drawing.Size(311, 57)
        Me.BRadioGroupUsporiadanie.StyleController = Me.BLayoutControl1
        Me.BRadioGroupUsporiadanie.TabIndex = 9
        '
        'LayoutControlItemUsporiadanie
        '
        Me.LayoutControlItemUsporiadanie.Control = Me.BRadioGroupUsporiadanie
        Me.LayoutControlItemUsporiadanie.Location = New System.Drawing.Point(10, 293)
        Me.LayoutControlItemUsporiadanie.MaxSize = New System.Drawing.Size(0, 85)
        Me.LayoutControlItemUsporiadanie.MinSize = New System.Drawing.Size(144, 85)
        Me.LayoutControlItemUsporiadanie.Name = "LayoutControlItemUsporiadanie"
        Me.LayoutControlItemUsporiadanie.Size = New System.Drawing.Size(321, 85)
        Me.LayoutControlItemUsporiadanie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemUsporiadanie.Text = "Usporiadanie zostavy podľa"
        Me.LayoutControlItemUsporiadanie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemUsporiadanie.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemUsporiadanie.TextSize = New System.Drawing.Size(134, 13)
        Me.LayoutControlItemUsporiadanie.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditKomisneKarty
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 213)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(152, 23)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCheckEditNuloveKarty
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 167)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(152, 23)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemTS
        '
        Me.LayoutControlItemTS.Control = Me.BLookUpEditXpcTS
        Me.LayoutControlItemTS.Location = New System.Drawing.Point(10, 109)
        Me.LayoutControlItemTS.MinSize = New System.Drawing.Size(157, 24)
        Me.LayoutControlItemTS.Name = "LayoutControlItemTS"
        Me.LayoutControlItemTS.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemTS.Size = New System.Drawing.Size(321, 24)
        Me.LayoutControlItemTS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemTS.Text = "Za tovarovú skupinu"
        Me.LayoutControlItemTS.TextSize = New System.Drawing.Size(98, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(162, 167)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(169, 92)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(10, 99)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(321, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(10, 157)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(321, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(10, 283)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(321, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BRadioGroupVyberZGridu1
        '
        Me.BRadioGroupVyberZGridu1.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupVyberZGridu1.Location = New System.Drawing.Point(5, 5)
        Me.BRadioGroupVyberZGridu1.Name = "BRadioGroupVyberZGridu1"
        Me.BRadioGroupVyberZGridu1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVyberZGridu1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVyberZGridu1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVyberZGridu1.Size = New System.Drawing.Size(638, 55)
        Me.BRadioGroupVyberZGridu1.StyleController = Me.BLayoutControl1
        Me.BRadioGroupVyberZGridu1.TabIndex = 11
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupVyberZGridu1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 65)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(60, 65)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(648, 65)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(10, 407)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(321, 15)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BImageComboBoxEditPredajnaCena
        '
        Me.BImageComboBoxEditPredajnaCena.EnterIndex = 0
        Me.BImageComboBoxEditPredajnaCena.EnterStop = False
        Me.BImageComboBoxEditPredajnaCena.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditPredajnaCena.Location = New System.Drawing.Point(115, 135)
        Me.BImageComboBoxEditPredajnaCena.Name = "BImageComboBoxEditPredajnaCena"
        Me.BImageComboBoxEditPredajnaCena.NoUpAndDown = True
        Me.BImageComboBoxEditPredajnaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPredajnaCena.Size = New System.Drawing.Size(214, 20)
        Me.BImageComboBoxEditPredajnaCena.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPredajnaCena.TabIndex = 12
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxEditPredajnaCena
        Me.LayoutControlItem5.Location = New System.Drawing.Point(10, 133)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(157, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(321, 24)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "V predajnej cene"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(98, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(331, 65)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(317, 357)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditDatum
        '
        Me.BCheckEditDatum.EnterIndex = 0
        Me.BCheckEditDatum.EnterStop = False
        Me.BCheckEditDatum.HodnotaAutomatickyPamatat = True
        Me.BCheckEditDatum.Location = New System.Drawing.Point(12, 261)
        Me.BCheckEditDatum.Name = "BCheckEditDatum"
        Me.BCheckEditDatum.Properties.Caption = "Tlačiť k dátumu"
        Me.BCheckEditDatum.Size = New System.Drawing.Size(105, 19)
        Me.BCheckEditDatum.StyleController = Me.BLayoutControl1
        Me.BCheckEditDatum.TabIndex = 13
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditDatum
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(10, 259)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(109, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 65)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 357)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(10, 65)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(321, 10)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateEditDatumInv
        '
        Me.BDateEditDatumInv.EditValue = Nothing
        Me.BDateEditDatumInv.EnterIndex = 0
        Me.BDateEditDatumInv.EnterStop = False
        Me.BDateEditDatumInv.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumInv.Location = New System.Drawing.Point(121, 261)
        Me.BDateEditDatumInv.Name = "BDateEditDatumInv"
        Me.BDateEditDatumInv.NoUpAndDown = True
        Me.BDateEditDatumInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumInv.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumInv.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumInv.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumInv.Size = New System.Drawing.Size(208, 20)
        Me.BDateEditDatumInv.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumInv.TabIndex = 14
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatumInv
        Me.BLayoutControlItemDatum.CustomizationFormText = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(119, 259)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(212, 24)
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDatum.TextVisible = False
        '
        'BCheckEditZaporneKarty
        '
        Me.BCheckEditZaporneKarty.EnterIndex = 0
        Me.BCheckEditZaporneKarty.EnterStop = False
        Me.BCheckEditZaporneKarty.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZaporneKarty.Location = New System.Drawing.Point(12, 192)
        Me.BCheckEditZaporneKarty.Name = "BCheckEditZaporneKarty"
        Me.BCheckEditZaporneKarty.Properties.Caption = "Tlačiť len záporné karty"
        Me.BCheckEditZaporneKarty.Size = New System.Drawing.Size(148, 19)
        Me.BCheckEditZaporneKarty.StyleController = Me.BLayoutControl1
        Me.BCheckEditZaporneKarty.TabIndex = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditZaporneKarty
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(10, 190)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(152, 23)
        Me.LayoutControlItem3.Text = "LayoutControlItem1"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'BCheckEditPoSarziach
        '
        Me.BCheckEditPoSarziach.EnterIndex = 0
        Me.BCheckEditPoSarziach.EnterStop = False
        Me.BCheckEditPoSarziach.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPoSarziach.Location = New System.Drawing.Point(15, 383)
        Me.BCheckEditPoSarziach.Name = "BCheckEditPoSarziach"
        Me.BCheckEditPoSarziach.Properties.Caption = "Po šaržiach"
        Me.BCheckEditPoSarziach.Size = New System.Drawing.Size(77, 19)
        Me.BCheckEditPoSarziach.StyleController = Me.BLayoutControl1
        Me.BCheckEditPoSarziach.TabIndex = 15
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditPoSarziach
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(10, 378)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(87, 29)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BChEditTlacitNuloveSarze
        '
        Me.BChEditTlacitNuloveSarze.EnterIndex = 0
        Me.BChEditTlacitNuloveSarze.EnterStop = False
        Me.BChEditTlacitNuloveSarze.HodnotaAutomatickyPamatat = True
        Me.BChEditTlacitNuloveSarze.Location = New System.Drawing.Point(102, 383)
        Me.BChEditTlacitNuloveSarze.Name = "BChEditTlacitNuloveSarze"
        Me.BChEditTlacitNuloveSarze.Properties.Caption = "Tlačiť aj šarže s nulovým stavom"
        Me.BChEditTlacitNuloveSarze.Size = New System.Drawing.Size(224, 19)
        Me.BChEditTlacitNuloveSarze.StyleController = Me.BLayoutControl1
        Me.BChEditTlacitNuloveSarze.TabIndex = 16
        Me.BChEditTlacitNuloveSarze.Visible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BChEditTlacitNuloveSarze
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(97, 378)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(234, 29)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BCheckEditTlacitBalenie
        '
        Me.BCheckEditTlacitBalenie.EnterIndex = 0
        Me.BCheckEditTlacitBalenie.EnterStop = False
        Me.BCheckEditTlacitBalenie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditTlacitBalenie.Location = New System.Drawing.Point(12, 238)
        Me.BCheckEditTlacitBalenie.Name = "BCheckEditTlacitBalenie"
        Me.BCheckEditTlacitBalenie.Properties.Caption = "Tlačiť balenie"
        Me.BCheckEditTlacitBalenie.Size = New System.Drawing.Size(148, 19)
        Me.BCheckEditTlacitBalenie.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacitBalenie.TabIndex = 17
        '
        'BLayoutControlItemTlacitBalenie
        '
        Me.BLayoutControlItemTlacitBalenie.Control = Me.BCheckEditTlacitBalenie
        Me.BLayoutControlItemTlacitBalenie.Location = New System.Drawing.Point(10, 236)
        Me.BLayoutControlItemTlacitBalenie.Name = "BLayoutControlItemTlacitBalenie"
        Me.BLayoutControlItemTlacitBalenie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItemTlacitBalenie.Size = New System.Drawing.Size(152, 23)
        Me.BLayoutControlItemTlacitBalenie.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacitBalenie.TextVisible = False
        '
        'TlacakInvPodklad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakInvPodklad"
        Me.Size = New System.Drawing.Size(648, 422)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNuloveKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKomisneKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupUsporiadanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUsporiadanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVyberZGridu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPredajnaCena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumInv.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumInv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZaporneKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoSarziach.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BChEditTlacitNuloveSarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitBalenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitBalenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace
