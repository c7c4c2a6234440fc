Namespace EcoSun.Win.Fenrevel
Partial Class TlacakFifoWelbenex : Inherits TlacakSelneRix
    
    
    <System.Diagnostics.DebuggerStepThrough> _
    Private Sub InitializeComponent()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BDateEditPrepocetKdatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemDatePrepocetKuDnu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditNadNakupnuCenu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemZlava0 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditOdDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemDateFifoOd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BDateEditPoDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemDateFifoDo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.CheckEditRezanie = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItemFajkaDL = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxVyberSkladovFifo = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlVyberSkladovFifo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCheckedComboBoxVyberSkladovPriemer = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlVyberSkladovPriemer = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCheckedComboBoxDokladyVI = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlDokladyVI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCheckedComboBoxDokladyPI = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlDokladyPI = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BImageComboBoxEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemTriedenie = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BImageComboBoxEditTlacitJKPOV = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemTlacitJKPOV = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BImageComboBoxEditTypZostavy = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItemTypZostavy = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BSimpleButtonFIFO = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlItemFIFO = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.CheckEditDesatiny = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlItemFajkaDL1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrepocetKdatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPrepocetKdatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatePrepocetKuDnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNadNakupnuCenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZlava0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOdDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateFifoOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPoDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateFifoDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRezanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVyberSkladovFifo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlVyberSkladovFifo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxVyberSkladovPriemer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlVyberSkladovPriemer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxDokladyVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDokladyVI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxDokladyPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDokladyPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTlacitJKPOV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacitJKPOV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypZostavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypZostavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFIFO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditDesatiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemFajkaDL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNadNakupnuCenu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPrepocetKdatumu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOdDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPoDatum)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditRezanie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxVyberSkladovFifo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxVyberSkladovPriemer)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDokladyVI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxDokladyPI)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedenie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTlacitJKPOV)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypZostavy)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonFIFO)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditDesatiny)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(623, 91, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(601, 463)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemZlava0, Me.LayoutControlItemDateFifoOd, Me.EmptySpaceItem1, Me.BLayoutControlVyberSkladovFifo, Me.BLayoutControlDokladyVI, Me.BLayoutControlDokladyPI, Me.BLayoutControlVyberSkladovPriemer, Me.BEmptySpaceItem1, Me.LayoutControlItemDatePrepocetKuDnu, Me.LayoutControlItemFajkaDL, Me.LayoutControlItemTriedenie, Me.LayoutControlItemTlacitJKPOV, Me.LayoutControlItemTypZostavy, Me.LayoutControlItemDateFifoDo, Me.BEmptySpaceItem4, Me.BEmptySpaceItem3, Me.BEmptySpaceItem2, Me.BLayoutControlItemFIFO, Me.BEmptySpaceItem5, Me.BEmptySpaceItem6, Me.LayoutControlItemFajkaDL1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 463)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 312)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 151)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateEditPrepocetKdatumu
        '
        Me.BDateEditPrepocetKdatumu.EditValue = Nothing
        Me.BDateEditPrepocetKdatumu.EnterIndex = 0
        Me.BDateEditPrepocetKdatumu.EnterStop = False
        Me.BDateEditPrepocetKdatumu.HodnotaAutomatickyPamatat = True
        Me.BDateEditPrepocetKdatumu.Location = New System.Drawing.Point(80, 125)
        Me.BDateEditPrepocetKdatumu.Name = "BDateEditPrepocetKdatumu"
        Me.BDateEditPrepocetKdatumu.NoUpAndDown = True
        Me.BDateEditPrepocetKdatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPrepocetKdatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPrepocetKdatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPrepocetKdatumu.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditPrepocetKdatumu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPrepocetKdatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPrepocetKdatumu.Size = New System.Drawing.Size(163, 20)
        Me.BDateEditPrepocetKdatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditPrepocetKdatumu.TabIndex = 7
        '
        'LayoutControlItemDatePrepocetKuDnu
        '
        Me.LayoutControlItemDatePrepocetKuDnu.Control = Me.BDateEditPrepocetKdatumu
        Me.LayoutControlItemDatePrepocetKuDnu.CustomizationFormText = "Od"
        Me.LayoutControlItemDatePrepocetKuDnu.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemDatePrepocetKuDnu.MinSize = New System.Drawing.Size(105, 30)
        Me.LayoutControlItemDatePrepocetKuDnu.Name = "LayoutControlItemDatePrepocetKuDnu"
        Me.LayoutControlItemDatePrepocetKuDnu.Size = New System.Drawing.Size(248, 30)
        Me.LayoutControlItemDatePrepocetKuDnu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDatePrepocetKuDnu.Text = "Prepočet k"
        Me.LayoutControlItemDatePrepocetKuDnu.TextSize = New System.Drawing.Size(70, 13)
        '
        'BCalcEditNadNakupnuCenu
        '
        Me.BCalcEditNadNakupnuCenu.EnterIndex = 0
        Me.BCalcEditNadNakupnuCenu.EnterStop = False
        Me.BCalcEditNadNakupnuCenu.HodnotaAutomatickyPamatat = True
        Me.BCalcEditNadNakupnuCenu.Location = New System.Drawing.Point(80, 215)
        Me.BCalcEditNadNakupnuCenu.Name = "BCalcEditNadNakupnuCenu"
        Me.BCalcEditNadNakupnuCenu.NemenitDisabledColor = False
        Me.BCalcEditNadNakupnuCenu.NezobrazovatKalkulacku = True
        Me.BCalcEditNadNakupnuCenu.NezobrazovatNulu = False
        Me.BCalcEditNadNakupnuCenu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditNadNakupnuCenu.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditNadNakupnuCenu.StyleController = Me.BLayoutControl1
        Me.BCalcEditNadNakupnuCenu.TabIndex = 29
        Me.BCalcEditNadNakupnuCenu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemZlava0
        '
        Me.BLayoutControlItemZlava0.Control = Me.BCalcEditNadNakupnuCenu
        Me.BLayoutControlItemZlava0.CustomizationFormText = "Nad nákup"
        Me.BLayoutControlItemZlava0.Location = New System.Drawing.Point(0, 210)
        Me.BLayoutControlItemZlava0.Name = "BLayoutControlItemZlava0"
        Me.BLayoutControlItemZlava0.Size = New System.Drawing.Size(208, 30)
        Me.BLayoutControlItemZlava0.Text = "Nad nákup"
        Me.BLayoutControlItemZlava0.TextSize = New System.Drawing.Size(70, 13)
        '
        'BDateEditOdDatumu
        '
        Me.BDateEditOdDatumu.EditValue = Nothing
        Me.BDateEditOdDatumu.EnterIndex = 0
        Me.BDateEditOdDatumu.EnterStop = False
        Me.BDateEditOdDatumu.HodnotaAutomatickyPamatat = True
        Me.BDateEditOdDatumu.Location = New System.Drawing.Point(80, 185)
        Me.BDateEditOdDatumu.Name = "BDateEditOdDatumu"
        Me.BDateEditOdDatumu.NoUpAndDown = True
        Me.BDateEditOdDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOdDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOdDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOdDatumu.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditOdDatumu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOdDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOdDatumu.Size = New System.Drawing.Size(123, 20)
        Me.BDateEditOdDatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditOdDatumu.TabIndex = 7
        '
        'LayoutControlItemDateFifoOd
        '
        Me.LayoutControlItemDateFifoOd.Control = Me.BDateEditOdDatumu
        Me.LayoutControlItemDateFifoOd.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemDateFifoOd.CustomizationFormText = "Od"
        Me.LayoutControlItemDateFifoOd.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItemDateFifoOd.MinSize = New System.Drawing.Size(105, 30)
        Me.LayoutControlItemDateFifoOd.Name = "LayoutControlItemDateFifoOd"
        Me.LayoutControlItemDateFifoOd.Size = New System.Drawing.Size(208, 30)
        Me.LayoutControlItemDateFifoOd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDateFifoOd.Text = "Od dátumu"
        Me.LayoutControlItemDateFifoOd.TextSize = New System.Drawing.Size(70, 13)
        '
        'BDateEditPoDatum
        '
        Me.BDateEditPoDatum.EditValue = Nothing
        Me.BDateEditPoDatum.EnterIndex = 0
        Me.BDateEditPoDatum.EnterStop = False
        Me.BDateEditPoDatum.HodnotaAutomatickyPamatat = True
        Me.BDateEditPoDatum.Location = New System.Drawing.Point(288, 185)
        Me.BDateEditPoDatum.Name = "BDateEditPoDatum"
        Me.BDateEditPoDatum.NoUpAndDown = True
        Me.BDateEditPoDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPoDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPoDatum.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditPoDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPoDatum.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.BDateEditPoDatum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPoDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPoDatum.Size = New System.Drawing.Size(106, 20)
        Me.BDateEditPoDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditPoDatum.TabIndex = 8
        '
        'LayoutControlItemDateFifoDo
        '
        Me.LayoutControlItemDateFifoDo.Control = Me.BDateEditPoDatum
        Me.LayoutControlItemDateFifoDo.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemDateFifoDo.CustomizationFormText = "Do"
        Me.LayoutControlItemDateFifoDo.Location = New System.Drawing.Point(208, 180)
        Me.LayoutControlItemDateFifoDo.Name = "LayoutControlItemDateFifoDo"
        Me.LayoutControlItemDateFifoDo.Size = New System.Drawing.Size(191, 30)
        Me.LayoutControlItemDateFifoDo.Text = "po dátum"
        Me.LayoutControlItemDateFifoDo.TextSize = New System.Drawing.Size(70, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(208, 210)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(191, 30)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'CheckEditRezanie
        '
        Me.CheckEditRezanie.Location = New System.Drawing.Point(253, 125)
        Me.CheckEditRezanie.Name = "CheckEditRezanie"
        Me.CheckEditRezanie.Properties.Caption = "Neuvažovať R-kové karty"
        Me.CheckEditRezanie.Size = New System.Drawing.Size(147, 20)
        Me.CheckEditRezanie.StyleController = Me.BLayoutControl1
        Me.CheckEditRezanie.TabIndex = 6
        '
        'LayoutControlItemFajkaDL
        '
        Me.LayoutControlItemFajkaDL.Control = Me.CheckEditRezanie
        Me.LayoutControlItemFajkaDL.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemFajkaDL.CustomizationFormText = "LayoutControlItemFajkaDL"
        Me.LayoutControlItemFajkaDL.Location = New System.Drawing.Point(248, 120)
        Me.LayoutControlItemFajkaDL.Name = "LayoutControlItemFajkaDL"
        Me.LayoutControlItemFajkaDL.Size = New System.Drawing.Size(157, 30)
        Me.LayoutControlItemFajkaDL.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFajkaDL.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 150)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(431, 30)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckedComboBoxVyberSkladovFifo
        '
        Me.BCheckedComboBoxVyberSkladovFifo.EnterMoveNextControl = True
        Me.BCheckedComboBoxVyberSkladovFifo.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVyberSkladovFifo.Location = New System.Drawing.Point(80, 5)
        Me.BCheckedComboBoxVyberSkladovFifo.Name = "BCheckedComboBoxVyberSkladovFifo"
        Me.BCheckedComboBoxVyberSkladovFifo.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxVyberSkladovFifo.NoUpAndDown = False
        Me.BCheckedComboBoxVyberSkladovFifo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxVyberSkladovFifo.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxVyberSkladovFifo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVyberSkladovFifo.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVyberSkladovFifo.Size = New System.Drawing.Size(320, 20)
        Me.BCheckedComboBoxVyberSkladovFifo.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxVyberSkladovFifo.TabIndex = 7
        '
        'BLayoutControlVyberSkladovFifo
        '
        Me.BLayoutControlVyberSkladovFifo.Control = Me.BCheckedComboBoxVyberSkladovFifo
        Me.BLayoutControlVyberSkladovFifo.CustomizationFormText = "Sklady FIFO"
        Me.BLayoutControlVyberSkladovFifo.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlVyberSkladovFifo.Name = "BLayoutControlVyberSkladovFifo"
        Me.BLayoutControlVyberSkladovFifo.Size = New System.Drawing.Size(405, 30)
        Me.BLayoutControlVyberSkladovFifo.Text = "Sklady FIFO"
        Me.BLayoutControlVyberSkladovFifo.TextSize = New System.Drawing.Size(70, 13)
        '
        'BCheckedComboBoxVyberSkladovPriemer
        '
        Me.BCheckedComboBoxVyberSkladovPriemer.EnterMoveNextControl = True
        Me.BCheckedComboBoxVyberSkladovPriemer.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxVyberSkladovPriemer.Location = New System.Drawing.Point(80, 35)
        Me.BCheckedComboBoxVyberSkladovPriemer.Name = "BCheckedComboBoxVyberSkladovPriemer"
        Me.BCheckedComboBoxVyberSkladovPriemer.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxVyberSkladovPriemer.NoUpAndDown = False
        Me.BCheckedComboBoxVyberSkladovPriemer.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxVyberSkladovPriemer.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxVyberSkladovPriemer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxVyberSkladovPriemer.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxVyberSkladovPriemer.Size = New System.Drawing.Size(320, 20)
        Me.BCheckedComboBoxVyberSkladovPriemer.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxVyberSkladovPriemer.TabIndex = 7
        '
        'BLayoutControlVyberSkladovPriemer
        '
        Me.BLayoutControlVyberSkladovPriemer.Control = Me.BCheckedComboBoxVyberSkladovPriemer
        Me.BLayoutControlVyberSkladovPriemer.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlVyberSkladovPriemer.CustomizationFormText = "Sklady FIFO"
        Me.BLayoutControlVyberSkladovPriemer.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlVyberSkladovPriemer.Name = "BLayoutControlVyberSkladovPriemer"
        Me.BLayoutControlVyberSkladovPriemer.Size = New System.Drawing.Size(405, 30)
        Me.BLayoutControlVyberSkladovPriemer.Text = "Sklady priemer"
        Me.BLayoutControlVyberSkladovPriemer.TextSize = New System.Drawing.Size(70, 13)
        '
        'BCheckedComboBoxDokladyVI
        '
        Me.BCheckedComboBoxDokladyVI.EnterMoveNextControl = True
        Me.BCheckedComboBoxDokladyVI.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxDokladyVI.Location = New System.Drawing.Point(80, 65)
        Me.BCheckedComboBoxDokladyVI.Name = "BCheckedComboBoxDokladyVI"
        Me.BCheckedComboBoxDokladyVI.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDokladyVI.NoUpAndDown = False
        Me.BCheckedComboBoxDokladyVI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDokladyVI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDokladyVI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxDokladyVI.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDokladyVI.Size = New System.Drawing.Size(320, 20)
        Me.BCheckedComboBoxDokladyVI.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxDokladyVI.TabIndex = 7
        '
        'BLayoutControlDokladyVI
        '
        Me.BLayoutControlDokladyVI.Control = Me.BCheckedComboBoxDokladyVI
        Me.BLayoutControlDokladyVI.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlDokladyVI.CustomizationFormText = "Sklady FIFO"
        Me.BLayoutControlDokladyVI.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlDokladyVI.Name = "BLayoutControlDokladyVI"
        Me.BLayoutControlDokladyVI.Size = New System.Drawing.Size(405, 30)
        Me.BLayoutControlDokladyVI.Text = "Doklady VI"
        Me.BLayoutControlDokladyVI.TextSize = New System.Drawing.Size(70, 13)
        '
        'BCheckedComboBoxDokladyPI
        '
        Me.BCheckedComboBoxDokladyPI.EnterMoveNextControl = True
        Me.BCheckedComboBoxDokladyPI.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxDokladyPI.Location = New System.Drawing.Point(80, 95)
        Me.BCheckedComboBoxDokladyPI.Name = "BCheckedComboBoxDokladyPI"
        Me.BCheckedComboBoxDokladyPI.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxDokladyPI.NoUpAndDown = False
        Me.BCheckedComboBoxDokladyPI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxDokladyPI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxDokladyPI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxDokladyPI.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxDokladyPI.Size = New System.Drawing.Size(320, 20)
        Me.BCheckedComboBoxDokladyPI.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxDokladyPI.TabIndex = 7
        '
        'BLayoutControlDokladyPI
        '
        Me.BLayoutControlDokladyPI.Control = Me.BCheckedComboBoxDokladyPI
        Me.BLayoutControlDokladyPI.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlDokladyPI.CustomizationFormText = "Sklady FIFO"
        Me.BLayoutControlDokladyPI.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlDokladyPI.Name = "BLayoutControlDokladyPI"
        Me.BLayoutControlDokladyPI.Size = New System.Drawing.Size(405, 30)
        Me.BLayoutControlDokladyPI.Text = "Doklady PI"
        Me.BLayoutControlDokladyPI.TextSize = New System.Drawing.Size(70, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(405, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(196, 124)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BImageComboBoxEditTriedenie
        '
        Me.BImageComboBoxEditTriedenie.EnterIndex = 0
        Me.BImageComboBoxEditTriedenie.EnterStop = False
        Me.BImageComboBoxEditTriedenie.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditTriedenie.Location = New System.Drawing.Point(80, 245)
        Me.BImageComboBoxEditTriedenie.Name = "BImageComboBoxEditTriedenie"
        Me.BImageComboBoxEditTriedenie.NoUpAndDown = True
        Me.BImageComboBoxEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTriedenie.Size = New System.Drawing.Size(314, 20)
        Me.BImageComboBoxEditTriedenie.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTriedenie.TabIndex = 12
        '
        'LayoutControlItemTriedenie
        '
        Me.LayoutControlItemTriedenie.Control = Me.BImageComboBoxEditTriedenie
        Me.LayoutControlItemTriedenie.CustomizationFormText = "V predajnej cene"
        Me.LayoutControlItemTriedenie.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItemTriedenie.MinSize = New System.Drawing.Size(157, 24)
        Me.LayoutControlItemTriedenie.Name = "LayoutControlItemTriedenie"
        Me.LayoutControlItemTriedenie.Size = New System.Drawing.Size(399, 24)
        Me.LayoutControlItemTriedenie.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemTriedenie.Text = "Triediť podľa"
        Me.LayoutControlItemTriedenie.TextSize = New System.Drawing.Size(70, 13)
        '
        'BImageComboBoxEditTlacitJKPOV
        '
        Me.BImageComboBoxEditTlacitJKPOV.EnterIndex = 0
        Me.BImageComboBoxEditTlacitJKPOV.EnterStop = False
        Me.BImageComboBoxEditTlacitJKPOV.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditTlacitJKPOV.Location = New System.Drawing.Point(80, 269)
        Me.BImageComboBoxEditTlacitJKPOV.Name = "BImageComboBoxEditTlacitJKPOV"
        Me.BImageComboBoxEditTlacitJKPOV.NoUpAndDown = True
        Me.BImageComboBoxEditTlacitJKPOV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTlacitJKPOV.Size = New System.Drawing.Size(314, 20)
        Me.BImageComboBoxEditTlacitJKPOV.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTlacitJKPOV.TabIndex = 12
        '
        'LayoutControlItemTlacitJKPOV
        '
        Me.LayoutControlItemTlacitJKPOV.Control = Me.BImageComboBoxEditTlacitJKPOV
        Me.LayoutControlItemTlacitJKPOV.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemTlacitJKPOV.CustomizationFormText = "V predajnej cene"
        Me.LayoutControlItemTlacitJKPOV.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItemTlacitJKPOV.MinSize = New System.Drawing.Size(157, 24)
        Me.LayoutControlItemTlacitJKPOV.Name = "LayoutControlItemTlacitJKPOV"
        Me.LayoutControlItemTlacitJKPOV.Size = New System.Drawing.Size(399, 24)
        Me.LayoutControlItemTlacitJKPOV.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemTlacitJKPOV.Text = "Tlačiť JKPOV"
        Me.LayoutControlItemTlacitJKPOV.TextSize = New System.Drawing.Size(70, 13)
        '
        'BImageComboBoxEditTypZostavy
        '
        Me.BImageComboBoxEditTypZostavy.EnterIndex = 0
        Me.BImageComboBoxEditTypZostavy.EnterStop = False
        Me.BImageComboBoxEditTypZostavy.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditTypZostavy.Location = New System.Drawing.Point(80, 293)
        Me.BImageComboBoxEditTypZostavy.Name = "BImageComboBoxEditTypZostavy"
        Me.BImageComboBoxEditTypZostavy.NoUpAndDown = True
        Me.BImageComboBoxEditTypZostavy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypZostavy.Size = New System.Drawing.Size(314, 20)
        Me.BImageComboBoxEditTypZostavy.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypZostavy.TabIndex = 12
        '
        'LayoutControlItemTypZostavy
        '
        Me.LayoutControlItemTypZostavy.Control = Me.BImageComboBoxEditTypZostavy
        Me.LayoutControlItemTypZostavy.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayoutControlItemTypZostavy.CustomizationFormText = "V predajnej cene"
        Me.LayoutControlItemTypZostavy.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItemTypZostavy.MinSize = New System.Drawing.Size(157, 24)
        Me.LayoutControlItemTypZostavy.Name = "LayoutControlItemTypZostavy"
        Me.LayoutControlItemTypZostavy.Size = New System.Drawing.Size(399, 24)
        Me.LayoutControlItemTypZostavy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemTypZostavy.Text = "Typ zostavy"
        Me.LayoutControlItemTypZostavy.TextSize = New System.Drawing.Size(70, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(399, 180)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(202, 132)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BSimpleButtonFIFO
        '
        Me.BSimpleButtonFIFO.EnterIndex = 0
        Me.BSimpleButtonFIFO.EnterMoveNextControl = False
        Me.BSimpleButtonFIFO.EnterStop = False
        Me.BSimpleButtonFIFO.Location = New System.Drawing.Point(433, 126)
        Me.BSimpleButtonFIFO.Name = "BSimpleButtonFIFO"
        Me.BSimpleButtonFIFO.PaintDisabledAsEnabled = False
        Me.BSimpleButtonFIFO.Size = New System.Drawing.Size(66, 22)
        Me.BSimpleButtonFIFO.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonFIFO.TabIndex = 128
        Me.BSimpleButtonFIFO.Text = "Prepočet"
        '
        'BLayoutControlItemFIFO
        '
        Me.BLayoutControlItemFIFO.Control = Me.BSimpleButtonFIFO
        Me.BLayoutControlItemFIFO.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemFIFO.CustomizationFormText = "Prepočet"
        Me.BLayoutControlItemFIFO.Location = New System.Drawing.Point(431, 124)
        Me.BLayoutControlItemFIFO.Name = "BLayoutControlItemFIFO"
        Me.BLayoutControlItemFIFO.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItemFIFO.Size = New System.Drawing.Size(70, 26)
        Me.BLayoutControlItemFIFO.Text = "Prepočet"
        Me.BLayoutControlItemFIFO.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemFIFO.TextVisible = False
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(405, 124)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(26, 26)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(501, 124)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(100, 26)
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'CheckEditDesatiny
        '
        Me.CheckEditDesatiny.Location = New System.Drawing.Point(436, 155)
        Me.CheckEditDesatiny.Name = "CheckEditDesatiny"
        Me.CheckEditDesatiny.Properties.Caption = "Na 5 desatín"
        Me.CheckEditDesatiny.Size = New System.Drawing.Size(160, 20)
        Me.CheckEditDesatiny.StyleController = Me.BLayoutControl1
        Me.CheckEditDesatiny.TabIndex = 6
        '
        'LayoutControlItemFajkaDL1
        '
        Me.LayoutControlItemFajkaDL1.Control = Me.CheckEditDesatiny
        Me.LayoutControlItemFajkaDL1.CustomizationFormText = "LayoutControlItemFajkaDL"
        Me.LayoutControlItemFajkaDL1.Location = New System.Drawing.Point(431, 150)
        Me.LayoutControlItemFajkaDL1.Name = "LayoutControlItemFajkaDL1"
        Me.LayoutControlItemFajkaDL1.Size = New System.Drawing.Size(170, 30)
        Me.LayoutControlItemFajkaDL1.Text = "LayoutControlItemFajkaDL"
        Me.LayoutControlItemFajkaDL1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemFajkaDL1.TextVisible = False
        '
        'TlacakFifoWelbenex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakFifoWelbenex"
        Me.Size = New System.Drawing.Size(601, 463)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrepocetKdatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPrepocetKdatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatePrepocetKuDnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNadNakupnuCenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZlava0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOdDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateFifoOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPoDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateFifoDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRezanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVyberSkladovFifo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlVyberSkladovFifo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxVyberSkladovPriemer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlVyberSkladovPriemer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxDokladyVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDokladyVI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxDokladyPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDokladyPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTlacitJKPOV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacitJKPOV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypZostavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypZostavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFIFO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditDesatiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemFajkaDL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
