Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakHistoriaCien
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.LayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BRadioGroupVyber = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupVyber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVyber)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(427, 501, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.LayoutControlItemSklad, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.BLayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.Location = New System.Drawing.Point(35, 50)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(124, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 4
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditOd
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 45)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(164, 30)
        Me.BLayoutControlItem1.Text = "Od"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(25, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 105)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 278)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.Location = New System.Drawing.Point(199, 50)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(114, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditDo
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(164, 45)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(154, 30)
        Me.BLayoutControlItem2.Text = "Do"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(25, 13)
        '
        'BLookUpEditXpcSklad
        '
        Me.BLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad.EnterIndex = 0
        Me.BLookUpEditXpcSklad.EnterStop = False
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcSklad.Location = New System.Drawing.Point(35, 80)
        Me.BLookUpEditXpcSklad.Name = "BLookUpEditXpcSklad"
        Me.BLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad.NoUpAndDown = True
        Me.BLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcSklad.Size = New System.Drawing.Size(278, 20)
        Me.BLookUpEditXpcSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad.TabIndex = 4
        Me.BLookUpEditXpcSklad.VypniTriBodkyTlacitka = True
        '
        'LayoutControlItemSklad
        '
        Me.LayoutControlItemSklad.Control = Me.BLookUpEditXpcSklad
        Me.LayoutControlItemSklad.CustomizationFormText = "Sklad"
        Me.LayoutControlItemSklad.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItemSklad.Name = "LayoutControlItemSklad"
        Me.LayoutControlItemSklad.Size = New System.Drawing.Size(318, 30)
        Me.LayoutControlItemSklad.Text = "Sklad"
        Me.LayoutControlItemSklad.TextSize = New System.Drawing.Size(25, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(318, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(283, 95)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BRadioGroupVyber
        '
        Me.BRadioGroupVyber.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupVyber.Location = New System.Drawing.Point(5, 15)
        Me.BRadioGroupVyber.Name = "BRadioGroupVyber"
        Me.BRadioGroupVyber.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVyber.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVyber.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVyber.Size = New System.Drawing.Size(308, 25)
        Me.BRadioGroupVyber.StyleController = Me.BLayoutControl1
        Me.BRadioGroupVyber.TabIndex = 7
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BRadioGroupVyber
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 10)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(318, 35)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(601, 10)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakHistoriaCien
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.Name = "TlacakHistoriaCien"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupVyber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BDateEditDo As Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcSklad As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemSklad As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupVyber As Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem

End Class
End Namespace
