<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakOopp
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
        Me.BCheckedComboBoxEditOsoba = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemOsoba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxPracProstriedok = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlIPracProstriedok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditOsoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOsoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxPracProstriedok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlIPracProstriedok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxPracProstriedok)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditOsoba)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(907, 184, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemOsoba, Me.BLayoutControlIPracProstriedok, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 323)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckedComboBoxEditOsoba
        '
        Me.BCheckedComboBoxEditOsoba.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditOsoba.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditOsoba.Location = New System.Drawing.Point(112, 5)
        Me.BCheckedComboBoxEditOsoba.Name = "BCheckedComboBoxEditOsoba"
        Me.BCheckedComboBoxEditOsoba.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditOsoba.NoUpAndDown = False
        Me.BCheckedComboBoxEditOsoba.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditOsoba.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCheckedComboBoxEditOsoba.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditOsoba.Size = New System.Drawing.Size(193, 20)
        Me.BCheckedComboBoxEditOsoba.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditOsoba.TabIndex = 5
        '
        'BLayoutControlItemOsoba
        '
        Me.BLayoutControlItemOsoba.Control = Me.BCheckedComboBoxEditOsoba
        Me.BLayoutControlItemOsoba.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemOsoba.Name = "BLayoutControlItemOsoba"
        Me.BLayoutControlItemOsoba.Size = New System.Drawing.Size(310, 30)
        Me.BLayoutControlItemOsoba.Text = "Osoba"
        Me.BLayoutControlItemOsoba.TextSize = New System.Drawing.Size(102, 13)
        '
        'BCheckedComboBoxPracProstriedok
        '
        Me.BCheckedComboBoxPracProstriedok.EnterMoveNextControl = True
        Me.BCheckedComboBoxPracProstriedok.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxPracProstriedok.Location = New System.Drawing.Point(112, 35)
        Me.BCheckedComboBoxPracProstriedok.Name = "BCheckedComboBoxPracProstriedok"
        Me.BCheckedComboBoxPracProstriedok.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxPracProstriedok.NoUpAndDown = False
        Me.BCheckedComboBoxPracProstriedok.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxPracProstriedok.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxPracProstriedok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCheckedComboBoxPracProstriedok.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxPracProstriedok.Size = New System.Drawing.Size(193, 20)
        Me.BCheckedComboBoxPracProstriedok.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxPracProstriedok.TabIndex = 6
        '
        'BLayoutControlIPracProstriedok
        '
        Me.BLayoutControlIPracProstriedok.Control = Me.BCheckedComboBoxPracProstriedok
        Me.BLayoutControlIPracProstriedok.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlIPracProstriedok.Name = "BLayoutControlIPracProstriedok"
        Me.BLayoutControlIPracProstriedok.Size = New System.Drawing.Size(310, 30)
        Me.BLayoutControlIPracProstriedok.Text = "Pracovný Prostriedok"
        Me.BLayoutControlIPracProstriedok.TextSize = New System.Drawing.Size(102, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(310, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(291, 60)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakOopp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakOopp"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditOsoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOsoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxPracProstriedok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlIPracProstriedok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditOsoba As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemOsoba As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxPracProstriedok As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlIPracProstriedok As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
