<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPrepocitatMzdu
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrepocitatMzdu))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPrepocitat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrepocitat)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(373, 74)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonPrepocitat
        '
        Me.BSimpleButtonPrepocitat.Image = CType(resources.GetObject("BSimpleButtonPrepocitat.Image"), System.Drawing.Image)
        Me.BSimpleButtonPrepocitat.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BSimpleButtonPrepocitat.Location = New System.Drawing.Point(191, 35)
        Me.BSimpleButtonPrepocitat.Name = "BSimpleButtonPrepocitat"
        Me.BSimpleButtonPrepocitat.Size = New System.Drawing.Size(84, 22)
        Me.BSimpleButtonPrepocitat.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPrepocitat.TabIndex = 94
        Me.BSimpleButtonPrepocitat.Text = resources.GetString("BSimpleButtonPrepocitat.Text")
        '
        'BDateEditDatumDo
        '
        Me.BDateEditDatumDo.EditValue = Nothing
        Me.BDateEditDatumDo.EnterMoveNextControl = True
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDo.Location = New System.Drawing.Point(242, 5)
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumDo.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumDo.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumDo.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumDo.Size = New System.Drawing.Size(126, 20)
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumDo.TabIndex = 68
        '
        'BDateEditDatumOd
        '
        Me.BDateEditDatumOd.EditValue = Nothing
        Me.BDateEditDatumOd.EnterMoveNextControl = True
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOd.Location = New System.Drawing.Point(56, 5)
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumOd.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatumOd.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumOd.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumOd.Size = New System.Drawing.Size(125, 20)
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumOd.TabIndex = 67
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(373, 74)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditDatumOd
        Me.LayoutControlItem2.CustomizationFormText = "Dátum od"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(186, 74)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatumDo
        Me.LayoutControlItem4.CustomizationFormText = "Dátum do"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(186, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(46, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonPrepocitat
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(186, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(94, 44)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatumOd
        Me.LayoutControlItem1.CustomizationFormText = "Dátum od"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatumDo
        Me.LayoutControlItem3.CustomizationFormText = "Dátum do"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(250, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem2"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(251, 30)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(46, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonPrepocitat
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(250, 265)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(251, 32)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(285, 35)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(83, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrusit.TabIndex = 8
        Me.BSimpleButtonZrusit.Text = resources.GetString("BSimpleButtonZrusit.Text")
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(531, 400)
        Me.LayoutControlItem7.Name = "LayoutControlItem4"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(178, 32)
        Me.LayoutControlItem7.Text = "LayoutControlItem4"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(280, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(93, 44)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'EditPrepocitatMzdu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(373, 74)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditPrepocitatMzdu"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatumOd As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDo As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPrepocitat As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
End Class
