Namespace EcoSun.Win.Fenrevel
Partial Class TlacakRekapitulacia
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BCheckedComboBoxEditSklad = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxEditTS = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItemTS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditObdobie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItemObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupTyp = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlItemDruhTovaru = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BComboBoxEditObdobie = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.LayoutControlItemObdobie2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditTyp = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutControlItemTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpZoradenieDLFA = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlZoradenieDLFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobie2EmptySpace = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditNenuloveKarty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemNenuloveKarty = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemObdobieEmptySpaceItem = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckEditMedzisuctyPoHS = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemMedzisuctyPoHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditTypDokladu = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayCtrlTypDokladu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BRadioGroupData = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLayoutControlItemGroupData = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditDatumy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemDatumy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItemOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItemDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxEditHS = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSumarizovatPoTypoch = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemSumarizovatPoTypoch = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhTovaru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpZoradenieDLFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlZoradenieDLFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie2EmptySpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNenuloveKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNenuloveKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieEmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMedzisuctyPoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMedzisuctyPoHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGroupData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDatumy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSumarizovatPoTypoch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSumarizovatPoTypoch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSumarizovatPoTypoch)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDatumy)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupData)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMedzisuctyPoHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpZoradenieDLFA)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupTyp)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNenuloveKarty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditHS)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(427, 501, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(697, 461)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSklad, Me.LayoutControlItemTS, Me.EmptySpaceItem2, Me.LayoutControlItemObdobie, Me.LayoutControlItemDruhTovaru, Me.LayoutControlItemObdobie2, Me.LayoutControlItemTyp, Me.BLayoutControlZoradenieDLFA, Me.BLayoutControlItemNenuloveKarty, Me.LayoutControlItemObdobieEmptySpaceItem, Me.BLayoutControlItemMedzisuctyPoHS, Me.LayCtrlTypDokladu, Me.BLayoutControlItemGroupData, Me.BLayoutControlItemDatumy, Me.BLayoutControlItemOd, Me.BEmptySpaceItem1, Me.LayoutControlItemObdobie2EmptySpace, Me.BEmptySpaceItem2, Me.LayHS, Me.EmptySpaceItem4, Me.BLayoutControlItemSumarizovatPoTypoch, Me.BLayoutControlItemDo})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(697, 461)
        '
        'BCheckedComboBoxEditSklad
        '
        Me.BCheckedComboBoxEditSklad.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSklad.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditSklad.Location = New System.Drawing.Point(95, 68)
        Me.BCheckedComboBoxEditSklad.Name = "BCheckedComboBoxEditSklad"
        Me.BCheckedComboBoxEditSklad.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSklad.NoUpAndDown = False
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSklad.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditSklad.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSklad.Size = New System.Drawing.Size(424, 20)
        Me.BCheckedComboBoxEditSklad.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditSklad.TabIndex = 4
        '
        'LayoutControlItemSklad
        '
        Me.LayoutControlItemSklad.Control = Me.BCheckedComboBoxEditSklad
        Me.LayoutControlItemSklad.Location = New System.Drawing.Point(0, 63)
        Me.LayoutControlItemSklad.Name = "LayoutControlItemSklad"
        Me.LayoutControlItemSklad.Size = New System.Drawing.Size(524, 30)
        Me.LayoutControlItemSklad.Text = "Sklad"
        Me.LayoutControlItemSklad.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(534, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(163, 461)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckedComboBoxEditTS
        '
        Me.BCheckedComboBoxEditTS.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTS.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTS.Location = New System.Drawing.Point(95, 98)
        Me.BCheckedComboBoxEditTS.Name = "BCheckedComboBoxEditTS"
        Me.BCheckedComboBoxEditTS.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTS.NoUpAndDown = False
        Me.BCheckedComboBoxEditTS.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTS.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditTS.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTS.Size = New System.Drawing.Size(424, 20)
        Me.BCheckedComboBoxEditTS.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditTS.TabIndex = 5
        '
        'LayoutControlItemTS
        '
        Me.LayoutControlItemTS.Control = Me.BCheckedComboBoxEditTS
        Me.LayoutControlItemTS.Location = New System.Drawing.Point(0, 93)
        Me.LayoutControlItemTS.Name = "LayoutControlItemTS"
        Me.LayoutControlItemTS.Size = New System.Drawing.Size(524, 30)
        Me.LayoutControlItemTS.Text = "Tovarová skupina"
        Me.LayoutControlItemTS.TextSize = New System.Drawing.Size(85, 13)
        '
        'BCheckedComboBoxEditObdobie
        '
        Me.BCheckedComboBoxEditObdobie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditObdobie.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditObdobie.Location = New System.Drawing.Point(95, 158)
        Me.BCheckedComboBoxEditObdobie.Name = "BCheckedComboBoxEditObdobie"
        Me.BCheckedComboBoxEditObdobie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditObdobie.NoUpAndDown = False
        Me.BCheckedComboBoxEditObdobie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditObdobie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditObdobie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditObdobie.Size = New System.Drawing.Size(50, 20)
        Me.BCheckedComboBoxEditObdobie.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditObdobie.TabIndex = 6
        '
        'LayoutControlItemObdobie
        '
        Me.LayoutControlItemObdobie.Control = Me.BCheckedComboBoxEditObdobie
        Me.LayoutControlItemObdobie.Location = New System.Drawing.Point(0, 153)
        Me.LayoutControlItemObdobie.Name = "LayoutControlItemObdobie"
        Me.LayoutControlItemObdobie.Size = New System.Drawing.Size(150, 30)
        Me.LayoutControlItemObdobie.Text = "Obdobie"
        Me.LayoutControlItemObdobie.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItemObdobie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BRadioGroupTyp
        '
        Me.BRadioGroupTyp.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupTyp.Location = New System.Drawing.Point(5, 5)
        Me.BRadioGroupTyp.Name = "BRadioGroupTyp"
        Me.BRadioGroupTyp.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupTyp.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTyp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTyp.Properties.Columns = 2
        Me.BRadioGroupTyp.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Vlastný tovar"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Komis")})
        Me.BRadioGroupTyp.Size = New System.Drawing.Size(514, 23)
        Me.BRadioGroupTyp.StyleController = Me.BLayoutControl1
        Me.BRadioGroupTyp.TabIndex = 7
        '
        'LayoutControlItemDruhTovaru
        '
        Me.LayoutControlItemDruhTovaru.Control = Me.BRadioGroupTyp
        Me.LayoutControlItemDruhTovaru.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruhTovaru.MaxSize = New System.Drawing.Size(0, 33)
        Me.LayoutControlItemDruhTovaru.MinSize = New System.Drawing.Size(60, 33)
        Me.LayoutControlItemDruhTovaru.Name = "LayoutControlItemDruhTovaru"
        Me.LayoutControlItemDruhTovaru.Size = New System.Drawing.Size(524, 33)
        Me.LayoutControlItemDruhTovaru.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDruhTovaru.Text = "Druh tovaru"
        Me.LayoutControlItemDruhTovaru.TextLocation = DevExpress.Utils.Locations.Default
        Me.LayoutControlItemDruhTovaru.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDruhTovaru.TextVisible = False
        '
        'BComboBoxEditObdobie
        '
        Me.BComboBoxEditObdobie.EnterIndex = 0
        Me.BComboBoxEditObdobie.EnterStop = False
        Me.BComboBoxEditObdobie.HodnotaAutomatickyPamatat = True
        Me.BComboBoxEditObdobie.Location = New System.Drawing.Point(95, 128)
        Me.BComboBoxEditObdobie.Name = "BComboBoxEditObdobie"
        Me.BComboBoxEditObdobie.NoUpAndDown = False
        Me.BComboBoxEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditObdobie.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditObdobie.Size = New System.Drawing.Size(50, 20)
        Me.BComboBoxEditObdobie.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditObdobie.TabIndex = 8
        '
        'LayoutControlItemObdobie2
        '
        Me.LayoutControlItemObdobie2.Control = Me.BComboBoxEditObdobie
        Me.LayoutControlItemObdobie2.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItemObdobie2.Name = "LayoutControlItemObdobie2"
        Me.LayoutControlItemObdobie2.Size = New System.Drawing.Size(150, 30)
        Me.LayoutControlItemObdobie2.Text = "Obdobie"
        Me.LayoutControlItemObdobie2.TextSize = New System.Drawing.Size(85, 13)
        '
        'BCheckedComboBoxEditTyp
        '
        Me.BCheckedComboBoxEditTyp.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTyp.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTyp.Location = New System.Drawing.Point(95, 38)
        Me.BCheckedComboBoxEditTyp.Name = "BCheckedComboBoxEditTyp"
        Me.BCheckedComboBoxEditTyp.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTyp.NoUpAndDown = False
        Me.BCheckedComboBoxEditTyp.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTyp.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditTyp.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTyp.Size = New System.Drawing.Size(424, 20)
        Me.BCheckedComboBoxEditTyp.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditTyp.TabIndex = 9
        '
        'LayoutControlItemTyp
        '
        Me.LayoutControlItemTyp.Control = Me.BCheckedComboBoxEditTyp
        Me.LayoutControlItemTyp.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItemTyp.Name = "LayoutControlItemTyp"
        Me.LayoutControlItemTyp.Size = New System.Drawing.Size(524, 30)
        Me.LayoutControlItemTyp.Text = "Typ karty"
        Me.LayoutControlItemTyp.TextSize = New System.Drawing.Size(85, 13)
        '
        'BLookUpZoradenieDLFA
        '
        Me.BLookUpZoradenieDLFA.DajLenPrezeranie = False
        Me.BLookUpZoradenieDLFA.EditValueObject = Nothing
        Me.BLookUpZoradenieDLFA.EnterIndex = 0
        Me.BLookUpZoradenieDLFA.EnterStop = False
        Me.BLookUpZoradenieDLFA.HodnotaAutomatickyPamatat = True
        Me.BLookUpZoradenieDLFA.Location = New System.Drawing.Point(95, 260)
        Me.BLookUpZoradenieDLFA.Name = "BLookUpZoradenieDLFA"
        Me.BLookUpZoradenieDLFA.NoCriteriaAutoHodnota = False
        Me.BLookUpZoradenieDLFA.NoUpAndDown = True
        Me.BLookUpZoradenieDLFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpZoradenieDLFA.Size = New System.Drawing.Size(424, 20)
        Me.BLookUpZoradenieDLFA.StyleController = Me.BLayoutControl1
        Me.BLookUpZoradenieDLFA.TabIndex = 11
        Me.BLookUpZoradenieDLFA.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlZoradenieDLFA
        '
        Me.BLayoutControlZoradenieDLFA.Control = Me.BLookUpZoradenieDLFA
        Me.BLayoutControlZoradenieDLFA.Location = New System.Drawing.Point(0, 255)
        Me.BLayoutControlZoradenieDLFA.Name = "BLayoutControlZoradenieDLFA"
        Me.BLayoutControlZoradenieDLFA.Size = New System.Drawing.Size(524, 30)
        Me.BLayoutControlZoradenieDLFA.Text = "Doklady zoradiť"
        Me.BLayoutControlZoradenieDLFA.TextSize = New System.Drawing.Size(85, 13)
        Me.BLayoutControlZoradenieDLFA.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItemObdobie2EmptySpace
        '
        Me.LayoutControlItemObdobie2EmptySpace.AllowHotTrack = False
        Me.LayoutControlItemObdobie2EmptySpace.Location = New System.Drawing.Point(524, 0)
        Me.LayoutControlItemObdobie2EmptySpace.Name = "LayoutControlItemObdobie2EmptySpace"
        Me.LayoutControlItemObdobie2EmptySpace.Size = New System.Drawing.Size(10, 123)
        Me.LayoutControlItemObdobie2EmptySpace.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditNenuloveKarty
        '
        Me.BCheckEditNenuloveKarty.EnterIndex = 0
        Me.BCheckEditNenuloveKarty.EnterStop = False
        Me.BCheckEditNenuloveKarty.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNenuloveKarty.Location = New System.Drawing.Point(5, 290)
        Me.BCheckEditNenuloveKarty.Name = "BCheckEditNenuloveKarty"
        Me.BCheckEditNenuloveKarty.Properties.Caption = "Tlačiť len tie karty, ktoré mali v danom mesiaci pohyb"
        Me.BCheckEditNenuloveKarty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BCheckEditNenuloveKarty.Size = New System.Drawing.Size(514, 20)
        Me.BCheckEditNenuloveKarty.StyleController = Me.BLayoutControl1
        Me.BCheckEditNenuloveKarty.TabIndex = 10
        '
        'BLayoutControlItemNenuloveKarty
        '
        Me.BLayoutControlItemNenuloveKarty.Control = Me.BCheckEditNenuloveKarty
        Me.BLayoutControlItemNenuloveKarty.CustomizationFormText = "BLayoutControlItemNenuloveKarty"
        Me.BLayoutControlItemNenuloveKarty.Location = New System.Drawing.Point(0, 285)
        Me.BLayoutControlItemNenuloveKarty.Name = "BLayoutControlItemNenuloveKarty"
        Me.BLayoutControlItemNenuloveKarty.Size = New System.Drawing.Size(524, 30)
        Me.BLayoutControlItemNenuloveKarty.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNenuloveKarty.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 435)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(524, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobieEmptySpaceItem
        '
        Me.LayoutControlItemObdobieEmptySpaceItem.AllowHotTrack = False
        Me.LayoutControlItemObdobieEmptySpaceItem.Location = New System.Drawing.Point(150, 153)
        Me.LayoutControlItemObdobieEmptySpaceItem.Name = "LayoutControlItemObdobieEmptySpaceItem"
        Me.LayoutControlItemObdobieEmptySpaceItem.Size = New System.Drawing.Size(374, 30)
        Me.LayoutControlItemObdobieEmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObdobieEmptySpaceItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCheckEditMedzisuctyPoHS
        '
        Me.BCheckEditMedzisuctyPoHS.EnterIndex = 0
        Me.BCheckEditMedzisuctyPoHS.EnterStop = False
        Me.BCheckEditMedzisuctyPoHS.HodnotaAutomatickyPamatat = True
        Me.BCheckEditMedzisuctyPoHS.Location = New System.Drawing.Point(5, 350)
        Me.BCheckEditMedzisuctyPoHS.Name = "BCheckEditMedzisuctyPoHS"
        Me.BCheckEditMedzisuctyPoHS.Properties.Caption = "Medzisúčty po HS"
        Me.BCheckEditMedzisuctyPoHS.Size = New System.Drawing.Size(514, 20)
        Me.BCheckEditMedzisuctyPoHS.StyleController = Me.BLayoutControl1
        Me.BCheckEditMedzisuctyPoHS.TabIndex = 13
        '
        'BLayoutControlItemMedzisuctyPoHS
        '
        Me.BLayoutControlItemMedzisuctyPoHS.Control = Me.BCheckEditMedzisuctyPoHS
        Me.BLayoutControlItemMedzisuctyPoHS.Location = New System.Drawing.Point(0, 345)
        Me.BLayoutControlItemMedzisuctyPoHS.Name = "BLayoutControlItemMedzisuctyPoHS"
        Me.BLayoutControlItemMedzisuctyPoHS.Size = New System.Drawing.Size(524, 30)
        Me.BLayoutControlItemMedzisuctyPoHS.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemMedzisuctyPoHS.TextVisible = False
        '
        'BCheckedComboBoxEditTypDokladu
        '
        Me.BCheckedComboBoxEditTypDokladu.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditTypDokladu.Location = New System.Drawing.Point(95, 320)
        Me.BCheckedComboBoxEditTypDokladu.Name = "BCheckedComboBoxEditTypDokladu"
        Me.BCheckedComboBoxEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTypDokladu.NoUpAndDown = True
        Me.BCheckedComboBoxEditTypDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckedComboBoxEditTypDokladu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckedComboBoxEditTypDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckedComboBoxEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditTypDokladu.Properties.NullText = "-"
        Me.BCheckedComboBoxEditTypDokladu.Size = New System.Drawing.Size(424, 20)
        Me.BCheckedComboBoxEditTypDokladu.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditTypDokladu.TabIndex = 23
        '
        'LayCtrlTypDokladu
        '
        Me.LayCtrlTypDokladu.Control = Me.BCheckedComboBoxEditTypDokladu
        Me.LayCtrlTypDokladu.CustomizationFormText = "Typ dokladu"
        Me.LayCtrlTypDokladu.Location = New System.Drawing.Point(0, 315)
        Me.LayCtrlTypDokladu.Name = "LayCtrlTypDokladu"
        Me.LayCtrlTypDokladu.Size = New System.Drawing.Size(524, 30)
        Me.LayCtrlTypDokladu.Text = "Typ dokladu"
        Me.LayCtrlTypDokladu.TextSize = New System.Drawing.Size(85, 13)
        '
        'BRadioGroupData
        '
        Me.BRadioGroupData.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupData.Location = New System.Drawing.Point(95, 188)
        Me.BRadioGroupData.Name = "BRadioGroupData"
        Me.BRadioGroupData.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupData.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupData.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupData.Properties.Columns = 1
        Me.BRadioGroupData.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Po skladoch"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Po skladoch a tovarových skupinách"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Po skladoch a oddeleniach")})
        Me.BRadioGroupData.Size = New System.Drawing.Size(424, 62)
        Me.BRadioGroupData.StyleController = Me.BLayoutControl1
        Me.BRadioGroupData.TabIndex = 24
        '
        'BLayoutControlItemGroupData
        '
        Me.BLayoutControlItemGroupData.Control = Me.BRadioGroupData
        Me.BLayoutControlItemGroupData.CustomizationFormText = "Zoskupenie"
        Me.BLayoutControlItemGroupData.Location = New System.Drawing.Point(0, 183)
        Me.BLayoutControlItemGroupData.MaxSize = New System.Drawing.Size(0, 72)
        Me.BLayoutControlItemGroupData.MinSize = New System.Drawing.Size(165, 72)
        Me.BLayoutControlItemGroupData.Name = "BLayoutControlItemGroupData"
        Me.BLayoutControlItemGroupData.Size = New System.Drawing.Size(524, 72)
        Me.BLayoutControlItemGroupData.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemGroupData.Text = "Zoskupenie"
        Me.BLayoutControlItemGroupData.TextSize = New System.Drawing.Size(85, 13)
        '
        'BCheckEditDatumy
        '
        Me.BCheckEditDatumy.EnterIndex = 0
        Me.BCheckEditDatumy.EnterStop = False
        Me.BCheckEditDatumy.HodnotaAutomatickyPamatat = True
        Me.BCheckEditDatumy.Location = New System.Drawing.Point(155, 128)
        Me.BCheckEditDatumy.Name = "BCheckEditDatumy"
        Me.BCheckEditDatumy.Properties.Caption = "Za dátumy"
        Me.BCheckEditDatumy.Size = New System.Drawing.Size(74, 20)
        Me.BCheckEditDatumy.StyleController = Me.BLayoutControl1
        Me.BCheckEditDatumy.TabIndex = 25
        '
        'BLayoutControlItemDatumy
        '
        Me.BLayoutControlItemDatumy.Control = Me.BCheckEditDatumy
        Me.BLayoutControlItemDatumy.Location = New System.Drawing.Point(150, 123)
        Me.BLayoutControlItemDatumy.Name = "BLayoutControlItemDatumy"
        Me.BLayoutControlItemDatumy.Size = New System.Drawing.Size(84, 30)
        Me.BLayoutControlItemDatumy.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDatumy.TextVisible = False
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(249, 128)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(129, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 26
        '
        'BLayoutControlItemOd
        '
        Me.BLayoutControlItemOd.Control = Me.BDateEditOd
        Me.BLayoutControlItemOd.Location = New System.Drawing.Point(244, 123)
        Me.BLayoutControlItemOd.Name = "BLayoutControlItemOd"
        Me.BLayoutControlItemOd.Size = New System.Drawing.Size(139, 30)
        Me.BLayoutControlItemOd.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOd.TextVisible = False
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(397, 128)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(122, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 27
        '
        'BLayoutControlItemDo
        '
        Me.BLayoutControlItemDo.Control = Me.BDateEditDo
        Me.BLayoutControlItemDo.Location = New System.Drawing.Point(383, 123)
        Me.BLayoutControlItemDo.Name = "BLayoutControlItemDo"
        Me.BLayoutControlItemDo.Size = New System.Drawing.Size(141, 30)
        Me.BLayoutControlItemDo.Text = "-"
        Me.BLayoutControlItemDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemDo.TextSize = New System.Drawing.Size(4, 13)
        Me.BLayoutControlItemDo.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(524, 123)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 338)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(234, 123)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 30)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckedComboBoxEditHS
        '
        Me.BCheckedComboBoxEditHS.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditHS.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditHS.Location = New System.Drawing.Point(95, 380)
        Me.BCheckedComboBoxEditHS.Name = "BCheckedComboBoxEditHS"
        Me.BCheckedComboBoxEditHS.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditHS.NoUpAndDown = True
        Me.BCheckedComboBoxEditHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckedComboBoxEditHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckedComboBoxEditHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckedComboBoxEditHS.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditHS.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditHS.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditHS.Properties.NullText = "-"
        Me.BCheckedComboBoxEditHS.Size = New System.Drawing.Size(424, 20)
        Me.BCheckedComboBoxEditHS.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditHS.TabIndex = 23
        '
        'LayHS
        '
        Me.LayHS.Control = Me.BCheckedComboBoxEditHS
        Me.LayHS.CustomizationFormText = "Typ dokladu"
        Me.LayHS.Location = New System.Drawing.Point(0, 375)
        Me.LayHS.Name = "LayHS"
        Me.LayHS.Size = New System.Drawing.Size(524, 30)
        Me.LayHS.Text = "HS"
        Me.LayHS.TextSize = New System.Drawing.Size(85, 13)
        '
        'BCheckEditSumarizovatPoTypoch
        '
        Me.BCheckEditSumarizovatPoTypoch.EnterIndex = 0
        Me.BCheckEditSumarizovatPoTypoch.EnterStop = False
        Me.BCheckEditSumarizovatPoTypoch.HodnotaAutomatickyPamatat = True
        Me.BCheckEditSumarizovatPoTypoch.Location = New System.Drawing.Point(5, 410)
        Me.BCheckEditSumarizovatPoTypoch.Name = "BCheckEditSumarizovatPoTypoch"
        Me.BCheckEditSumarizovatPoTypoch.Properties.Caption = "Sumarizovať po jednotlivých typoch"
        Me.BCheckEditSumarizovatPoTypoch.Size = New System.Drawing.Size(514, 20)
        Me.BCheckEditSumarizovatPoTypoch.StyleController = Me.BLayoutControl1
        Me.BCheckEditSumarizovatPoTypoch.TabIndex = 28
        '
        'BLayoutControlItemSumarizovatPoTypoch
        '
        Me.BLayoutControlItemSumarizovatPoTypoch.Control = Me.BCheckEditSumarizovatPoTypoch
        Me.BLayoutControlItemSumarizovatPoTypoch.Location = New System.Drawing.Point(0, 405)
        Me.BLayoutControlItemSumarizovatPoTypoch.Name = "BLayoutControlItemSumarizovatPoTypoch"
        Me.BLayoutControlItemSumarizovatPoTypoch.Size = New System.Drawing.Size(524, 30)
        Me.BLayoutControlItemSumarizovatPoTypoch.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemSumarizovatPoTypoch.TextVisible = False
        '
        'TlacakRekapitulacia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.Name = "TlacakRekapitulacia"
        Me.Size = New System.Drawing.Size(697, 461)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhTovaru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpZoradenieDLFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlZoradenieDLFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie2EmptySpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNenuloveKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNenuloveKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieEmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMedzisuctyPoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMedzisuctyPoHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCtrlTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGroupData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDatumy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSumarizovatPoTypoch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSumarizovatPoTypoch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
