Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSmennost
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditSmennost = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemSmennost = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditSmennost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSmennost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 143)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(443, 44)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditSmennost)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(443, 112)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BImageComboBoxEditSmennost
        '
        Me.BImageComboBoxEditSmennost.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditSmennost.Location = New System.Drawing.Point(59, 5)
        Me.BImageComboBoxEditSmennost.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditSmennost.Name = "BImageComboBoxEditSmennost"
        Me.BImageComboBoxEditSmennost.NoUpAndDown = True
        Me.BImageComboBoxEditSmennost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditSmennost.Size = New System.Drawing.Size(162, 20)
        Me.BImageComboBoxEditSmennost.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditSmennost.TabIndex = 6
        '
        'BDateEditDatumDo
        '
        Me.BDateEditDatumDo.EditValue = Nothing
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDo.Location = New System.Drawing.Point(59, 65)
        Me.BDateEditDatumDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumDo.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Size = New System.Drawing.Size(162, 20)
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumDo.TabIndex = 5
        '
        'BDateEditDatumOd
        '
        Me.BDateEditDatumOd.EditValue = Nothing
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOd.Location = New System.Drawing.Point(59, 35)
        Me.BDateEditDatumOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumOd.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Size = New System.Drawing.Size(162, 20)
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
        Me.BDateEditDatumOd.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(443, 112)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDatumDo, Me.LayoutControlItemDatumOd, Me.EmptySpaceItem1, Me.LayoutControlItemSmennost})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(443, 112)
        '
        'LayoutControlItemDatumDo
        '
        Me.LayoutControlItemDatumDo.Control = Me.BDateEditDatumDo
        Me.LayoutControlItemDatumDo.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemDatumDo.MaxSize = New System.Drawing.Size(226, 30)
        Me.LayoutControlItemDatumDo.MinSize = New System.Drawing.Size(226, 30)
        Me.LayoutControlItemDatumDo.Name = "LayoutControlItemDatumDo"
        Me.LayoutControlItemDatumDo.Size = New System.Drawing.Size(226, 52)
        Me.LayoutControlItemDatumDo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDatumDo.Text = "Dátum do"
        Me.LayoutControlItemDatumDo.TextSize = New System.Drawing.Size(49, 13)
        '
        'LayoutControlItemDatumOd
        '
        Me.LayoutControlItemDatumOd.Control = Me.BDateEditDatumOd
        Me.LayoutControlItemDatumOd.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemDatumOd.MaxSize = New System.Drawing.Size(226, 30)
        Me.LayoutControlItemDatumOd.MinSize = New System.Drawing.Size(226, 30)
        Me.LayoutControlItemDatumOd.Name = "LayoutControlItemDatumOd"
        Me.LayoutControlItemDatumOd.Size = New System.Drawing.Size(226, 30)
        Me.LayoutControlItemDatumOd.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemDatumOd.Text = "Dátum od"
        Me.LayoutControlItemDatumOd.TextSize = New System.Drawing.Size(49, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(226, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(217, 112)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemSmennost
        '
        Me.LayoutControlItemSmennost.Control = Me.BImageComboBoxEditSmennost
        Me.LayoutControlItemSmennost.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemSmennost.Name = "LayoutControlItemSmennost"
        Me.LayoutControlItemSmennost.Size = New System.Drawing.Size(226, 30)
        Me.LayoutControlItemSmennost.Text = "Smennosť"
        Me.LayoutControlItemSmennost.TextSize = New System.Drawing.Size(49, 13)
        '
        'EditSmennost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 187)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSmennost"
        Me.Text = "Smennosť"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditSmennost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSmennost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditSmennost As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemSmennost As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
