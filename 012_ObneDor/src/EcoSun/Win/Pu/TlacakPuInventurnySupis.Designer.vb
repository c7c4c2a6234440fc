Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPuInventurnySupis
    Inherits TlacakEcoSun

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
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SpaceOdDoObdobia = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutGroupObdobie = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxHS = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemUmiestnenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditUmiestnenie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutcontrolOsoby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboOsoby = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.DateEditDatumSupis = New DevExpress.XtraEditors.DateEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpaceOdDoObdobia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroupObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutcontrolOsoby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboOsoby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDatumSupis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDatumSupis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.DateEditDatumSupis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboOsoby)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditUmiestnenie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxHS)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1037, 254, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutGroupObdobie, Me.BLayoutControlItem6, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 239)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SpaceOdDoObdobia
        '
        Me.SpaceOdDoObdobia.AllowHotTrack = False
        Me.SpaceOdDoObdobia.Location = New System.Drawing.Point(312, 0)
        Me.SpaceOdDoObdobia.Name = "SpaceOdDoObdobia"
        Me.SpaceOdDoObdobia.Size = New System.Drawing.Size(283, 90)
        Me.SpaceOdDoObdobia.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutGroupObdobie
        '
        Me.LayoutGroupObdobie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemHS, Me.BLayoutControlItemUmiestnenie, Me.BLayoutcontrolOsoby, Me.SpaceOdDoObdobia})
        Me.LayoutGroupObdobie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutGroupObdobie.Name = "LayoutGroupObdobie"
        Me.LayoutGroupObdobie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutGroupObdobie.Size = New System.Drawing.Size(601, 114)
        Me.LayoutGroupObdobie.Text = "Obdobie:"
        '
        'BLayoutControlItemHS
        '
        Me.BLayoutControlItemHS.Control = Me.BCheckedComboBoxHS
        Me.BLayoutControlItemHS.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
        Me.BLayoutControlItemHS.Size = New System.Drawing.Size(312, 30)
        Me.BLayoutControlItemHS.Text = "Za vybrané HS"
        Me.BLayoutControlItemHS.TextLocation = DevExpress.Utils.Locations.Left
        Me.BLayoutControlItemHS.TextSize = New System.Drawing.Size(72, 13)
        '
        'BCheckedComboBoxHS
        '
        Me.BCheckedComboBoxHS.EnterMoveNextControl = True
        Me.BCheckedComboBoxHS.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxHS.Location = New System.Drawing.Point(85, 26)
        Me.BCheckedComboBoxHS.Name = "BCheckedComboBoxHS"
        Me.BCheckedComboBoxHS.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxHS.NoUpAndDown = False
        Me.BCheckedComboBoxHS.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxHS.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxHS.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxHS.Properties.NullValuePrompt = "Všetky HS"
        Me.BCheckedComboBoxHS.Size = New System.Drawing.Size(225, 20)
        Me.BCheckedComboBoxHS.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxHS.TabIndex = 18
        '
        'BLayoutControlItemUmiestnenie
        '
        Me.BLayoutControlItemUmiestnenie.ContentVertAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLayoutControlItemUmiestnenie.Control = Me.BCheckedComboBoxEditUmiestnenie
        Me.BLayoutControlItemUmiestnenie.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemUmiestnenie.Name = "BLayoutControlItemUmiestnenie"
        Me.BLayoutControlItemUmiestnenie.Size = New System.Drawing.Size(312, 30)
        Me.BLayoutControlItemUmiestnenie.Text = "Za umiestnenie"
        Me.BLayoutControlItemUmiestnenie.TextSize = New System.Drawing.Size(72, 13)
        '
        'BCheckedComboBoxEditUmiestnenie
        '
        Me.BCheckedComboBoxEditUmiestnenie.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditUmiestnenie.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditUmiestnenie.Location = New System.Drawing.Point(85, 56)
        Me.BCheckedComboBoxEditUmiestnenie.Name = "BCheckedComboBoxEditUmiestnenie"
        Me.BCheckedComboBoxEditUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditUmiestnenie.NoUpAndDown = False
        Me.BCheckedComboBoxEditUmiestnenie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditUmiestnenie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditUmiestnenie.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditUmiestnenie.Properties.NullValuePrompt = "Všetky umiestnenia"
        Me.BCheckedComboBoxEditUmiestnenie.Size = New System.Drawing.Size(225, 20)
        Me.BCheckedComboBoxEditUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditUmiestnenie.TabIndex = 19
        '
        'BLayoutcontrolOsoby
        '
        Me.BLayoutcontrolOsoby.Control = Me.BCheckedComboOsoby
        Me.BLayoutcontrolOsoby.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutcontrolOsoby.Name = "BLayoutcontrolOsoby"
        Me.BLayoutcontrolOsoby.Size = New System.Drawing.Size(312, 30)
        Me.BLayoutcontrolOsoby.Text = "Za osoby"
        Me.BLayoutcontrolOsoby.TextSize = New System.Drawing.Size(72, 13)
        '
        'BCheckedComboOsoby
        '
        Me.BCheckedComboOsoby.EnterMoveNextControl = True
        Me.BCheckedComboOsoby.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboOsoby.Location = New System.Drawing.Point(85, 86)
        Me.BCheckedComboOsoby.Name = "BCheckedComboOsoby"
        Me.BCheckedComboOsoby.NoCriteriaAutoHodnota = False
        Me.BCheckedComboOsoby.NoUpAndDown = False
        Me.BCheckedComboOsoby.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboOsoby.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboOsoby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboOsoby.Properties.IncrementalSearch = True
        Me.BCheckedComboOsoby.Properties.NullValuePrompt = "Všetky osoby"
        Me.BCheckedComboOsoby.Size = New System.Drawing.Size(225, 20)
        Me.BCheckedComboOsoby.StyleController = Me.BLayoutControl1
        Me.BCheckedComboOsoby.TabIndex = 24
        '
        'DateEditDatumSupis
        '
        Me.DateEditDatumSupis.EditValue = Nothing
        Me.DateEditDatumSupis.Location = New System.Drawing.Point(82, 119)
        Me.DateEditDatumSupis.Name = "DateEditDatumSupis"
        Me.DateEditDatumSupis.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DateEditDatumSupis.Properties.Appearance.Options.UseFont = True
        Me.DateEditDatumSupis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditDatumSupis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditDatumSupis.Size = New System.Drawing.Size(228, 20)
        Me.DateEditDatumSupis.StyleController = Me.BLayoutControl1
        Me.DateEditDatumSupis.TabIndex = 25
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckedComboOsoby
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(114, 60)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(199, 30)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.DateEditDatumSupis
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 114)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(315, 30)
        Me.BLayoutControlItem6.Text = "K dátumu"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(72, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(315, 114)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(286, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakPuInventurnySupis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakPuInventurnySupis"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpaceOdDoObdobia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroupObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUmiestnenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditUmiestnenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutcontrolOsoby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboOsoby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDatumSupis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDatumSupis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SpaceOdDoObdobia As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutGroupObdobie As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckedComboBoxHS As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemHS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditUmiestnenie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemUmiestnenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboOsoby As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutcontrolOsoby As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents DateEditDatumSupis As DevExpress.XtraEditors.DateEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
