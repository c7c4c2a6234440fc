Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakVyrobnyPrikaz
    Inherits TlacakEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TlacitkaVyberZGridu = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.LayoutVyberZGridu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSumovat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemSumovat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BImageComboBoxEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItemTriedenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumVyrobyOd = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumVyrobyOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumVyrobyDo = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumVyrobyDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditTlacitSumarneZaTypPohybu = New ObneDor.Fw.Win.bCheckEdit()
        Me.laySumovatZaTyp = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BDateEditDatumOdHodnotaPamatat = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumOdHodnotaPamatat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumDoHodnotaPamatat = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumDoHodnotaPamatat = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TlacitkaVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutVyberZGridu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSumovat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSumovat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyrobyOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyrobyOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumVyrobyOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyrobyDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVyrobyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumVyrobyDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitSumarneZaTypPohybu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySumovatZaTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOdHodnotaPamatat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOdHodnotaPamatat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumOdHodnotaPamatat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDoHodnotaPamatat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDoHodnotaPamatat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumDoHodnotaPamatat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitSumarneZaTypPohybu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyrobyDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVyrobyOd)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSumovat)
        Me.BLayoutControl1.Controls.Add(Me.TlacitkaVyberZGridu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOdHodnotaPamatat)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDoHodnotaPamatat)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutVyberZGridu, Me.BLayoutControlItemSumovat, Me.BEmptySpaceItem1, Me.SimpleSeparator1, Me.BLayoutControlItemTriedenie, Me.layDatumVyrobyOd, Me.layDatumVyrobyDo, Me.laySumovatZaTyp, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3, Me.layDatumOd, Me.layDatumDo, Me.layDatumOdHodnotaPamatat, Me.layDatumDoHodnotaPamatat})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 213)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 170)
        '
        'TlacitkaVyberZGridu
        '
        Me.TlacitkaVyberZGridu.HodnotaAutomatickyPamatat = True
        Me.TlacitkaVyberZGridu.Location = New System.Drawing.Point(5, 5)
        Me.TlacitkaVyberZGridu.Name = "TlacitkaVyberZGridu"
        Me.TlacitkaVyberZGridu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TlacitkaVyberZGridu.Properties.Appearance.Options.UseBackColor = True
        Me.TlacitkaVyberZGridu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TlacitkaVyberZGridu.Properties.Columns = 2
        Me.TlacitkaVyberZGridu.Size = New System.Drawing.Size(591, 22)
        Me.TlacitkaVyberZGridu.StyleController = Me.BLayoutControl1
        Me.TlacitkaVyberZGridu.TabIndex = 5
        '
        'LayoutVyberZGridu
        '
        Me.LayoutVyberZGridu.Control = Me.TlacitkaVyberZGridu
        Me.LayoutVyberZGridu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutVyberZGridu.Name = "LayoutVyberZGridu"
        Me.LayoutVyberZGridu.Size = New System.Drawing.Size(601, 32)
        Me.LayoutVyberZGridu.TextVisible = False
        '
        'BCheckEditSumovat
        '
        Me.BCheckEditSumovat.EnterIndex = 0
        Me.BCheckEditSumovat.EnterStop = False
        Me.BCheckEditSumovat.HodnotaAutomatickyPamatat = True
        Me.BCheckEditSumovat.Location = New System.Drawing.Point(5, 68)
        Me.BCheckEditSumovat.Name = "BCheckEditSumovat"
        Me.BCheckEditSumovat.Properties.Caption = "Sumovať"
        Me.BCheckEditSumovat.Size = New System.Drawing.Size(306, 20)
        Me.BCheckEditSumovat.StyleController = Me.BLayoutControl1
        Me.BCheckEditSumovat.TabIndex = 7
        '
        'BLayoutControlItemSumovat
        '
        Me.BLayoutControlItemSumovat.Control = Me.BCheckEditSumovat
        Me.BLayoutControlItemSumovat.Location = New System.Drawing.Point(0, 63)
        Me.BLayoutControlItemSumovat.Name = "BLayoutControlItemSumovat"
        Me.BLayoutControlItemSumovat.Size = New System.Drawing.Size(316, 30)
        Me.BLayoutControlItemSumovat.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(316, 33)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(285, 60)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 32)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(601, 1)
        '
        'BImageComboBoxEditTriedenie
        '
        Me.BImageComboBoxEditTriedenie.EnterIndex = 0
        Me.BImageComboBoxEditTriedenie.EnterStop = False
        Me.BImageComboBoxEditTriedenie.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTriedenie.Location = New System.Drawing.Point(54, 38)
        Me.BImageComboBoxEditTriedenie.Name = "BImageComboBoxEditTriedenie"
        Me.BImageComboBoxEditTriedenie.NoUpAndDown = True
        Me.BImageComboBoxEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTriedenie.Size = New System.Drawing.Size(257, 20)
        Me.BImageComboBoxEditTriedenie.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTriedenie.TabIndex = 9
        '
        'BLayoutControlItemTriedenie
        '
        Me.BLayoutControlItemTriedenie.Control = Me.BImageComboBoxEditTriedenie
        Me.BLayoutControlItemTriedenie.Location = New System.Drawing.Point(0, 33)
        Me.BLayoutControlItemTriedenie.Name = "BLayoutControlItemTriedenie"
        Me.BLayoutControlItemTriedenie.Size = New System.Drawing.Size(316, 30)
        Me.BLayoutControlItemTriedenie.Text = "Triedenie"
        Me.BLayoutControlItemTriedenie.TextSize = New System.Drawing.Size(44, 13)
        '
        'BDateEditDatumVyrobyOd
        '
        Me.BDateEditDatumVyrobyOd.EditValue = Nothing
        Me.BDateEditDatumVyrobyOd.EnterIndex = 0
        Me.BDateEditDatumVyrobyOd.EnterStop = False
        Me.BDateEditDatumVyrobyOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyrobyOd.Location = New System.Drawing.Point(99, 158)
        Me.BDateEditDatumVyrobyOd.Name = "BDateEditDatumVyrobyOd"
        Me.BDateEditDatumVyrobyOd.NoUpAndDown = True
        Me.BDateEditDatumVyrobyOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVyrobyOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVyrobyOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyrobyOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyrobyOd.Size = New System.Drawing.Size(93, 20)
        Me.BDateEditDatumVyrobyOd.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumVyrobyOd.TabIndex = 10
        '
        'layDatumVyrobyOd
        '
        Me.layDatumVyrobyOd.Control = Me.BDateEditDatumVyrobyOd
        Me.layDatumVyrobyOd.CustomizationFormText = "Dátum výroby Od:"
        Me.layDatumVyrobyOd.Location = New System.Drawing.Point(0, 153)
        Me.layDatumVyrobyOd.Name = "layDatumVyrobyOd"
        Me.layDatumVyrobyOd.Size = New System.Drawing.Size(197, 30)
        Me.layDatumVyrobyOd.Text = "Dátum výroby Od:"
        Me.layDatumVyrobyOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDatumVyrobyOd.TextSize = New System.Drawing.Size(89, 13)
        Me.layDatumVyrobyOd.TextToControlDistance = 5
        '
        'BDateEditDatumVyrobyDo
        '
        Me.BDateEditDatumVyrobyDo.EditValue = Nothing
        Me.BDateEditDatumVyrobyDo.EnterIndex = 0
        Me.BDateEditDatumVyrobyDo.EnterStop = False
        Me.BDateEditDatumVyrobyDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyrobyDo.Location = New System.Drawing.Point(224, 158)
        Me.BDateEditDatumVyrobyDo.Name = "BDateEditDatumVyrobyDo"
        Me.BDateEditDatumVyrobyDo.NoUpAndDown = True
        Me.BDateEditDatumVyrobyDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVyrobyDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumVyrobyDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVyrobyDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyrobyDo.Size = New System.Drawing.Size(98, 20)
        Me.BDateEditDatumVyrobyDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumVyrobyDo.TabIndex = 11
        '
        'layDatumVyrobyDo
        '
        Me.layDatumVyrobyDo.Control = Me.BDateEditDatumVyrobyDo
        Me.layDatumVyrobyDo.CustomizationFormText = "Dátum výroby do:"
        Me.layDatumVyrobyDo.Location = New System.Drawing.Point(197, 153)
        Me.layDatumVyrobyDo.Name = "layDatumVyrobyDo"
        Me.layDatumVyrobyDo.Size = New System.Drawing.Size(130, 30)
        Me.layDatumVyrobyDo.Text = "Do:"
        Me.layDatumVyrobyDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDatumVyrobyDo.TextSize = New System.Drawing.Size(17, 13)
        Me.layDatumVyrobyDo.TextToControlDistance = 5
        '
        'BDateEditDatumOd
        '
        Me.BDateEditDatumOd.EditValue = Nothing
        Me.BDateEditDatumOd.EnterIndex = 0
        Me.BDateEditDatumOd.EnterStop = False
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOd.Location = New System.Drawing.Point(99, 128)
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOd.Size = New System.Drawing.Size(93, 20)
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumOd.TabIndex = 12
        '
        'layDatumOd
        '
        Me.layDatumOd.Control = Me.BDateEditDatumOd
        Me.layDatumOd.Location = New System.Drawing.Point(0, 123)
        Me.layDatumOd.Name = "layDatumOd"
        Me.layDatumOd.Size = New System.Drawing.Size(197, 30)
        Me.layDatumOd.Text = "Dátum Od:"
        Me.layDatumOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDatumOd.TextSize = New System.Drawing.Size(52, 13)
        Me.layDatumOd.TextToControlDistance = 42
        '
        'BDateEditDatumDo
        '
        Me.BDateEditDatumDo.EditValue = Nothing
        Me.BDateEditDatumDo.EnterIndex = 0
        Me.BDateEditDatumDo.EnterStop = False
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDo.Location = New System.Drawing.Point(224, 128)
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDo.Size = New System.Drawing.Size(98, 20)
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumDo.TabIndex = 13
        '
        'layDatumDo
        '
        Me.layDatumDo.Control = Me.BDateEditDatumDo
        Me.layDatumDo.CustomizationFormText = "Dátum do:"
        Me.layDatumDo.Location = New System.Drawing.Point(197, 123)
        Me.layDatumDo.Name = "layDatumDo"
        Me.layDatumDo.Size = New System.Drawing.Size(130, 30)
        Me.layDatumDo.Text = "Do:"
        Me.layDatumDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDatumDo.TextSize = New System.Drawing.Size(17, 13)
        Me.layDatumDo.TextToControlDistance = 5
        '
        'BCheckEditTlacitSumarneZaTypPohybu
        '
        Me.BCheckEditTlacitSumarneZaTypPohybu.EnterIndex = 0
        Me.BCheckEditTlacitSumarneZaTypPohybu.EnterStop = False
        Me.BCheckEditTlacitSumarneZaTypPohybu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacitSumarneZaTypPohybu.Location = New System.Drawing.Point(5, 188)
        Me.BCheckEditTlacitSumarneZaTypPohybu.Name = "BCheckEditTlacitSumarneZaTypPohybu"
        Me.BCheckEditTlacitSumarneZaTypPohybu.Properties.Caption = "Tlačiť sumárne za typ pohybu"
        Me.BCheckEditTlacitSumarneZaTypPohybu.Size = New System.Drawing.Size(306, 20)
        Me.BCheckEditTlacitSumarneZaTypPohybu.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacitSumarneZaTypPohybu.TabIndex = 14
        '
        'laySumovatZaTyp
        '
        Me.laySumovatZaTyp.Control = Me.BCheckEditTlacitSumarneZaTypPohybu
        Me.laySumovatZaTyp.Location = New System.Drawing.Point(0, 183)
        Me.laySumovatZaTyp.Name = "laySumovatZaTyp"
        Me.laySumovatZaTyp.Size = New System.Drawing.Size(316, 30)
        Me.laySumovatZaTyp.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(316, 183)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(285, 30)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(327, 93)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(274, 90)
        Me.BEmptySpaceItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        '
        'BDateEditDatumOdHodnotaPamatat
        '
        Me.BDateEditDatumOdHodnotaPamatat.EditValue = Nothing
        Me.BDateEditDatumOdHodnotaPamatat.EnterIndex = 0
        Me.BDateEditDatumOdHodnotaPamatat.EnterStop = False
        Me.BDateEditDatumOdHodnotaPamatat.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumOdHodnotaPamatat.Location = New System.Drawing.Point(99, 98)
        Me.BDateEditDatumOdHodnotaPamatat.Name = "BDateEditDatumOdHodnotaPamatat"
        Me.BDateEditDatumOdHodnotaPamatat.NoUpAndDown = True
        Me.BDateEditDatumOdHodnotaPamatat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOdHodnotaPamatat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOdHodnotaPamatat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOdHodnotaPamatat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOdHodnotaPamatat.Size = New System.Drawing.Size(93, 20)
        Me.BDateEditDatumOdHodnotaPamatat.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumOdHodnotaPamatat.TabIndex = 12
        '
        'layDatumOdHodnotaPamatat
        '
        Me.layDatumOdHodnotaPamatat.Control = Me.BDateEditDatumOdHodnotaPamatat
        Me.layDatumOdHodnotaPamatat.CustomizationFormText = "Dátum Od:"
        Me.layDatumOdHodnotaPamatat.Location = New System.Drawing.Point(0, 93)
        Me.layDatumOdHodnotaPamatat.Name = "layDatumOdHodnotaPamatat"
        Me.layDatumOdHodnotaPamatat.Size = New System.Drawing.Size(197, 30)
        Me.layDatumOdHodnotaPamatat.Text = "Dátum Od:"
        Me.layDatumOdHodnotaPamatat.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDatumOdHodnotaPamatat.TextSize = New System.Drawing.Size(89, 13)
        Me.layDatumOdHodnotaPamatat.TextToControlDistance = 5
        '
        'BDateEditDatumDoHodnotaPamatat
        '
        Me.BDateEditDatumDoHodnotaPamatat.EditValue = Nothing
        Me.BDateEditDatumDoHodnotaPamatat.EnterIndex = 0
        Me.BDateEditDatumDoHodnotaPamatat.EnterStop = False
        Me.BDateEditDatumDoHodnotaPamatat.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumDoHodnotaPamatat.Location = New System.Drawing.Point(224, 98)
        Me.BDateEditDatumDoHodnotaPamatat.Name = "BDateEditDatumDoHodnotaPamatat"
        Me.BDateEditDatumDoHodnotaPamatat.NoUpAndDown = True
        Me.BDateEditDatumDoHodnotaPamatat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDoHodnotaPamatat.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDoHodnotaPamatat.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDoHodnotaPamatat.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDoHodnotaPamatat.Size = New System.Drawing.Size(98, 20)
        Me.BDateEditDatumDoHodnotaPamatat.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumDoHodnotaPamatat.TabIndex = 13
        '
        'layDatumDoHodnotaPamatat
        '
        Me.layDatumDoHodnotaPamatat.Control = Me.BDateEditDatumDoHodnotaPamatat
        Me.layDatumDoHodnotaPamatat.CustomizationFormText = "Do:"
        Me.layDatumDoHodnotaPamatat.Location = New System.Drawing.Point(197, 93)
        Me.layDatumDoHodnotaPamatat.Name = "layDatumDoHodnotaPamatat"
        Me.layDatumDoHodnotaPamatat.Size = New System.Drawing.Size(130, 30)
        Me.layDatumDoHodnotaPamatat.Text = "Do:"
        Me.layDatumDoHodnotaPamatat.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layDatumDoHodnotaPamatat.TextSize = New System.Drawing.Size(17, 13)
        Me.layDatumDoHodnotaPamatat.TextToControlDistance = 5
        '
        'TlacakVyrobnyPrikaz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakVyrobnyPrikaz"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TlacitkaVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutVyberZGridu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSumovat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSumovat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTriedenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyrobyOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyrobyOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumVyrobyOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyrobyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVyrobyDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumVyrobyDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitSumarneZaTypPohybu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySumovatZaTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOdHodnotaPamatat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOdHodnotaPamatat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumOdHodnotaPamatat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDoHodnotaPamatat.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDoHodnotaPamatat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumDoHodnotaPamatat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents TlacitkaVyberZGridu As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents LayoutVyberZGridu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSumovat As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemSumovat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BImageComboBoxEditTriedenie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTriedenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitSumarneZaTypPohybu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumVyrobyDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumVyrobyOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatumVyrobyOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumVyrobyDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents laySumovatZaTyp As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumOdHodnotaPamatat As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatumOdHodnotaPamatat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDoHodnotaPamatat As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents layDatumDoHodnotaPamatat As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
