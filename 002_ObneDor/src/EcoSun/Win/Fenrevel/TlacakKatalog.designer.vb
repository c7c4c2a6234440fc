Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakKatalog
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakKatalog))
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BRadioGroupVyberZGridu = New ObneDor.Fw.Win.bRadioGroupVyberZGridu()
        Me.BLayoutControlItemVyberZGridu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlSklady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPouzitOdDoDatumy = New ObneDor.Fw.Win.bCheckEdit()
        Me.layPouzitOdDoDatumy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.layDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layRadioGroupZaznamOPrijmeAVydaji = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupZaznamOPrijmeAVydaji = New ObneDor.Fw.Win.bRadioGroup()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BImageComboBoxEditCenHladina = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.layCenHladina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditVynechatNuloveStavy = New ObneDor.Fw.Win.bCheckEdit()
        Me.layVynechatNuloveStavy = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyberZGridu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPouzitOdDoDatumy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPouzitOdDoDatumy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRadioGroupZaznamOPrijmeAVydaji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupZaznamOPrijmeAVydaji.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCenHladina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCenHladina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVynechatNuloveStavy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVynechatNuloveStavy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVynechatNuloveStavy)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCenHladina)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupZaznamOPrijmeAVydaji)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPouzitOdDoDatumy)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyberZGridu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxSklady)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemVyberZGridu, Me.BEmptySpaceItem3, Me.BEmptySpaceItem1, Me.layPouzitOdDoDatumy, Me.layDatumOd, Me.layDatumDo, Me.BEmptySpaceItem2, Me.layRadioGroupZaznamOPrijmeAVydaji, Me.BEmptySpaceItem4, Me.BLayoutControlSklady, Me.layCenHladina, Me.layVynechatNuloveStavy})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 543)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 447)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 96)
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
        Me.BLayoutControlItemVyberZGridu.Size = New System.Drawing.Size(601, 18)
        Me.BLayoutControlItemVyberZGridu.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(205, 138)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(84, 180)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(289, 18)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(312, 429)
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
        Me.BLayoutControlSklady.Location = New System.Drawing.Point(0, 258)
        Me.BLayoutControlSklady.Name = "BLayoutControlSklady"
        Me.BLayoutControlSklady.Size = New System.Drawing.Size(167, 30)
        Me.BLayoutControlSklady.TextSize = New System.Drawing.Size(31, 13)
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
        Me.layPouzitOdDoDatumy.Location = New System.Drawing.Point(0, 168)
        Me.layPouzitOdDoDatumy.Name = "layPouzitOdDoDatumy"
        Me.layPouzitOdDoDatumy.Size = New System.Drawing.Size(205, 30)
        resources.ApplyResources(Me.layPouzitOdDoDatumy, "layPouzitOdDoDatumy")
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
        Me.layDatumOd.Location = New System.Drawing.Point(0, 198)
        Me.layDatumOd.Name = "layDatumOd"
        Me.layDatumOd.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.layDatumOd, "layDatumOd")
        Me.layDatumOd.TextSize = New System.Drawing.Size(31, 13)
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
        Me.layDatumDo.Location = New System.Drawing.Point(0, 228)
        Me.layDatumDo.Name = "layDatumDo"
        Me.layDatumDo.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.layDatumDo, "layDatumDo")
        Me.layDatumDo.TextSize = New System.Drawing.Size(31, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 318)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(289, 129)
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
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(167, 198)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(38, 120)
        '
        'BImageComboBoxEditCenHladina
        '
        Me.BImageComboBoxEditCenHladina.EnterIndex = 0
        Me.BImageComboBoxEditCenHladina.EnterStop = False
        Me.BImageComboBoxEditCenHladina.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BImageComboBoxEditCenHladina, "BImageComboBoxEditCenHladina")
        Me.BImageComboBoxEditCenHladina.Name = "BImageComboBoxEditCenHladina"
        Me.BImageComboBoxEditCenHladina.NoUpAndDown = True
        Me.BImageComboBoxEditCenHladina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditCenHladina.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditCenHladina.StyleController = Me.BLayoutControl1
        '
        'layCenHladina
        '
        Me.layCenHladina.Control = Me.BImageComboBoxEditCenHladina
        Me.layCenHladina.Location = New System.Drawing.Point(0, 288)
        Me.layCenHladina.Name = "layCenHladina"
        Me.layCenHladina.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.layCenHladina, "layCenHladina")
        Me.layCenHladina.TextSize = New System.Drawing.Size(31, 13)
        '
        'BCheckEditVynechatNuloveStavy
        '
        Me.BCheckEditVynechatNuloveStavy.EnterIndex = 0
        Me.BCheckEditVynechatNuloveStavy.EnterStop = False
        Me.BCheckEditVynechatNuloveStavy.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditVynechatNuloveStavy, "BCheckEditVynechatNuloveStavy")
        Me.BCheckEditVynechatNuloveStavy.Name = "BCheckEditVynechatNuloveStavy"
        Me.BCheckEditVynechatNuloveStavy.Properties.Caption = resources.GetString("BCheckEditVynechatNuloveStavy.Properties.Caption")
        Me.BCheckEditVynechatNuloveStavy.StyleController = Me.BLayoutControl1
        '
        'layVynechatNuloveStavy
        '
        Me.layVynechatNuloveStavy.Control = Me.BCheckEditVynechatNuloveStavy
        Me.layVynechatNuloveStavy.Location = New System.Drawing.Point(0, 138)
        Me.layVynechatNuloveStavy.Name = "layVynechatNuloveStavy"
        Me.layVynechatNuloveStavy.Size = New System.Drawing.Size(205, 30)
        resources.ApplyResources(Me.layVynechatNuloveStavy, "layVynechatNuloveStavy")
        Me.layVynechatNuloveStavy.TextVisible = False
        '
        'TlacakKatalog
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakKatalog"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVyberZGridu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyberZGridu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlSklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPouzitOdDoDatumy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPouzitOdDoDatumy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRadioGroupZaznamOPrijmeAVydaji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupZaznamOPrijmeAVydaji.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCenHladina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCenHladina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVynechatNuloveStavy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVynechatNuloveStavy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupVyberZGridu As ObneDor.Fw.Win.bRadioGroupVyberZGridu
    Friend WithEvents BLayoutControlItemVyberZGridu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxSklady As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlSklady As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BCheckEditPouzitOdDoDatumy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layPouzitOdDoDatumy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupZaznamOPrijmeAVydaji As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents layRadioGroupZaznamOPrijmeAVydaji As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditCenHladina As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents layCenHladina As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditVynechatNuloveStavy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layVynechatNuloveStavy As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
