Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DodatocneVybavenieObj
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpSposobZliav = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpSposobOcenenia = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BRadioGroupSposobNapojenia = New ObneDor.Fw.Win.bRadioGroup()
        Me.ButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonNapojit = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlNapojit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutSposobNapojenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.VyberCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.VyberZlavy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpSposobZliav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpSposobOcenenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupSposobNapojenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlNapojit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSposobNapojenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VyberCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VyberZlavy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpSposobZliav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpSposobOcenenia)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupSposobNapojenia)
        Me.BLayoutControl1.Controls.Add(Me.ButtonZrusit)
        Me.BLayoutControl1.Controls.Add(Me.ButtonNapojit)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-972, 0, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(446, 157)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpSposobZliav
        '
        Me.BLookUpSposobZliav.DajLenPrezeranie = False
        Me.BLookUpSposobZliav.EditValueObject = Nothing
        Me.BLookUpSposobZliav.EnterIndex = 0
        Me.BLookUpSposobZliav.EnterStop = False
        Me.BLookUpSposobZliav.HodnotaAutomatickyPamatat = False
        Me.BLookUpSposobZliav.Location = New System.Drawing.Point(254, 89)
        Me.BLookUpSposobZliav.Name = "BLookUpSposobZliav"
        Me.BLookUpSposobZliav.NoCriteriaAutoHodnota = False
        Me.BLookUpSposobZliav.NoUpAndDown = True
        Me.BLookUpSposobZliav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpSposobZliav.Size = New System.Drawing.Size(180, 20)
        Me.BLookUpSposobZliav.StyleController = Me.BLayoutControl1
        Me.BLookUpSposobZliav.TabIndex = 8
        Me.BLookUpSposobZliav.VypniTriBodkyTlacitka = False
        '
        'BLookUpSposobOcenenia
        '
        Me.BLookUpSposobOcenenia.DajLenPrezeranie = False
        Me.BLookUpSposobOcenenia.EditValueObject = Nothing
        Me.BLookUpSposobOcenenia.EnterIndex = 0
        Me.BLookUpSposobOcenenia.EnterStop = False
        Me.BLookUpSposobOcenenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpSposobOcenenia.Location = New System.Drawing.Point(254, 65)
        Me.BLookUpSposobOcenenia.Name = "BLookUpSposobOcenenia"
        Me.BLookUpSposobOcenenia.NoCriteriaAutoHodnota = False
        Me.BLookUpSposobOcenenia.NoUpAndDown = True
        Me.BLookUpSposobOcenenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpSposobOcenenia.Size = New System.Drawing.Size(180, 20)
        Me.BLookUpSposobOcenenia.StyleController = Me.BLayoutControl1
        Me.BLookUpSposobOcenenia.TabIndex = 7
        Me.BLookUpSposobOcenenia.VypniTriBodkyTlacitka = False
        '
        'BRadioGroupSposobNapojenia
        '
        Me.BRadioGroupSposobNapojenia.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupSposobNapojenia.Location = New System.Drawing.Point(12, 12)
        Me.BRadioGroupSposobNapojenia.Name = "BRadioGroupSposobNapojenia"
        Me.BRadioGroupSposobNapojenia.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupSposobNapojenia.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupSposobNapojenia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupSposobNapojenia.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Pridať položky objednávok"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Napojiť položky objednávok na existujúce položky")})
        Me.BRadioGroupSposobNapojenia.Size = New System.Drawing.Size(422, 49)
        Me.BRadioGroupSposobNapojenia.StyleController = Me.BLayoutControl1
        Me.BRadioGroupSposobNapojenia.TabIndex = 4
        '
        'ButtonZrusit
        '
        Me.ButtonZrusit.EnterIndex = 0
        Me.ButtonZrusit.EnterMoveNextControl = False
        Me.ButtonZrusit.EnterStop = False
        Me.ButtonZrusit.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.ButtonZrusit.Location = New System.Drawing.Point(351, 123)
        Me.ButtonZrusit.Name = "ButtonZrusit"
        Me.ButtonZrusit.PaintDisabledAsEnabled = False
        Me.ButtonZrusit.Size = New System.Drawing.Size(83, 22)
        Me.ButtonZrusit.StyleController = Me.BLayoutControl1
        Me.ButtonZrusit.TabIndex = 6
        Me.ButtonZrusit.Text = "Zrušiť"
        '
        'ButtonNapojit
        '
        Me.ButtonNapojit.EnterIndex = 0
        Me.ButtonNapojit.EnterMoveNextControl = False
        Me.ButtonNapojit.EnterStop = False
        Me.ButtonNapojit.ImageOptions.Image = My.Resources.Resources.apply_16x161
        Me.ButtonNapojit.Location = New System.Drawing.Point(269, 123)
        Me.ButtonNapojit.Name = "ButtonNapojit"
        Me.ButtonNapojit.PaintDisabledAsEnabled = False
        Me.ButtonNapojit.Size = New System.Drawing.Size(78, 22)
        Me.ButtonNapojit.StyleController = Me.BLayoutControl1
        Me.ButtonNapojit.TabIndex = 5
        Me.ButtonNapojit.Text = "Napojiť"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlNapojit, Me.BLayoutControlZrusit, Me.LayoutSposobNapojenia, Me.EmptySpaceItem4, Me.BEmptySpaceItem1, Me.VyberCeny, Me.VyberZlavy, Me.BEmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(446, 157)
        Me.Root.TextVisible = False
        '
        'BLayoutControlNapojit
        '
        Me.BLayoutControlNapojit.Control = Me.ButtonNapojit
        Me.BLayoutControlNapojit.Location = New System.Drawing.Point(257, 111)
        Me.BLayoutControlNapojit.Name = "BLayoutControlNapojit"
        Me.BLayoutControlNapojit.Size = New System.Drawing.Size(82, 26)
        Me.BLayoutControlNapojit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlNapojit.TextVisible = False
        '
        'BLayoutControlZrusit
        '
        Me.BLayoutControlZrusit.Control = Me.ButtonZrusit
        Me.BLayoutControlZrusit.Location = New System.Drawing.Point(339, 111)
        Me.BLayoutControlZrusit.Name = "BLayoutControlZrusit"
        Me.BLayoutControlZrusit.Size = New System.Drawing.Size(87, 26)
        Me.BLayoutControlZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlZrusit.TextVisible = False
        '
        'LayoutSposobNapojenia
        '
        Me.LayoutSposobNapojenia.Control = Me.BRadioGroupSposobNapojenia
        Me.LayoutSposobNapojenia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutSposobNapojenia.Name = "LayoutSposobNapojenia"
        Me.LayoutSposobNapojenia.Size = New System.Drawing.Size(426, 53)
        Me.LayoutSposobNapojenia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutSposobNapojenia.TextVisible = False
        '
        'VyberCeny
        '
        Me.VyberCeny.Control = Me.BLookUpSposobOcenenia
        Me.VyberCeny.Location = New System.Drawing.Point(117, 53)
        Me.VyberCeny.MaxSize = New System.Drawing.Size(309, 24)
        Me.VyberCeny.MinSize = New System.Drawing.Size(309, 24)
        Me.VyberCeny.Name = "VyberCeny"
        Me.VyberCeny.Size = New System.Drawing.Size(309, 24)
        Me.VyberCeny.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.VyberCeny.Text = "Spôsob ocenenia položiek"
        Me.VyberCeny.TextSize = New System.Drawing.Size(122, 13)
        Me.VyberCeny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 111)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(257, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'VyberZlavy
        '
        Me.VyberZlavy.Control = Me.BLookUpSposobZliav
        Me.VyberZlavy.Location = New System.Drawing.Point(117, 77)
        Me.VyberZlavy.MaxSize = New System.Drawing.Size(309, 24)
        Me.VyberZlavy.MinSize = New System.Drawing.Size(309, 24)
        Me.VyberZlavy.Name = "VyberZlavy"
        Me.VyberZlavy.Size = New System.Drawing.Size(309, 24)
        Me.VyberZlavy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.VyberZlavy.Text = "Spôsob uplatnenia zliav"
        Me.VyberZlavy.TextSize = New System.Drawing.Size(122, 13)
        Me.VyberZlavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(117, 101)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(309, 10)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 53)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(117, 58)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'DodatocneVybavenieObj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(446, 157)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "DodatocneVybavenieObj"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Napojenie položiek objednávky na doklad"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpSposobZliav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpSposobOcenenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupSposobNapojenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlNapojit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSposobNapojenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VyberCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VyberZlavy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents ButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents ButtonNapojit As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlNapojit As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupSposobNapojenia As Fw.Win.bRadioGroup
    Friend WithEvents LayoutSposobNapojenia As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpSposobOcenenia As Fw.Win.bLookUpEdit
    Friend WithEvents VyberCeny As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpSposobZliav As Fw.Win.bLookUpEdit
    Friend WithEvents VyberZlavy As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem

End Class
End Namespace
