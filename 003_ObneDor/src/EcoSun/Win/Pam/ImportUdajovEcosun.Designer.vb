Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportUdajovEcosun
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
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonMzdove = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPersonalne = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditXlsxMzdove = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditXlsxPersonalne = New ObneDor.Fw.Win.bTextEdit()
        Me.BButtonEditPriecinokSuborov = New ObneDor.Fw.Win.bButtonEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLCItemPriecinokSuborov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemXlsxPersonalne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemXlsxMzdove = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemButtonPeronalne = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCItemButtonMzdove = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditImportDovolenky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditXlsxMzdove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditXlsxPersonalne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditPriecinokSuborov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemPriecinokSuborov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemXlsxPersonalne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemXlsxMzdove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemButtonPeronalne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCItemButtonMzdove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportDovolenky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditImportDovolenky)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonMzdove)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPersonalne)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXlsxMzdove)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditXlsxPersonalne)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditPriecinokSuborov)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1188, 0, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(776, 292)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLabel1
        '
        Me.BLabel1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.BLabel1.ForeColor = System.Drawing.Color.Red
        Me.BLabel1.Location = New System.Drawing.Point(12, 62)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(752, 71)
        Me.BLabel1.TabIndex = 10
        Me.BLabel1.Text = "Import je potrebné vykonať postupne:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   1. Import pers" &
    "onálnych údajov" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   2. Import mzdových údajov"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(655, 258)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(109, 22)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 9
        Me.BSimpleButtonKoniec.Text = "&Koniec"
        '
        'BSimpleButtonMzdove
        '
        Me.BSimpleButtonMzdove.EnterIndex = 0
        Me.BSimpleButtonMzdove.EnterMoveNextControl = False
        Me.BSimpleButtonMzdove.EnterStop = False
        Me.BSimpleButtonMzdove.Location = New System.Drawing.Point(639, 197)
        Me.BSimpleButtonMzdove.Name = "BSimpleButtonMzdove"
        Me.BSimpleButtonMzdove.PaintDisabledAsEnabled = False
        Me.BSimpleButtonMzdove.Size = New System.Drawing.Size(125, 22)
        Me.BSimpleButtonMzdove.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonMzdove.TabIndex = 8
        Me.BSimpleButtonMzdove.Text = "Import mzdové údaje"
        '
        'BSimpleButtonPersonalne
        '
        Me.BSimpleButtonPersonalne.EnterIndex = 0
        Me.BSimpleButtonPersonalne.EnterMoveNextControl = False
        Me.BSimpleButtonPersonalne.EnterStop = False
        Me.BSimpleButtonPersonalne.Location = New System.Drawing.Point(639, 137)
        Me.BSimpleButtonPersonalne.Name = "BSimpleButtonPersonalne"
        Me.BSimpleButtonPersonalne.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPersonalne.Size = New System.Drawing.Size(125, 22)
        Me.BSimpleButtonPersonalne.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPersonalne.TabIndex = 7
        Me.BSimpleButtonPersonalne.Text = "Import personálne údaje"
        '
        'BTextEditXlsxMzdove
        '
        Me.BTextEditXlsxMzdove.EnterIndex = 0
        Me.BTextEditXlsxMzdove.EnterStop = False
        Me.BTextEditXlsxMzdove.HodnotaAutomatickyPamatat = False
        Me.BTextEditXlsxMzdove.Location = New System.Drawing.Point(182, 197)
        Me.BTextEditXlsxMzdove.Name = "BTextEditXlsxMzdove"
        Me.BTextEditXlsxMzdove.NoUpAndDown = True
        Me.BTextEditXlsxMzdove.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTextEditXlsxMzdove.Properties.Appearance.Options.UseForeColor = True
        Me.BTextEditXlsxMzdove.Properties.ReadOnly = True
        Me.BTextEditXlsxMzdove.ReadOnlyKeepNormalColors = True
        Me.BTextEditXlsxMzdove.Size = New System.Drawing.Size(453, 20)
        Me.BTextEditXlsxMzdove.StyleController = Me.BLayoutControl1
        Me.BTextEditXlsxMzdove.TabIndex = 6
        '
        'BTextEditXlsxPersonalne
        '
        Me.BTextEditXlsxPersonalne.EnterIndex = 0
        Me.BTextEditXlsxPersonalne.EnterStop = False
        Me.BTextEditXlsxPersonalne.HodnotaAutomatickyPamatat = False
        Me.BTextEditXlsxPersonalne.Location = New System.Drawing.Point(182, 137)
        Me.BTextEditXlsxPersonalne.Name = "BTextEditXlsxPersonalne"
        Me.BTextEditXlsxPersonalne.NoUpAndDown = True
        Me.BTextEditXlsxPersonalne.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.BTextEditXlsxPersonalne.Properties.Appearance.Options.UseForeColor = True
        Me.BTextEditXlsxPersonalne.Properties.ReadOnly = True
        Me.BTextEditXlsxPersonalne.ReadOnlyKeepNormalColors = True
        Me.BTextEditXlsxPersonalne.Size = New System.Drawing.Size(453, 20)
        Me.BTextEditXlsxPersonalne.StyleController = Me.BLayoutControl1
        Me.BTextEditXlsxPersonalne.TabIndex = 5
        '
        'BButtonEditPriecinokSuborov
        '
        Me.BButtonEditPriecinokSuborov.EnterIndex = 0
        Me.BButtonEditPriecinokSuborov.EnterStop = False
        Me.BButtonEditPriecinokSuborov.HodnotaAutomatickyPamatat = False
        Me.BButtonEditPriecinokSuborov.Location = New System.Drawing.Point(182, 12)
        Me.BButtonEditPriecinokSuborov.Name = "BButtonEditPriecinokSuborov"
        Me.BButtonEditPriecinokSuborov.NoUpAndDown = True
        Me.BButtonEditPriecinokSuborov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditPriecinokSuborov.Size = New System.Drawing.Size(582, 20)
        Me.BButtonEditPriecinokSuborov.StyleController = Me.BLayoutControl1
        Me.BButtonEditPriecinokSuborov.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLCItemPriecinokSuborov, Me.BLCItemXlsxPersonalne, Me.BLCItemXlsxMzdove, Me.BLCItemButtonPeronalne, Me.BLCItemButtonMzdove, Me.BLayoutControlItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem5})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(776, 292)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 246)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(643, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLCItemPriecinokSuborov
        '
        Me.BLCItemPriecinokSuborov.Control = Me.BButtonEditPriecinokSuborov
        Me.BLCItemPriecinokSuborov.Location = New System.Drawing.Point(0, 0)
        Me.BLCItemPriecinokSuborov.MaxSize = New System.Drawing.Size(0, 24)
        Me.BLCItemPriecinokSuborov.MinSize = New System.Drawing.Size(224, 24)
        Me.BLCItemPriecinokSuborov.Name = "BLCItemPriecinokSuborov"
        Me.BLCItemPriecinokSuborov.Size = New System.Drawing.Size(756, 24)
        Me.BLCItemPriecinokSuborov.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLCItemPriecinokSuborov.Text = "Priečinok importovaných súborov"
        Me.BLCItemPriecinokSuborov.TextSize = New System.Drawing.Size(158, 13)
        '
        'BLCItemXlsxPersonalne
        '
        Me.BLCItemXlsxPersonalne.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
        Me.BLCItemXlsxPersonalne.AppearanceItemCaption.Options.UseForeColor = True
        Me.BLCItemXlsxPersonalne.Control = Me.BTextEditXlsxPersonalne
        Me.BLCItemXlsxPersonalne.Location = New System.Drawing.Point(0, 125)
        Me.BLCItemXlsxPersonalne.MaxSize = New System.Drawing.Size(0, 26)
        Me.BLCItemXlsxPersonalne.MinSize = New System.Drawing.Size(224, 26)
        Me.BLCItemXlsxPersonalne.Name = "BLCItemXlsxPersonalne"
        Me.BLCItemXlsxPersonalne.OptionsPrint.AppearanceItem.ForeColor = System.Drawing.Color.Black
        Me.BLCItemXlsxPersonalne.OptionsPrint.AppearanceItem.Options.UseForeColor = True
        Me.BLCItemXlsxPersonalne.Size = New System.Drawing.Size(627, 26)
        Me.BLCItemXlsxPersonalne.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLCItemXlsxPersonalne.Text = "Personálne údaje"
        Me.BLCItemXlsxPersonalne.TextSize = New System.Drawing.Size(158, 13)
        '
        'BLCItemXlsxMzdove
        '
        Me.BLCItemXlsxMzdove.Control = Me.BTextEditXlsxMzdove
        Me.BLCItemXlsxMzdove.Location = New System.Drawing.Point(0, 185)
        Me.BLCItemXlsxMzdove.MaxSize = New System.Drawing.Size(0, 26)
        Me.BLCItemXlsxMzdove.MinSize = New System.Drawing.Size(224, 26)
        Me.BLCItemXlsxMzdove.Name = "BLCItemXlsxMzdove"
        Me.BLCItemXlsxMzdove.OptionsPrint.AppearanceItem.ForeColor = System.Drawing.Color.Black
        Me.BLCItemXlsxMzdove.OptionsPrint.AppearanceItem.Options.UseForeColor = True
        Me.BLCItemXlsxMzdove.Size = New System.Drawing.Size(627, 26)
        Me.BLCItemXlsxMzdove.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLCItemXlsxMzdove.Text = "Mzdové údaje"
        Me.BLCItemXlsxMzdove.TextSize = New System.Drawing.Size(158, 13)
        '
        'BLCItemButtonPeronalne
        '
        Me.BLCItemButtonPeronalne.Control = Me.BSimpleButtonPersonalne
        Me.BLCItemButtonPeronalne.Location = New System.Drawing.Point(627, 125)
        Me.BLCItemButtonPeronalne.Name = "BLCItemButtonPeronalne"
        Me.BLCItemButtonPeronalne.Size = New System.Drawing.Size(129, 26)
        Me.BLCItemButtonPeronalne.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCItemButtonPeronalne.TextVisible = False
        '
        'BLCItemButtonMzdove
        '
        Me.BLCItemButtonMzdove.Control = Me.BSimpleButtonMzdove
        Me.BLCItemButtonMzdove.Location = New System.Drawing.Point(627, 185)
        Me.BLCItemButtonMzdove.Name = "BLCItemButtonMzdove"
        Me.BLCItemButtonMzdove.Size = New System.Drawing.Size(129, 26)
        Me.BLCItemButtonMzdove.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCItemButtonMzdove.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonKoniec
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(643, 246)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(113, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 211)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 35)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 35)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(756, 35)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 26)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(756, 26)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLabel1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 50)
        Me.BLayoutControlItem2.MaxSize = New System.Drawing.Size(0, 75)
        Me.BLayoutControlItem2.MinSize = New System.Drawing.Size(24, 75)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(756, 75)
        Me.BLayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BCheckEditImportDovolenky
        '
        Me.BCheckEditImportDovolenky.EnterIndex = 0
        Me.BCheckEditImportDovolenky.EnterStop = False
        Me.BCheckEditImportDovolenky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditImportDovolenky.Location = New System.Drawing.Point(12, 173)
        Me.BCheckEditImportDovolenky.Name = "BCheckEditImportDovolenky"
        Me.BCheckEditImportDovolenky.Properties.Caption = "Import údajov o nároku a čerpaní dovolenky (v období 01 presunie zostatok do zosta" &
    "tku z minulého roka)"
        Me.BCheckEditImportDovolenky.Size = New System.Drawing.Size(526, 20)
        Me.BCheckEditImportDovolenky.StyleController = Me.BLayoutControl1
        Me.BCheckEditImportDovolenky.TabIndex = 11
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditImportDovolenky
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 161)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(530, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 151)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(756, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(530, 161)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(226, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'ImportUdajovEcosun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(776, 292)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ImportUdajovEcosun"
        Me.Text = "Import údajov i "
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditXlsxMzdove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditXlsxPersonalne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditPriecinokSuborov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemPriecinokSuborov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemXlsxPersonalne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemXlsxMzdove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemButtonPeronalne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCItemButtonMzdove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportDovolenky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BButtonEditPriecinokSuborov As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents BLCItemPriecinokSuborov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditXlsxMzdove As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditXlsxPersonalne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCItemXlsxPersonalne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCItemXlsxMzdove As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonMzdove As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonPersonalne As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLCItemButtonPeronalne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCItemButtonMzdove As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditImportDovolenky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
