Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakNevybObj
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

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
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPuVykaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridLookUpEditXno1 = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEdit1 = New ObneDor.Fw.Win.bDateEdit()
        Me.BRadioGroup1 = New ObneDor.Fw.Win.bRadioGroup()
        Me.BDateEdit2 = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCheckEditTlacitPoradieRiadku = New ObneDor.Fw.Win.bCheckEdit()
        Me.layTlacitPoradieRiadku = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPuVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitPoradieRiadku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTlacitPoradieRiadku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitPoradieRiadku)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXno1)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroup1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEdit2)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPuVykaz, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem1, Me.layTlacitPoradieRiadku})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 207)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(801, 264)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPuVykaz
        '
        Me.LayoutControlItemPuVykaz.Control = Me.BGridLookUpEditXno1
        Me.LayoutControlItemPuVykaz.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPuVykaz.Name = "LayoutControlItemPuVykaz"
        Me.LayoutControlItemPuVykaz.Size = New System.Drawing.Size(801, 34)
        Me.LayoutControlItemPuVykaz.Text = "Doklad"
        Me.LayoutControlItemPuVykaz.TextSize = New System.Drawing.Size(63, 16)
        '
        'BGridLookUpEditXno1
        '
        Me.BGridLookUpEditXno1.DetailMember = Nothing
        Me.BGridLookUpEditXno1.EditValue = "-"
        Me.BGridLookUpEditXno1.EditValueObject = Nothing
        Me.BGridLookUpEditXno1.EnterIndex = CType(0, Short)
        Me.BGridLookUpEditXno1.EnterStop = False
        Me.BGridLookUpEditXno1.Funkcie = Nothing
        Me.BGridLookUpEditXno1.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXno1.Location = New System.Drawing.Point(77, 6)
        Me.BGridLookUpEditXno1.Name = "BGridLookUpEditXno1"
        Me.BGridLookUpEditXno1.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXno1.NoUpAndDown = False
        Me.BGridLookUpEditXno1.ParentObject = Nothing
        Me.BGridLookUpEditXno1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXno1.Properties.NullText = "-"
        Me.BGridLookUpEditXno1.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXno1.Size = New System.Drawing.Size(717, 22)
        Me.BGridLookUpEditXno1.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXno1.TabIndex = 5
        Me.BGridLookUpEditXno1.VypniEditTlacitka = False
        Me.BGridLookUpEditXno1.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXno1.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BDateEdit1
        '
        Me.BDateEdit1.EditValue = Nothing
        Me.BDateEdit1.EnterIndex = CType(0, Short)
        Me.BDateEdit1.EnterStop = False
        Me.BDateEdit1.HodnotaAutomatickyPamatat = True
        Me.BDateEdit1.Location = New System.Drawing.Point(77, 143)
        Me.BDateEdit1.Name = "BDateEdit1"
        Me.BDateEdit1.NoUpAndDown = True
        Me.BDateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit1.Size = New System.Drawing.Size(316, 22)
        Me.BDateEdit1.StyleController = Me.BLayoutControl1
        Me.BDateEdit1.TabIndex = 7
        '
        'BRadioGroup1
        '
        Me.BRadioGroup1.HodnotaAutomatickyPamatat = True
        Me.BRadioGroup1.Location = New System.Drawing.Point(7, 40)
        Me.BRadioGroup1.Name = "BRadioGroup1"
        Me.BRadioGroup1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroup1.Properties.Columns = 1
        Me.BRadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Z aktuálneho dokladu"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Pre nastavenú firmu"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Pre firmu a prevádzku")})
        Me.BRadioGroup1.Size = New System.Drawing.Size(787, 91)
        Me.BRadioGroup1.StyleController = Me.BLayoutControl1
        Me.BRadioGroup1.TabIndex = 6
        '
        'BDateEdit2
        '
        Me.BDateEdit2.EditValue = Nothing
        Me.BDateEdit2.EnterIndex = CType(0, Short)
        Me.BDateEdit2.EnterStop = False
        Me.BDateEdit2.HodnotaAutomatickyPamatat = True
        Me.BDateEdit2.Location = New System.Drawing.Point(477, 143)
        Me.BDateEdit2.Name = "BDateEdit2"
        Me.BDateEdit2.NoUpAndDown = True
        Me.BDateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit2.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit2.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit2.Size = New System.Drawing.Size(317, 22)
        Me.BDateEdit2.StyleController = Me.BLayoutControl1
        Me.BDateEdit2.TabIndex = 8
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BRadioGroup1
        Me.BLayoutControlItem1.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(0, 103)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(80, 103)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(801, 103)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEdit1
        Me.BLayoutControlItem2.CustomizationFormText = "Od dátumu"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 137)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(400, 34)
        Me.BLayoutControlItem2.Text = "Od dátumu"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(63, 16)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEdit2
        Me.BLayoutControlItem3.CustomizationFormText = "po dátum"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(400, 137)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(401, 34)
        Me.BLayoutControlItem3.Text = "po dátum"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(63, 16)
        '
        'BCheckEditTlacitPoradieRiadku
        '
        Me.BCheckEditTlacitPoradieRiadku.EnterIndex = CType(0, Short)
        Me.BCheckEditTlacitPoradieRiadku.EnterStop = False
        Me.BCheckEditTlacitPoradieRiadku.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacitPoradieRiadku.Location = New System.Drawing.Point(7, 177)
        Me.BCheckEditTlacitPoradieRiadku.Name = "BCheckEditTlacitPoradieRiadku"
        Me.BCheckEditTlacitPoradieRiadku.Properties.Caption = "Tlačiť poradie riadku"
        Me.BCheckEditTlacitPoradieRiadku.Size = New System.Drawing.Size(787, 24)
        Me.BCheckEditTlacitPoradieRiadku.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacitPoradieRiadku.TabIndex = 9
        '
        'layTlacitPoradieRiadku
        '
        Me.layTlacitPoradieRiadku.Control = Me.BCheckEditTlacitPoradieRiadku
        Me.layTlacitPoradieRiadku.Location = New System.Drawing.Point(0, 171)
        Me.layTlacitPoradieRiadku.Name = "layTlacitPoradieRiadku"
        Me.layTlacitPoradieRiadku.Size = New System.Drawing.Size(801, 36)
        Me.layTlacitPoradieRiadku.Text = "Tlačiť poradie riadku"
        Me.layTlacitPoradieRiadku.TextSize = New System.Drawing.Size(0, 0)
        Me.layTlacitPoradieRiadku.TextVisible = False
        '
        'TlacakNevybObj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "TlacakNevybObj"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPuVykaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitPoradieRiadku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTlacitPoradieRiadku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BGridLookUpEditXno1 As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPuVykaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroup1 As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BDateEdit1 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEdit2 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditTlacitPoradieRiadku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layTlacitPoradieRiadku As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
