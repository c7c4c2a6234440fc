Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormZmenaPlatnosti
    Inherits ObneDor.Fw.Win.bXtraFormParam

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BImageComboBoxEditPlatnost = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditSpVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BRadioGroupFA = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutPlatnyOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayPlatnyDo = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditSpVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPlatnyOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayPlatnyDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPlatnost)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditSpVyberu)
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
        Me.BLayoutControl1.Size = New System.Drawing.Size(532, 229)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(344, 60)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        Me.BDateEditDo.Size = New System.Drawing.Size(176, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 23
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(89, 60)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        Me.BDateEditOd.Size = New System.Drawing.Size(174, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 22
        '
        'BImageComboBoxEditPlatnost
        '
        Me.BImageComboBoxEditPlatnost.EnterIndex = 0
        Me.BImageComboBoxEditPlatnost.EnterStop = False
        Me.BImageComboBoxEditPlatnost.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditPlatnost.Location = New System.Drawing.Point(89, 36)
        Me.BImageComboBoxEditPlatnost.Name = "BImageComboBoxEditPlatnost"
        Me.BImageComboBoxEditPlatnost.NoUpAndDown = True
        Me.BImageComboBoxEditPlatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPlatnost.Size = New System.Drawing.Size(431, 20)
        Me.BImageComboBoxEditPlatnost.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPlatnost.TabIndex = 21
        '
        'BImageComboBoxEditSpVyberu
        '
        Me.BImageComboBoxEditSpVyberu.EnterIndex = 0
        Me.BImageComboBoxEditSpVyberu.EnterStop = False
        Me.BImageComboBoxEditSpVyberu.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSpVyberu.Location = New System.Drawing.Point(89, 12)
        Me.BImageComboBoxEditSpVyberu.Name = "BImageComboBoxEditSpVyberu"
        Me.BImageComboBoxEditSpVyberu.NoUpAndDown = True
        Me.BImageComboBoxEditSpVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSpVyberu.Size = New System.Drawing.Size(431, 20)
        Me.BImageComboBoxEditSpVyberu.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditSpVyberu.TabIndex = 20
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
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(168, 195)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOK.TabIndex = 6
        Me.BSimpleButtonOK.Text = "Zmeniť"
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.CausesValidation = False
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(258, 195)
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
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem10, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.LayoutPlatnyOd, Me.LayPlatnyDo})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(532, 229)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(246, 183)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 183)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(156, 26)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(156, 183)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(336, 183)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(176, 26)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(512, 111)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditSpVyberu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(512, 24)
        Me.BLayoutControlItem1.Text = "Spôsob výberu"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(72, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BImageComboBoxEditPlatnost
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(512, 24)
        Me.BLayoutControlItem2.Text = "Platnosť"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayoutPlatnyOd
        '
        Me.LayoutPlatnyOd.Control = Me.BDateEditOd
        Me.LayoutPlatnyOd.Location = New System.Drawing.Point(0, 48)
        Me.LayoutPlatnyOd.Name = "LayoutPlatnyOd"
        Me.LayoutPlatnyOd.Size = New System.Drawing.Size(255, 24)
        Me.LayoutPlatnyOd.Text = "Začiatok"
        Me.LayoutPlatnyOd.TextSize = New System.Drawing.Size(72, 13)
        '
        'LayPlatnyDo
        '
        Me.LayPlatnyDo.Control = Me.BDateEditDo
        Me.LayPlatnyDo.Location = New System.Drawing.Point(255, 48)
        Me.LayPlatnyDo.Name = "LayPlatnyDo"
        Me.LayPlatnyDo.Size = New System.Drawing.Size(257, 24)
        Me.LayPlatnyDo.Text = "Koniec"
        Me.LayPlatnyDo.TextSize = New System.Drawing.Size(72, 13)
        '
        'FormZmenaPlatnosti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(532, 229)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(12)
        Me.Name = "FormZmenaPlatnosti"
        Me.Text = "Zmena platnosti cenníkov"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditSpVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPlatnyOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayPlatnyDo, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditSpVyberu As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPlatnost As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutPlatnyOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayPlatnyDo As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
