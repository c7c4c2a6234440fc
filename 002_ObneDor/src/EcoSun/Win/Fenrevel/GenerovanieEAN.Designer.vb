Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerovanieEAN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerovanieEAN))
        BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        BTextEditMaska = New ObneDor.Fw.Win.bTextEdit()
        BRadioGroupKarty = New ObneDor.Fw.Win.bRadioGroup()
        BImageComboBoxEditVyber = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        BLayoutControlItemVyber = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItemMaska = New ObneDor.Fw.Win.bLayoutControlItem()
        SimpleLabelItemNadpis = New DevExpress.XtraLayout.SimpleLabelItem()
        SimpleLabelItemNadpis2 = New DevExpress.XtraLayout.SimpleLabelItem()
        EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CheckGenerovatEanyBaleni = New ObneDor.Fw.Win.bCheckEdit()
        LayoutGenerovatEanyBaleni = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControlMain, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControlMain.SuspendLayout()
        CType(BTextEditMaska.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BRadioGroupKarty.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(BImageComboBoxEditVyber.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemVyber, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemKarty, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItemMaska, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemNadpis, ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleLabelItemNadpis2, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem4, ComponentModel.ISupportInitialize).BeginInit()
        CType(CheckGenerovatEanyBaleni.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutGenerovatEanyBaleni, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControlMain
        ' 
        BLayoutControlMain.Controls.Add(CheckGenerovatEanyBaleni)
        BLayoutControlMain.Controls.Add(BSimpleButtonZrusit)
        BLayoutControlMain.Controls.Add(BSimpleButtonGenerovat)
        BLayoutControlMain.Controls.Add(BTextEditMaska)
        BLayoutControlMain.Controls.Add(BRadioGroupKarty)
        BLayoutControlMain.Controls.Add(BImageComboBoxEditVyber)
        BLayoutControlMain.Dock = DockStyle.Fill
        BLayoutControlMain.Location = New Point(0, 0)
        BLayoutControlMain.Name = "BLayoutControlMain"
        BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(885, 256, 650, 400)
        BLayoutControlMain.Root = Root
        BLayoutControlMain.Size = New Size(405, 210)
        BLayoutControlMain.TabIndex = 0
        BLayoutControlMain.Text = "BLayoutControl1"
        ' 
        ' BSimpleButtonZrusit
        ' 
        BSimpleButtonZrusit.DialogResult = DialogResult.Cancel
        BSimpleButtonZrusit.EnterIndex = 0
        BSimpleButtonZrusit.EnterMoveNextControl = False
        BSimpleButtonZrusit.EnterStop = False
        BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), Image)
        BSimpleButtonZrusit.Location = New Point(300, 176)
        BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        BSimpleButtonZrusit.Size = New Size(93, 22)
        BSimpleButtonZrusit.StyleController = BLayoutControlMain
        BSimpleButtonZrusit.TabIndex = 9
        BSimpleButtonZrusit.Text = "Zrušiť"
        ' 
        ' BSimpleButtonGenerovat
        ' 
        BSimpleButtonGenerovat.EnterIndex = 0
        BSimpleButtonGenerovat.EnterMoveNextControl = False
        BSimpleButtonGenerovat.EnterStop = False
        BSimpleButtonGenerovat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenerovat.ImageOptions.Image"), Image)
        BSimpleButtonGenerovat.Location = New Point(137, 176)
        BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        BSimpleButtonGenerovat.Size = New Size(159, 22)
        BSimpleButtonGenerovat.StyleController = BLayoutControlMain
        BSimpleButtonGenerovat.TabIndex = 8
        BSimpleButtonGenerovat.Text = "Generovať"
        ' 
        ' BTextEditMaska
        ' 
        BTextEditMaska.EnterIndex = 0
        BTextEditMaska.EnterStop = False
        BTextEditMaska.HodnotaAutomatickyPamatat = True
        BTextEditMaska.Location = New Point(52, 142)
        BTextEditMaska.Name = "BTextEditMaska"
        BTextEditMaska.NoUpAndDown = True
        BTextEditMaska.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        BTextEditMaska.Properties.Mask.EditMask = "f0"
        BTextEditMaska.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        BTextEditMaska.Properties.Mask.ShowPlaceHolders = False
        BTextEditMaska.Properties.Mask.UseMaskAsDisplayFormat = True
        BTextEditMaska.Properties.MaxLength = 12
        BTextEditMaska.Properties.NullValuePrompt = "Bez prefixu"
        BTextEditMaska.ReadOnlyKeepNormalColors = True
        BTextEditMaska.Size = New Size(341, 20)
        BTextEditMaska.StyleController = BLayoutControlMain
        BTextEditMaska.TabIndex = 7
        ' 
        ' BRadioGroupKarty
        ' 
        BRadioGroupKarty.EditValue = 0
        BRadioGroupKarty.HodnotaAutomatickyPamatat = True
        BRadioGroupKarty.Location = New Point(52, 53)
        BRadioGroupKarty.Name = "BRadioGroupKarty"
        BRadioGroupKarty.Properties.Appearance.BackColor = Color.Transparent
        BRadioGroupKarty.Properties.Appearance.Options.UseBackColor = True
        BRadioGroupKarty.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        BRadioGroupKarty.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "len s prázdnym EAN kódom"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "všetky (existujúce EAN kódy sa prepíšu)")})
        BRadioGroupKarty.Size = New Size(341, 45)
        BRadioGroupKarty.StyleController = BLayoutControlMain
        BRadioGroupKarty.TabIndex = 6
        ' 
        ' BImageComboBoxEditVyber
        ' 
        BImageComboBoxEditVyber.EnterIndex = 0
        BImageComboBoxEditVyber.EnterStop = False
        BImageComboBoxEditVyber.HodnotaAutomatickyPamatat = True
        BImageComboBoxEditVyber.Location = New Point(52, 29)
        BImageComboBoxEditVyber.Name = "BImageComboBoxEditVyber"
        BImageComboBoxEditVyber.NoUpAndDown = True
        BImageComboBoxEditVyber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        BImageComboBoxEditVyber.Size = New Size(341, 20)
        BImageComboBoxEditVyber.StyleController = BLayoutControlMain
        BImageComboBoxEditVyber.TabIndex = 4
        ' 
        ' Root
        ' 
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItemVyber, BLayoutControlItemKarty, BLayoutControlItemMaska, SimpleLabelItemNadpis, SimpleLabelItemNadpis2, EmptySpaceItem3, EmptySpaceItem4, BLayoutControlItem3, BLayoutControlItem4, LayoutGenerovatEanyBaleni})
        Root.Name = "Root"
        Root.Size = New Size(405, 210)
        Root.TextVisible = False
        ' 
        ' BLayoutControlItemVyber
        ' 
        BLayoutControlItemVyber.Control = BImageComboBoxEditVyber
        BLayoutControlItemVyber.Location = New Point(0, 17)
        BLayoutControlItemVyber.Name = "BLayoutControlItemVyber"
        BLayoutControlItemVyber.Size = New Size(385, 24)
        BLayoutControlItemVyber.Text = "Zoznam"
        BLayoutControlItemVyber.TextSize = New Size(37, 13)
        ' 
        ' BLayoutControlItemKarty
        ' 
        BLayoutControlItemKarty.Control = BRadioGroupKarty
        BLayoutControlItemKarty.Location = New Point(0, 41)
        BLayoutControlItemKarty.Name = "BLayoutControlItemKarty"
        BLayoutControlItemKarty.Size = New Size(385, 49)
        BLayoutControlItemKarty.Text = "Karty"
        BLayoutControlItemKarty.TextSize = New Size(37, 13)
        ' 
        ' BLayoutControlItemMaska
        ' 
        BLayoutControlItemMaska.Control = BTextEditMaska
        BLayoutControlItemMaska.Location = New Point(0, 130)
        BLayoutControlItemMaska.Name = "BLayoutControlItemMaska"
        BLayoutControlItemMaska.Size = New Size(385, 24)
        BLayoutControlItemMaska.Text = "Prefix"
        BLayoutControlItemMaska.TextSize = New Size(37, 13)
        ' 
        ' SimpleLabelItemNadpis
        ' 
        SimpleLabelItemNadpis.AllowHotTrack = False
        SimpleLabelItemNadpis.AppearanceItemCaption.FontStyleDelta = FontStyle.Bold
        SimpleLabelItemNadpis.AppearanceItemCaption.Options.UseFont = True
        SimpleLabelItemNadpis.Location = New Point(0, 0)
        SimpleLabelItemNadpis.Name = "SimpleLabelItemNadpis"
        SimpleLabelItemNadpis.Size = New Size(385, 17)
        SimpleLabelItemNadpis.Text = "Výber kariet"
        SimpleLabelItemNadpis.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        SimpleLabelItemNadpis.TextSize = New Size(70, 13)
        ' 
        ' SimpleLabelItemNadpis2
        ' 
        SimpleLabelItemNadpis2.AllowHotTrack = False
        SimpleLabelItemNadpis2.AppearanceItemCaption.FontStyleDelta = FontStyle.Bold
        SimpleLabelItemNadpis2.AppearanceItemCaption.Options.UseFont = True
        SimpleLabelItemNadpis2.Location = New Point(0, 113)
        SimpleLabelItemNadpis2.Name = "SimpleLabelItemNadpis2"
        SimpleLabelItemNadpis2.Size = New Size(385, 17)
        SimpleLabelItemNadpis2.Text = "Nový EAN"
        SimpleLabelItemNadpis2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        SimpleLabelItemNadpis2.TextSize = New Size(52, 13)
        ' 
        ' EmptySpaceItem3
        ' 
        EmptySpaceItem3.AllowHotTrack = False
        EmptySpaceItem3.Location = New Point(0, 154)
        EmptySpaceItem3.Name = "EmptySpaceItem3"
        EmptySpaceItem3.Size = New Size(385, 10)
        EmptySpaceItem3.TextSize = New Size(0, 0)
        ' 
        ' EmptySpaceItem4
        ' 
        EmptySpaceItem4.AllowHotTrack = False
        EmptySpaceItem4.Location = New Point(0, 164)
        EmptySpaceItem4.Name = "EmptySpaceItem4"
        EmptySpaceItem4.Size = New Size(125, 26)
        EmptySpaceItem4.TextSize = New Size(0, 0)
        ' 
        ' BLayoutControlItem3
        ' 
        BLayoutControlItem3.Control = BSimpleButtonGenerovat
        BLayoutControlItem3.Location = New Point(125, 164)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Size = New Size(163, 26)
        BLayoutControlItem3.TextSize = New Size(0, 0)
        BLayoutControlItem3.TextVisible = False
        ' 
        ' BLayoutControlItem4
        ' 
        BLayoutControlItem4.Control = BSimpleButtonZrusit
        BLayoutControlItem4.Location = New Point(288, 164)
        BLayoutControlItem4.Name = "BLayoutControlItem4"
        BLayoutControlItem4.Size = New Size(97, 26)
        BLayoutControlItem4.TextSize = New Size(0, 0)
        BLayoutControlItem4.TextVisible = False
        ' 
        ' CheckGenerovatEanyBaleni
        ' 
        CheckGenerovatEanyBaleni.EnterIndex = 0
        CheckGenerovatEanyBaleni.EnterStop = False
        CheckGenerovatEanyBaleni.HodnotaAutomatickyPamatat = False
        CheckGenerovatEanyBaleni.Location = New Point(12, 102)
        CheckGenerovatEanyBaleni.Name = "CheckGenerovatEanyBaleni"
        CheckGenerovatEanyBaleni.Properties.Caption = "Generovať EAN kódy aj na balenia katalógu"
        CheckGenerovatEanyBaleni.Size = New Size(381, 19)
        CheckGenerovatEanyBaleni.StyleController = BLayoutControlMain
        CheckGenerovatEanyBaleni.TabIndex = 10
        ' 
        ' LayoutGenerovatEanyBaleni
        ' 
        LayoutGenerovatEanyBaleni.Control = CheckGenerovatEanyBaleni
        LayoutGenerovatEanyBaleni.Location = New Point(0, 90)
        LayoutGenerovatEanyBaleni.Name = "LayoutGenerovatEanyBaleni"
        LayoutGenerovatEanyBaleni.Size = New Size(385, 23)
        LayoutGenerovatEanyBaleni.TextSize = New Size(0, 0)
        LayoutGenerovatEanyBaleni.TextVisible = False
        ' 
        ' GenerovanieEAN
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        CancelButton = BSimpleButtonZrusit
        ClientSize = New Size(405, 210)
        Controls.Add(BLayoutControlMain)
        Name = "GenerovanieEAN"
        Text = "Hromadné generovanie EAN"
        CType(BLayoutControlMain, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControlMain.ResumeLayout(False)
        CType(BTextEditMaska.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BRadioGroupKarty.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(BImageComboBoxEditVyber.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemVyber, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemKarty, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItemMaska, ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItemNadpis, ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleLabelItemNadpis2, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem4, ComponentModel.ISupportInitialize).EndInit()
        CType(CheckGenerovatEanyBaleni.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutGenerovatEanyBaleni, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BRadioGroupKarty As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents BImageComboBoxEditVyber As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemVyber As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemKarty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMaska As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemMaska As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemNadpis As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents SimpleLabelItemNadpis2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckGenerovatEanyBaleni As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutGenerovatEanyBaleni As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
