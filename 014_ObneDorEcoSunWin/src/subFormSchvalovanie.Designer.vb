<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormSchvalovanie
    Inherits ObneDor.Fw.Win.bXtraUserControl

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subFormSchvalovanie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoSchvalovatelPresunute = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BDateEditTerminDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdmietnut = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPresunut = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSchvalitAPosunut = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonSchvalit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonNaSchvalenie = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditVyjadrenie = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLookUpEditXnoSchvalovatel = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BEnumGridLookUpEditStavSchvalenia = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroupSchvalovanie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCPlanovanyTermin = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoSchvalovatelPresunute.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditVyjadrenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSchvalovatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditStavSchvalenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupSchvalovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCPlanovanyTermin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSchvalovatelPresunute)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminDo)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOdmietnut)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPresunut)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSchvalitAPosunut)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSchvalit)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNaSchvalenie)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditVyjadrenie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSchvalovatel)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditStavSchvalenia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(600, 163)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoSchvalovatelPresunute
        '
        Me.BLookUpEditXnoSchvalovatelPresunute.DetailMember = Nothing
        Me.BLookUpEditXnoSchvalovatelPresunute.EnterMoveNextControl = True
        Me.BLookUpEditXnoSchvalovatelPresunute.Funkcie = Nothing
        Me.BLookUpEditXnoSchvalovatelPresunute.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoSchvalovatelPresunute.Location = New System.Drawing.Point(433, 57)
        Me.BLookUpEditXnoSchvalovatelPresunute.Name = "BLookUpEditXnoSchvalovatelPresunute"
        Me.BLookUpEditXnoSchvalovatelPresunute.ParentObject = Nothing
        Me.BLookUpEditXnoSchvalovatelPresunute.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSchvalovatelPresunute.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSchvalovatelPresunute.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSchvalovatelPresunute.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSchvalovatelPresunute.Properties.NullText = "-"
        Me.BLookUpEditXnoSchvalovatelPresunute.Size = New System.Drawing.Size(159, 20)
        Me.BLookUpEditXnoSchvalovatelPresunute.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSchvalovatelPresunute.TabIndex = 71
        Me.BLookUpEditXnoSchvalovatelPresunute.VypniEditTlacitka = False
        Me.BLookUpEditXnoSchvalovatelPresunute.VypniGridTlacitko = False
        Me.BLookUpEditXnoSchvalovatelPresunute.VypniTriBodkyTlacitka = False
        '
        'BDateEditTerminDo
        '
        Me.BDateEditTerminDo.EditValue = Nothing
        Me.BDateEditTerminDo.EnterMoveNextControl = True
        Me.BDateEditTerminDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditTerminDo.Location = New System.Drawing.Point(137, 57)
        Me.BDateEditTerminDo.Name = "BDateEditTerminDo"
        Me.BDateEditTerminDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditTerminDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditTerminDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditTerminDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminDo.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditTerminDo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditTerminDo.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditTerminDo.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminDo.Size = New System.Drawing.Size(157, 20)
        Me.BDateEditTerminDo.StyleController = Me.BLayoutControl1
        Me.BDateEditTerminDo.TabIndex = 5
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(521, 133)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(71, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrusit.TabIndex = 114
        Me.BSimpleButtonZrusit.Text = resources.GetString("BSimpleButtonZrusit.Text")
        '
        'BSimpleButtonOdmietnut
        '
        Me.BSimpleButtonOdmietnut.Location = New System.Drawing.Point(422, 133)
        Me.BSimpleButtonOdmietnut.Name = "BSimpleButtonOdmietnut"
        Me.BSimpleButtonOdmietnut.Size = New System.Drawing.Size(89, 22)
        Me.BSimpleButtonOdmietnut.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOdmietnut.TabIndex = 113
        Me.BSimpleButtonOdmietnut.Text = resources.GetString("BSimpleButtonOdmietnut.Text")
        '
        'BSimpleButtonPresunut
        '
        Me.BSimpleButtonPresunut.Location = New System.Drawing.Point(323, 133)
        Me.BSimpleButtonPresunut.Name = "BSimpleButtonPresunut"
        Me.BSimpleButtonPresunut.Size = New System.Drawing.Size(89, 22)
        Me.BSimpleButtonPresunut.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPresunut.TabIndex = 112
        Me.BSimpleButtonPresunut.Text = resources.GetString("BSimpleButtonPresunut.Text")
        '
        'BSimpleButtonSchvalitAPosunut
        '
        Me.BSimpleButtonSchvalitAPosunut.Location = New System.Drawing.Point(208, 133)
        Me.BSimpleButtonSchvalitAPosunut.Name = "BSimpleButtonSchvalitAPosunut"
        Me.BSimpleButtonSchvalitAPosunut.Size = New System.Drawing.Size(105, 22)
        Me.BSimpleButtonSchvalitAPosunut.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSchvalitAPosunut.TabIndex = 111
        Me.BSimpleButtonSchvalitAPosunut.Text = resources.GetString("BSimpleButtonSchvalitAPosunut.Text")
        '
        'BSimpleButtonSchvalit
        '
        Me.BSimpleButtonSchvalit.Location = New System.Drawing.Point(108, 133)
        Me.BSimpleButtonSchvalit.Name = "BSimpleButtonSchvalit"
        Me.BSimpleButtonSchvalit.Size = New System.Drawing.Size(90, 22)
        Me.BSimpleButtonSchvalit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSchvalit.TabIndex = 110
        Me.BSimpleButtonSchvalit.Text = resources.GetString("BSimpleButtonSchvalit.Text")
        '
        'BSimpleButtonNaSchvalenie
        '
        Me.BSimpleButtonNaSchvalenie.Location = New System.Drawing.Point(8, 133)
        Me.BSimpleButtonNaSchvalenie.Name = "BSimpleButtonNaSchvalenie"
        Me.BSimpleButtonNaSchvalenie.Size = New System.Drawing.Size(90, 22)
        Me.BSimpleButtonNaSchvalenie.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonNaSchvalenie.TabIndex = 109
        Me.BSimpleButtonNaSchvalenie.Text = resources.GetString("BSimpleButtonNaSchvalenie.Text")
        '
        'BMemoEditVyjadrenie
        '
        Me.BMemoEditVyjadrenie.Location = New System.Drawing.Point(137, 87)
        Me.BMemoEditVyjadrenie.Name = "BMemoEditVyjadrenie"
        Me.BMemoEditVyjadrenie.Size = New System.Drawing.Size(455, 36)
        Me.BMemoEditVyjadrenie.StyleController = Me.BLayoutControl1
        Me.BMemoEditVyjadrenie.TabIndex = 108
        '
        'BLookUpEditXnoSchvalovatel
        '
        Me.BLookUpEditXnoSchvalovatel.DetailMember = Nothing
        Me.BLookUpEditXnoSchvalovatel.EnterMoveNextControl = True
        Me.BLookUpEditXnoSchvalovatel.Funkcie = Nothing
        Me.BLookUpEditXnoSchvalovatel.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXnoSchvalovatel.Location = New System.Drawing.Point(375, 27)
        Me.BLookUpEditXnoSchvalovatel.Name = "BLookUpEditXnoSchvalovatel"
        Me.BLookUpEditXnoSchvalovatel.ParentObject = Nothing
        Me.BLookUpEditXnoSchvalovatel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSchvalovatel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoSchvalovatel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSchvalovatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoSchvalovatel.Properties.NullText = "-"
        Me.BLookUpEditXnoSchvalovatel.Size = New System.Drawing.Size(217, 20)
        Me.BLookUpEditXnoSchvalovatel.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSchvalovatel.TabIndex = 71
        Me.BLookUpEditXnoSchvalovatel.VypniEditTlacitka = False
        Me.BLookUpEditXnoSchvalovatel.VypniGridTlacitko = False
        Me.BLookUpEditXnoSchvalovatel.VypniTriBodkyTlacitka = False
        '
        'BEnumGridLookUpEditStavSchvalenia
        '
        Me.BEnumGridLookUpEditStavSchvalenia.EditValue = ""
        Me.BEnumGridLookUpEditStavSchvalenia.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditStavSchvalenia.Location = New System.Drawing.Point(137, 27)
        Me.BEnumGridLookUpEditStavSchvalenia.Name = "BEnumGridLookUpEditStavSchvalenia"
        Me.BEnumGridLookUpEditStavSchvalenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditStavSchvalenia.Properties.NullText = "-"
        Me.BEnumGridLookUpEditStavSchvalenia.Size = New System.Drawing.Size(157, 20)
        Me.BEnumGridLookUpEditStavSchvalenia.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditStavSchvalenia.TabIndex = 90
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupSchvalovanie})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(600, 163)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroupSchvalovanie
        '
        Me.LayoutControlGroupSchvalovanie.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LayoutControlGroupSchvalovanie.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroupSchvalovanie.CustomizationFormText = "Schvaľovanie"
        Me.LayoutControlGroupSchvalovanie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem14})
        Me.LayoutControlGroupSchvalovanie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupSchvalovanie.Name = "LayoutControlGroupSchvalovanie"
        Me.LayoutControlGroupSchvalovanie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupSchvalovanie.Size = New System.Drawing.Size(600, 163)
        Me.LayoutControlGroupSchvalovanie.Text = resources.GetString("LayoutControlGroupSchvalovanie.Text")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BEnumGridLookUpEditStavSchvalenia
        Me.LayoutControlItem1.CustomizationFormText = "Stav schválenia"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(296, 30)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLookUpEditXnoSchvalovatel
        Me.LayoutControlItem3.CustomizationFormText = "Schvaľovateľ"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(296, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(298, 30)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(66, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BMemoEditVyjadrenie
        Me.LayoutControlItem5.CustomizationFormText = "Vyjadrenie schvaľovateľa"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(594, 46)
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonNaSchvalenie
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonSchvalit
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(100, 106)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(100, 32)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonSchvalitAPosunut
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(200, 106)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButtonPresunut
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(315, 106)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(99, 32)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButtonOdmietnut
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(414, 106)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(99, 32)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(513, 106)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(81, 32)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BDateEditTerminDo
        Me.LayoutControlItem12.CustomizationFormText = "Termín do"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(296, 30)
        Me.LayoutControlItem12.Text = resources.GetString("LayoutControlItem12.Text")
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLookUpEditXnoSchvalovatelPresunute
        Me.LayoutControlItem14.CustomizationFormText = "Presunuté na"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(296, 30)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(298, 30)
        Me.LayoutControlItem14.Text = resources.GetString("LayoutControlItem14.Text")
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(124, 13)
        Me.LayoutControlItem14.TextToControlDistance = 5
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BEnumGridLookUpEditStavSchvalenia
        Me.LayoutControlItem35.CustomizationFormText = "Typ elekt. zariadenia"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem35.Text = resources.GetString("LayoutControlItem35.Text")
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem35.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoSchvalovatel
        Me.LayoutControlItem2.CustomizationFormText = "Vykonal"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BMemoEditVyjadrenie
        Me.LayoutControlItem4.CustomizationFormText = "Popis práce"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 187)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(469, 55)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LCPlanovanyTermin
        '
        Me.LCPlanovanyTermin.Control = Me.BDateEditTerminDo
        Me.LCPlanovanyTermin.CustomizationFormText = "Plánovaný termín"
        Me.LCPlanovanyTermin.Location = New System.Drawing.Point(0, 0)
        Me.LCPlanovanyTermin.Name = "LCPlanovanyTermin"
        Me.LCPlanovanyTermin.Size = New System.Drawing.Size(228, 30)
        Me.LCPlanovanyTermin.Text = resources.GetString("LCPlanovanyTermin.Text")
        Me.LCPlanovanyTermin.TextSize = New System.Drawing.Size(97, 13)
        Me.LCPlanovanyTermin.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLookUpEditXnoSchvalovatelPresunute
        Me.LayoutControlItem13.CustomizationFormText = "Vykonal"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem2"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(196, 30)
        Me.LayoutControlItem13.Text = resources.GetString("LayoutControlItem13.Text")
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'subFormSchvalovanie
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "subFormSchvalovanie"
        Me.Size = New System.Drawing.Size(600, 163)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoSchvalovatelPresunute.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditVyjadrenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSchvalovatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditStavSchvalenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupSchvalovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPlanovanyTermin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BEnumGridLookUpEditStavSchvalenia As ObneDor.Fw.Win.bEnumGridLookUpEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSchvalovatel As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditVyjadrenie As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupSchvalovanie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOdmietnut As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPresunut As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonSchvalitAPosunut As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonSchvalit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonNaSchvalenie As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditTerminDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCPlanovanyTermin As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSchvalovatelPresunute As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
End Class
