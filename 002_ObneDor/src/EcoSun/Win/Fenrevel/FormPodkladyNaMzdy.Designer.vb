Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPodkladyNaMzdy
    Inherits ObneDor.Fw.Win.bXtraFormParam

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNovyVypocet = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditUhradyDoDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditUhradyOdDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPolozkyDoDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPolozkyOdDatumu = New ObneDor.Fw.Win.bDateEdit()
        Me.BRadioGroupFA = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPolozkyOdDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPolozkyDoDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUhradyOdDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUhradyDoDatumu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNovyVypocet = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNovyVypocet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUhradyDoDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUhradyDoDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUhradyOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditUhradyOdDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPolozkyDoDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPolozkyDoDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPolozkyOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPolozkyOdDatumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPolozkyOdDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPolozkyDoDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUhradyOdDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUhradyDoDatumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNovyVypocet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNovyVypocet)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditUhradyDoDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditUhradyOdDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPolozkyDoDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPolozkyOdDatumu)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupFA)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(718, 590, 298, 395)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(455, 119)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditNovyVypocet
        '
        Me.BCheckEditNovyVypocet.EnterIndex = 0
        Me.BCheckEditNovyVypocet.EnterStop = False
        Me.BCheckEditNovyVypocet.HodnotaAutomatickyPamatat = True
        Me.BCheckEditNovyVypocet.Location = New System.Drawing.Point(12, 60)
        Me.BCheckEditNovyVypocet.Name = "BCheckEditNovyVypocet"
        Me.BCheckEditNovyVypocet.Properties.Caption = "Nový výpočet"
        Me.BCheckEditNovyVypocet.Size = New System.Drawing.Size(90, 20)
        Me.BCheckEditNovyVypocet.StyleController = Me.BLayoutControl1
        Me.BCheckEditNovyVypocet.TabIndex = 24
        '
        'BDateEditUhradyDoDatumu
        '
        Me.BDateEditUhradyDoDatumu.EditValue = Nothing
        Me.BDateEditUhradyDoDatumu.EnterIndex = 0
        Me.BDateEditUhradyDoDatumu.EnterStop = False
        Me.BDateEditUhradyDoDatumu.HodnotaAutomatickyPamatat = True
        Me.BDateEditUhradyDoDatumu.Location = New System.Drawing.Point(326, 36)
        Me.BDateEditUhradyDoDatumu.Name = "BDateEditUhradyDoDatumu"
        Me.BDateEditUhradyDoDatumu.NoUpAndDown = True
        Me.BDateEditUhradyDoDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditUhradyDoDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditUhradyDoDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditUhradyDoDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditUhradyDoDatumu.Size = New System.Drawing.Size(117, 20)
        Me.BDateEditUhradyDoDatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditUhradyDoDatumu.TabIndex = 23
        '
        'BDateEditUhradyOdDatumu
        '
        Me.BDateEditUhradyOdDatumu.EditValue = Nothing
        Me.BDateEditUhradyOdDatumu.EnterIndex = 0
        Me.BDateEditUhradyOdDatumu.EnterStop = False
        Me.BDateEditUhradyOdDatumu.HodnotaAutomatickyPamatat = True
        Me.BDateEditUhradyOdDatumu.Location = New System.Drawing.Point(109, 36)
        Me.BDateEditUhradyOdDatumu.Name = "BDateEditUhradyOdDatumu"
        Me.BDateEditUhradyOdDatumu.NoUpAndDown = True
        Me.BDateEditUhradyOdDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditUhradyOdDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditUhradyOdDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditUhradyOdDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditUhradyOdDatumu.Size = New System.Drawing.Size(116, 20)
        Me.BDateEditUhradyOdDatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditUhradyOdDatumu.TabIndex = 22
        '
        'BDateEditPolozkyDoDatumu
        '
        Me.BDateEditPolozkyDoDatumu.EditValue = Nothing
        Me.BDateEditPolozkyDoDatumu.EnterIndex = 0
        Me.BDateEditPolozkyDoDatumu.EnterStop = False
        Me.BDateEditPolozkyDoDatumu.HodnotaAutomatickyPamatat = True
        Me.BDateEditPolozkyDoDatumu.Location = New System.Drawing.Point(326, 12)
        Me.BDateEditPolozkyDoDatumu.Name = "BDateEditPolozkyDoDatumu"
        Me.BDateEditPolozkyDoDatumu.NoUpAndDown = True
        Me.BDateEditPolozkyDoDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPolozkyDoDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPolozkyDoDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPolozkyDoDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPolozkyDoDatumu.Size = New System.Drawing.Size(117, 20)
        Me.BDateEditPolozkyDoDatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditPolozkyDoDatumu.TabIndex = 21
        '
        'BDateEditPolozkyOdDatumu
        '
        Me.BDateEditPolozkyOdDatumu.EditValue = Nothing
        Me.BDateEditPolozkyOdDatumu.EnterIndex = 0
        Me.BDateEditPolozkyOdDatumu.EnterStop = False
        Me.BDateEditPolozkyOdDatumu.HodnotaAutomatickyPamatat = True
        Me.BDateEditPolozkyOdDatumu.Location = New System.Drawing.Point(109, 12)
        Me.BDateEditPolozkyOdDatumu.Name = "BDateEditPolozkyOdDatumu"
        Me.BDateEditPolozkyOdDatumu.NoUpAndDown = True
        Me.BDateEditPolozkyOdDatumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPolozkyOdDatumu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPolozkyOdDatumu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPolozkyOdDatumu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPolozkyOdDatumu.Size = New System.Drawing.Size(116, 20)
        Me.BDateEditPolozkyOdDatumu.StyleController = Me.BLayoutControl1
        Me.BDateEditPolozkyOdDatumu.TabIndex = 20
        '
        'BRadioGroupFA
        '
        Me.BRadioGroupFA.Enabled = False
        Me.BRadioGroupFA.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupFA.Location = New System.Drawing.Point(131, 26)
        Me.BRadioGroupFA.Name = "BRadioGroupFA"
        Me.BRadioGroupFA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupFA.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFA.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Položkovitý účt.doklad"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Hromadný účt.doklad")})
        Me.BRadioGroupFA.Size = New System.Drawing.Size(166, 48)
        Me.BRadioGroupFA.StyleController = Me.BLayoutControl1
        Me.BRadioGroupFA.TabIndex = 19
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(267, 84)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOK.TabIndex = 6
        Me.BSimpleButtonOK.Text = "OK"
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.CausesValidation = False
        Me.BSimpleButtonZrus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(357, 84)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 7
        Me.BSimpleButtonZrus.Text = "Zrušiť"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupFA
        Me.LayoutControlItem4.Location = New System.Drawing.Point(123, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(176, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(176, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(176, 58)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.LayoutControlItem2, Me.EmptySpaceItem10, Me.BLayoutControlItemPolozkyOdDatumu, Me.BLayoutControlItemPolozkyDoDatumu, Me.BLayoutControlItemUhradyOdDatumu, Me.BLayoutControlItemUhradyDoDatumu, Me.BLayoutControlItemNovyVypocet})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(455, 119)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(345, 72)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(90, 27)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(255, 27)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(255, 72)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(90, 27)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(94, 48)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(341, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPolozkyOdDatumu
        '
        Me.BLayoutControlItemPolozkyOdDatumu.Control = Me.BDateEditPolozkyOdDatumu
        Me.BLayoutControlItemPolozkyOdDatumu.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPolozkyOdDatumu.Name = "BLayoutControlItemPolozkyOdDatumu"
        Me.BLayoutControlItemPolozkyOdDatumu.Size = New System.Drawing.Size(217, 24)
        Me.BLayoutControlItemPolozkyOdDatumu.Text = "Doklady od dátumu"
        Me.BLayoutControlItemPolozkyOdDatumu.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItemPolozkyDoDatumu
        '
        Me.BLayoutControlItemPolozkyDoDatumu.Control = Me.BDateEditPolozkyDoDatumu
        Me.BLayoutControlItemPolozkyDoDatumu.Location = New System.Drawing.Point(217, 0)
        Me.BLayoutControlItemPolozkyDoDatumu.Name = "BLayoutControlItemPolozkyDoDatumu"
        Me.BLayoutControlItemPolozkyDoDatumu.Size = New System.Drawing.Size(218, 24)
        Me.BLayoutControlItemPolozkyDoDatumu.Text = "do dátumu"
        Me.BLayoutControlItemPolozkyDoDatumu.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItemUhradyOdDatumu
        '
        Me.BLayoutControlItemUhradyOdDatumu.Control = Me.BDateEditUhradyOdDatumu
        Me.BLayoutControlItemUhradyOdDatumu.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemUhradyOdDatumu.Name = "BLayoutControlItemUhradyOdDatumu"
        Me.BLayoutControlItemUhradyOdDatumu.Size = New System.Drawing.Size(217, 24)
        Me.BLayoutControlItemUhradyOdDatumu.Text = "Úhrady od dátumu"
        Me.BLayoutControlItemUhradyOdDatumu.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItemUhradyDoDatumu
        '
        Me.BLayoutControlItemUhradyDoDatumu.Control = Me.BDateEditUhradyDoDatumu
        Me.BLayoutControlItemUhradyDoDatumu.Location = New System.Drawing.Point(217, 24)
        Me.BLayoutControlItemUhradyDoDatumu.Name = "BLayoutControlItemUhradyDoDatumu"
        Me.BLayoutControlItemUhradyDoDatumu.Size = New System.Drawing.Size(218, 24)
        Me.BLayoutControlItemUhradyDoDatumu.Text = "do dátumu"
        Me.BLayoutControlItemUhradyDoDatumu.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItemNovyVypocet
        '
        Me.BLayoutControlItemNovyVypocet.Control = Me.BCheckEditNovyVypocet
        Me.BLayoutControlItemNovyVypocet.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemNovyVypocet.Name = "BLayoutControlItemNovyVypocet"
        Me.BLayoutControlItemNovyVypocet.Size = New System.Drawing.Size(94, 24)
        Me.BLayoutControlItemNovyVypocet.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemNovyVypocet.TextVisible = False
        '
        'FormPodkladyNaMzdy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(455, 119)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(12)
        Me.Name = "FormPodkladyNaMzdy"
        Me.Text = "Podklady na mzdy"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNovyVypocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUhradyDoDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUhradyDoDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUhradyOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditUhradyOdDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPolozkyDoDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPolozkyDoDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPolozkyOdDatumu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPolozkyOdDatumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPolozkyOdDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPolozkyDoDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUhradyOdDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUhradyDoDatumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNovyVypocet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupFA As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditPolozkyDoDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPolozkyOdDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemPolozkyOdDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPolozkyDoDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditUhradyDoDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditUhradyOdDatumu As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemUhradyOdDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemUhradyDoDatumu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNovyVypocet As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNovyVypocet As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
