Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormSpravaPLU
    Inherits ObneDor.Fw.Win.bXtraFormParam

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditRozsah = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonClose = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVynuluj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGeneruj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelControlPozn = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditStartValue = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupSposobGener = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemRadioG = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemTXT = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemInfoLabel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditStartValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupSposobGener.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRadioG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTXT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemInfoLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditRozsah)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonClose)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonVynuluj)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGeneruj)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlPozn)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditStartValue)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupSposobGener)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1259, 193, 450, 400)
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(581, 190)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BImageComboBoxEditRozsah
        '
        Me.BImageComboBoxEditRozsah.EnterIndex = 0
        Me.BImageComboBoxEditRozsah.EnterStop = False
        Me.BImageComboBoxEditRozsah.HodnotaAutomatickyPamatat = True
        Me.BImageComboBoxEditRozsah.Location = New System.Drawing.Point(52, 22)
        Me.BImageComboBoxEditRozsah.Name = "BImageComboBoxEditRozsah"
        Me.BImageComboBoxEditRozsah.NoUpAndDown = True
        Me.BImageComboBoxEditRozsah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditRozsah.Size = New System.Drawing.Size(151, 20)
        Me.BImageComboBoxEditRozsah.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditRozsah.TabIndex = 10
        '
        'BSimpleButtonClose
        '
        Me.BSimpleButtonClose.EnterIndex = 0
        Me.BSimpleButtonClose.EnterMoveNextControl = False
        Me.BSimpleButtonClose.EnterStop = False
        Me.BSimpleButtonClose.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonClose.Location = New System.Drawing.Point(475, 156)
        Me.BSimpleButtonClose.Name = "BSimpleButtonClose"
        Me.BSimpleButtonClose.PaintDisabledAsEnabled = False
        Me.BSimpleButtonClose.Size = New System.Drawing.Size(94, 22)
        Me.BSimpleButtonClose.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonClose.TabIndex = 9
        Me.BSimpleButtonClose.Text = "Zatvoriť"
        '
        'BSimpleButtonVynuluj
        '
        Me.BSimpleButtonVynuluj.EnterIndex = 0
        Me.BSimpleButtonVynuluj.EnterMoveNextControl = False
        Me.BSimpleButtonVynuluj.EnterStop = False
        Me.BSimpleButtonVynuluj.ImageOptions.Image = My.Resources.Resources.plu_rem
        Me.BSimpleButtonVynuluj.Location = New System.Drawing.Point(328, 156)
        Me.BSimpleButtonVynuluj.Name = "BSimpleButtonVynuluj"
        Me.BSimpleButtonVynuluj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVynuluj.Size = New System.Drawing.Size(143, 22)
        Me.BSimpleButtonVynuluj.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonVynuluj.TabIndex = 8
        Me.BSimpleButtonVynuluj.Text = "Vynulovať PLU"
        '
        'BSimpleButtonGeneruj
        '
        Me.BSimpleButtonGeneruj.EnterIndex = 0
        Me.BSimpleButtonGeneruj.EnterMoveNextControl = False
        Me.BSimpleButtonGeneruj.EnterStop = False
        Me.BSimpleButtonGeneruj.ImageOptions.Image = My.Resources.Resources.plu_gen
        Me.BSimpleButtonGeneruj.Location = New System.Drawing.Point(182, 156)
        Me.BSimpleButtonGeneruj.Name = "BSimpleButtonGeneruj"
        Me.BSimpleButtonGeneruj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGeneruj.Size = New System.Drawing.Size(142, 22)
        Me.BSimpleButtonGeneruj.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonGeneruj.TabIndex = 7
        Me.BSimpleButtonGeneruj.Text = "Generovať PLU"
        '
        'BLabelControlPozn
        '
        Me.BLabelControlPozn.Appearance.Options.UseTextOptions = True
        Me.BLabelControlPozn.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLabelControlPozn.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelControlPozn.FontAutoSize = False
        Me.BLabelControlPozn.Location = New System.Drawing.Point(12, 129)
        Me.BLabelControlPozn.Name = "BLabelControlPozn"
        Me.BLabelControlPozn.Size = New System.Drawing.Size(557, 13)
        Me.BLabelControlPozn.StyleController = Me.BLayoutControl1
        Me.BLabelControlPozn.TabIndex = 6
        Me.BLabelControlPozn.Text = "(Akceptované budú iba numerické hodnoty, karty s inou hodnotou č. tovaru budú ign" &
    "orované)"
        '
        'BTextEditStartValue
        '
        Me.BTextEditStartValue.EnterIndex = 0
        Me.BTextEditStartValue.EnterStop = False
        Me.BTextEditStartValue.HodnotaAutomatickyPamatat = False
        Me.BTextEditStartValue.Location = New System.Drawing.Point(129, 91)
        Me.BTextEditStartValue.Name = "BTextEditStartValue"
        Me.BTextEditStartValue.NoUpAndDown = True
        Me.BTextEditStartValue.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditStartValue.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditStartValue.Properties.Mask.EditMask = "[1-9][0-9]*"
        Me.BTextEditStartValue.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.BTextEditStartValue.Properties.MaxLength = 4
        Me.BTextEditStartValue.Properties.NullText = "1"
        Me.BTextEditStartValue.ReadOnlyKeepNormalColors = True
        Me.BTextEditStartValue.Size = New System.Drawing.Size(74, 20)
        Me.BTextEditStartValue.StyleController = Me.BLayoutControl1
        Me.BTextEditStartValue.TabIndex = 5
        '
        'BRadioGroupSposobGener
        '
        Me.BRadioGroupSposobGener.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupSposobGener.Location = New System.Drawing.Point(12, 79)
        Me.BRadioGroupSposobGener.Name = "BRadioGroupSposobGener"
        Me.BRadioGroupSposobGener.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupSposobGener.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupSposobGener.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupSposobGener.Properties.Columns = 1
        Me.BRadioGroupSposobGener.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Poradové číslo od"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Číslo tovaru")})
        Me.BRadioGroupSposobGener.Size = New System.Drawing.Size(113, 46)
        Me.BRadioGroupSposobGener.StyleController = Me.BLayoutControl1
        Me.BRadioGroupSposobGener.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemRadioG, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItemTXT, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItemInfoLabel, Me.EmptySpaceItem5, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem9})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(581, 190)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemRadioG
        '
        Me.LayoutControlItemRadioG.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.LayoutControlItemRadioG.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItemRadioG.Control = Me.BRadioGroupSposobGener
        Me.LayoutControlItemRadioG.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItemRadioG.MaxSize = New System.Drawing.Size(0, 94)
        Me.LayoutControlItemRadioG.MinSize = New System.Drawing.Size(50, 50)
        Me.LayoutControlItemRadioG.Name = "LayoutControlItemRadioG"
        Me.LayoutControlItemRadioG.Size = New System.Drawing.Size(117, 63)
        Me.LayoutControlItemRadioG.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemRadioG.Text = "Do PLU generovať:"
        Me.LayoutControlItemRadioG.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemRadioG.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItemRadioG.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItemRadioG.TextToControlDistance = 0
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 134)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(561, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(117, 54)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 25)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 21)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(444, 25)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemTXT
        '
        Me.LayoutControlItemTXT.Control = Me.BTextEditStartValue
        Me.LayoutControlItemTXT.Location = New System.Drawing.Point(117, 79)
        Me.LayoutControlItemTXT.Name = "LayoutControlItemTXT"
        Me.LayoutControlItemTXT.Size = New System.Drawing.Size(78, 24)
        Me.LayoutControlItemTXT.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTXT.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(117, 103)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(444, 14)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(195, 79)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(366, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemInfoLabel
        '
        Me.LayoutControlItemInfoLabel.Control = Me.BLabelControlPozn
        Me.LayoutControlItemInfoLabel.Location = New System.Drawing.Point(0, 117)
        Me.LayoutControlItemInfoLabel.Name = "LayoutControlItemInfoLabel"
        Me.LayoutControlItemInfoLabel.Size = New System.Drawing.Size(561, 17)
        Me.LayoutControlItemInfoLabel.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemInfoLabel.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 144)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 26)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(170, 26)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonGeneruj
        Me.LayoutControlItem2.Location = New System.Drawing.Point(170, 144)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(146, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonVynuluj
        Me.LayoutControlItem3.Location = New System.Drawing.Point(316, 144)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonClose
        Me.LayoutControlItem4.Location = New System.Drawing.Point(463, 144)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(98, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BImageComboBoxEditRozsah
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 10)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(195, 24)
        Me.LayoutControlItem1.Text = "Rozsah"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(35, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(195, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(366, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 34)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(561, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(561, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(561, 10)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormSpravaPLU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 190)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormSpravaPLU"
        Me.Text = "Správa PLU"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditStartValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupSposobGener.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRadioG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTXT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemInfoLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonClose As fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVynuluj As fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGeneruj As fw.Win.bSimpleButton
    Friend WithEvents BLabelControlPozn As fw.Win.bLabelControl
    Friend WithEvents BTextEditStartValue As fw.Win.bTextEdit
    Friend WithEvents BRadioGroupSposobGener As fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItemRadioG As fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemTXT As fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemInfoLabel As fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditRozsah As fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As fw.Win.bEmptySpaceItem
End Class
End Namespace
