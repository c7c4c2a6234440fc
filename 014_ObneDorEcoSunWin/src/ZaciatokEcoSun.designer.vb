<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZaciatokEcoSun
    Inherits Fw.Win.bXtraForm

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
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZaciatokEcoSun))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonVytvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BComboBoxEditFirma = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BComboBoxEditDisk = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BRadioGroupAko = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemNadpis = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemOznam = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemDisk = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemFirma = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVytvorit = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BComboBoxEditFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditDisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupAko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNadpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemOznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDisk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVytvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVytvorit)
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditFirma)
        Me.BLayoutControlMain.Controls.Add(Me.BComboBoxEditDisk)
        Me.BLayoutControlMain.Controls.Add(Me.BRadioGroupAko)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(758, 260, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(634, 215)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonVytvorit
        '
        Me.BSimpleButtonVytvorit.EnterIndex = 0
        Me.BSimpleButtonVytvorit.EnterMoveNextControl = False
        Me.BSimpleButtonVytvorit.EnterStop = False
        Me.BSimpleButtonVytvorit.ImageOptions.Image = My.Resources.Resources.BO_Organization
        Me.BSimpleButtonVytvorit.Location = New System.Drawing.Point(319, 181)
        Me.BSimpleButtonVytvorit.Name = "BSimpleButtonVytvorit"
        Me.BSimpleButtonVytvorit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVytvorit.Size = New System.Drawing.Size(201, 22)
        Me.BSimpleButtonVytvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVytvorit.TabIndex = 10
        Me.BSimpleButtonVytvorit.Text = "Vytvoriť novú vlastnú organizáciu"
        '
        'BComboBoxEditFirma
        '
        Me.BComboBoxEditFirma.EnterIndex = 0
        Me.BComboBoxEditFirma.EnterStop = False
        Me.BComboBoxEditFirma.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditFirma.Location = New System.Drawing.Point(383, 137)
        Me.BComboBoxEditFirma.Name = "BComboBoxEditFirma"
        Me.BComboBoxEditFirma.NoUpAndDown = False
        Me.BComboBoxEditFirma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditFirma.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditFirma.Size = New System.Drawing.Size(189, 20)
        Me.BComboBoxEditFirma.StyleController = Me.BLayoutControlMain
        Me.BComboBoxEditFirma.TabIndex = 9
        '
        'BComboBoxEditDisk
        '
        Me.BComboBoxEditDisk.EnterIndex = 0
        Me.BComboBoxEditDisk.EnterStop = False
        Me.BComboBoxEditDisk.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditDisk.Location = New System.Drawing.Point(319, 137)
        Me.BComboBoxEditDisk.Name = "BComboBoxEditDisk"
        Me.BComboBoxEditDisk.NoUpAndDown = False
        Me.BComboBoxEditDisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditDisk.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditDisk.Size = New System.Drawing.Size(50, 20)
        Me.BComboBoxEditDisk.StyleController = Me.BLayoutControlMain
        Me.BComboBoxEditDisk.TabIndex = 8
        '
        'BRadioGroupAko
        '
        Me.BRadioGroupAko.EditValue = 0
        Me.BRadioGroupAko.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupAko.Location = New System.Drawing.Point(36, 61)
        Me.BRadioGroupAko.Name = "BRadioGroupAko"
        Me.BRadioGroupAko.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupAko.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupAko.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupAko.Properties.Columns = 1
        Me.BRadioGroupAko.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Vytvorenie novej vlastnej organizácie"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Napojiť sa na VFP dáta pre import")})
        Me.BRadioGroupAko.Size = New System.Drawing.Size(229, 116)
        Me.BRadioGroupAko.StyleController = Me.BLayoutControlMain
        Me.BRadioGroupAko.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(524, 181)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(98, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemZrusit, Me.EmptySpaceItem3, Me.SimpleLabelItemNadpis, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.SimpleLabelItemOznam, Me.BLayoutControlItem1, Me.EmptySpaceItem8, Me.BLayoutControlItemDisk, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.BLayoutControlItemFirma, Me.BLayoutControlItemVytvorit})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(634, 215)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(257, 49)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(357, 76)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(512, 169)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(102, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 169)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(307, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemNadpis
        '
        Me.SimpleLabelItemNadpis.AllowHotTrack = False
        Me.SimpleLabelItemNadpis.AppearanceItemCaption.FontSizeDelta = 3
        Me.SimpleLabelItemNadpis.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemNadpis.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNadpis.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemNadpis.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItemNadpis.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemNadpis.Name = "SimpleLabelItemNadpis"
        Me.SimpleLabelItemNadpis.Size = New System.Drawing.Size(614, 22)
        Me.SimpleLabelItemNadpis.Text = "Vitajte v programe ObneDor.EcoSun"
        Me.SimpleLabelItemNadpis.TextSize = New System.Drawing.Size(261, 18)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 22)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(614, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 32)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(24, 137)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemOznam
        '
        Me.SimpleLabelItemOznam.AllowHotTrack = False
        Me.SimpleLabelItemOznam.Location = New System.Drawing.Point(24, 32)
        Me.SimpleLabelItemOznam.Name = "SimpleLabelItemOznam"
        Me.SimpleLabelItemOznam.Size = New System.Drawing.Size(590, 17)
        Me.SimpleLabelItemOznam.Text = "Zvoľte si prosím spôsob inicializácie:"
        Me.SimpleLabelItemOznam.TextSize = New System.Drawing.Size(261, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BRadioGroupAko
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(24, 49)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(233, 120)
        Me.BLayoutControlItem1.Text = "Možnosti"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(257, 125)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(50, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(50, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(50, 24)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDisk
        '
        Me.BLayoutControlItemDisk.Control = Me.BComboBoxEditDisk
        Me.BLayoutControlItemDisk.Location = New System.Drawing.Point(307, 125)
        Me.BLayoutControlItemDisk.Name = "BLayoutControlItemDisk"
        Me.BLayoutControlItemDisk.Size = New System.Drawing.Size(54, 24)
        Me.BLayoutControlItemDisk.Text = "Disk"
        Me.BLayoutControlItemDisk.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDisk.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(361, 125)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(564, 125)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(50, 0)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(50, 10)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(50, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(257, 149)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(357, 20)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemFirma
        '
        Me.BLayoutControlItemFirma.Control = Me.BComboBoxEditFirma
        Me.BLayoutControlItemFirma.Location = New System.Drawing.Point(371, 125)
        Me.BLayoutControlItemFirma.MinSize = New System.Drawing.Size(54, 24)
        Me.BLayoutControlItemFirma.Name = "BLayoutControlItemFirma"
        Me.BLayoutControlItemFirma.Size = New System.Drawing.Size(193, 24)
        Me.BLayoutControlItemFirma.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemFirma.Text = "Firma"
        Me.BLayoutControlItemFirma.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemFirma.TextVisible = False
        '
        'BLayoutControlItemVytvorit
        '
        Me.BLayoutControlItemVytvorit.Control = Me.BSimpleButtonVytvorit
        Me.BLayoutControlItemVytvorit.Location = New System.Drawing.Point(307, 169)
        Me.BLayoutControlItemVytvorit.Name = "BLayoutControlItemVytvorit"
        Me.BLayoutControlItemVytvorit.Size = New System.Drawing.Size(205, 26)
        Me.BLayoutControlItemVytvorit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVytvorit.TextVisible = False
        '
        'ZaciatokEcoSun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(634, 215)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.LayNewPouzit = False
        Me.MinimumSize = New System.Drawing.Size(636, 247)
        Me.Name = "ZaciatokEcoSun"
        Me.Text = "Úvodná inicializácia"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BComboBoxEditFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditDisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupAko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNadpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemOznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDisk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVytvorit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemNadpis As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemOznam As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BRadioGroupAko As Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditDisk As Fw.Win.bComboBoxEdit
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemDisk As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BComboBoxEditFirma As Fw.Win.bComboBoxEdit
    Friend WithEvents BLayoutControlItemFirma As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonVytvorit As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemVytvorit As Fw.Win.bLayoutControlItem
End Class
