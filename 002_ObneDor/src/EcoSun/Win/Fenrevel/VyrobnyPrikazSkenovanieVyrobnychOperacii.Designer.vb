Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VyrobnyPrikazSkenovanieVyrobnychOperacii
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VyrobnyPrikazSkenovanieVyrobnychOperacii))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonNotSelectableZatvorit = New ObneDor.Fw.Win.bSimpleButtonNotSelectable()
        Me.BTextEditVstup = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemZatvorit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVstup = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemPouzivatelText = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemPouzivatel = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVyrobnyPrikazText = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemVyrobnyPrikaz = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemSNText = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemSN = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemOperaciaText = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemOperacia = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemStatus = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemStavRozpracovanostiText = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemStavRozpracovanosti = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditVstup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVstup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPouzivatelText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPouzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVyrobnyPrikazText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemVyrobnyPrikaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSNText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemOperaciaText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemOperacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemStavRozpracovanostiText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemStavRozpracovanosti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonNotSelectableZatvorit)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditVstup)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(827, 164, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(804, 425)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonNotSelectableZatvorit
        '
        Me.BSimpleButtonNotSelectableZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonNotSelectableZatvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonNotSelectableZatvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonNotSelectableZatvorit.Location = New System.Drawing.Point(600, 391)
        Me.BSimpleButtonNotSelectableZatvorit.Name = "BSimpleButtonNotSelectableZatvorit"
        Me.BSimpleButtonNotSelectableZatvorit.Size = New System.Drawing.Size(192, 22)
        Me.BSimpleButtonNotSelectableZatvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonNotSelectableZatvorit.TabIndex = 10
        Me.BSimpleButtonNotSelectableZatvorit.Text = "Zatvoriť"
        '
        'BTextEditVstup
        '
        Me.BTextEditVstup.EnterIndex = 0
        Me.BTextEditVstup.EnterStop = False
        Me.BTextEditVstup.HodnotaAutomatickyPamatat = False
        Me.BTextEditVstup.Location = New System.Drawing.Point(51, 367)
        Me.BTextEditVstup.Name = "BTextEditVstup"
        Me.BTextEditVstup.NoUpAndDown = True
        Me.BTextEditVstup.ReadOnlyKeepNormalColors = True
        Me.BTextEditVstup.Size = New System.Drawing.Size(741, 20)
        Me.BTextEditVstup.StyleController = Me.BLayoutControlMain
        Me.BTextEditVstup.TabIndex = 9
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.BLayoutControlItemZatvorit, Me.BLayoutControlItemVstup, Me.SimpleLabelItemPouzivatelText, Me.SimpleLabelItemPouzivatel, Me.SimpleLabelItemVyrobnyPrikazText, Me.SimpleLabelItemVyrobnyPrikaz, Me.SimpleLabelItemSNText, Me.SimpleLabelItemSN, Me.SimpleLabelItemOperaciaText, Me.SimpleLabelItemOperacia, Me.SimpleLabelItemStatus, Me.SimpleLabelItemStavRozpracovanostiText, Me.SimpleLabelItemStavRozpracovanosti})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(804, 425)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 170)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(784, 161)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 379)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(588, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemZatvorit
        '
        Me.BLayoutControlItemZatvorit.Control = Me.BSimpleButtonNotSelectableZatvorit
        Me.BLayoutControlItemZatvorit.Location = New System.Drawing.Point(588, 379)
        Me.BLayoutControlItemZatvorit.Name = "BLayoutControlItemZatvorit"
        Me.BLayoutControlItemZatvorit.Size = New System.Drawing.Size(196, 26)
        Me.BLayoutControlItemZatvorit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZatvorit.TextVisible = False
        '
        'BLayoutControlItemVstup
        '
        Me.BLayoutControlItemVstup.Control = Me.BTextEditVstup
        Me.BLayoutControlItemVstup.Location = New System.Drawing.Point(0, 355)
        Me.BLayoutControlItemVstup.Name = "BLayoutControlItemVstup"
        Me.BLayoutControlItemVstup.Size = New System.Drawing.Size(784, 24)
        Me.BLayoutControlItemVstup.Text = "Vstup"
        Me.BLayoutControlItemVstup.TextSize = New System.Drawing.Size(27, 13)
        '
        'SimpleLabelItemPouzivatelText
        '
        Me.SimpleLabelItemPouzivatelText.AllowHotTrack = False
        Me.SimpleLabelItemPouzivatelText.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemPouzivatelText.Name = "SimpleLabelItemPouzivatelText"
        Me.SimpleLabelItemPouzivatelText.Size = New System.Drawing.Size(196, 34)
        Me.SimpleLabelItemPouzivatelText.Text = "Prihlásený používateľ"
        Me.SimpleLabelItemPouzivatelText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPouzivatelText.TextSize = New System.Drawing.Size(50, 30)
        '
        'SimpleLabelItemPouzivatel
        '
        Me.SimpleLabelItemPouzivatel.AllowHotTrack = False
        Me.SimpleLabelItemPouzivatel.AppearanceItemCaption.FontSizeDelta = 10
        Me.SimpleLabelItemPouzivatel.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemPouzivatel.Location = New System.Drawing.Point(196, 0)
        Me.SimpleLabelItemPouzivatel.Name = "SimpleLabelItemPouzivatel"
        Me.SimpleLabelItemPouzivatel.Size = New System.Drawing.Size(588, 34)
        Me.SimpleLabelItemPouzivatel.Text = "---"
        Me.SimpleLabelItemPouzivatel.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemPouzivatel.TextSize = New System.Drawing.Size(50, 30)
        '
        'SimpleLabelItemVyrobnyPrikazText
        '
        Me.SimpleLabelItemVyrobnyPrikazText.AllowHotTrack = False
        Me.SimpleLabelItemVyrobnyPrikazText.Location = New System.Drawing.Point(0, 34)
        Me.SimpleLabelItemVyrobnyPrikazText.Name = "SimpleLabelItemVyrobnyPrikazText"
        Me.SimpleLabelItemVyrobnyPrikazText.Size = New System.Drawing.Size(196, 34)
        Me.SimpleLabelItemVyrobnyPrikazText.Text = "Výrobný príkaz"
        Me.SimpleLabelItemVyrobnyPrikazText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemVyrobnyPrikazText.TextSize = New System.Drawing.Size(50, 30)
        '
        'SimpleLabelItemVyrobnyPrikaz
        '
        Me.SimpleLabelItemVyrobnyPrikaz.AllowHotTrack = False
        Me.SimpleLabelItemVyrobnyPrikaz.AppearanceItemCaption.FontSizeDelta = 10
        Me.SimpleLabelItemVyrobnyPrikaz.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemVyrobnyPrikaz.Location = New System.Drawing.Point(196, 34)
        Me.SimpleLabelItemVyrobnyPrikaz.Name = "SimpleLabelItemVyrobnyPrikaz"
        Me.SimpleLabelItemVyrobnyPrikaz.Size = New System.Drawing.Size(588, 34)
        Me.SimpleLabelItemVyrobnyPrikaz.Text = "---"
        Me.SimpleLabelItemVyrobnyPrikaz.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemVyrobnyPrikaz.TextSize = New System.Drawing.Size(50, 30)
        '
        'SimpleLabelItemSNText
        '
        Me.SimpleLabelItemSNText.AllowHotTrack = False
        Me.SimpleLabelItemSNText.Location = New System.Drawing.Point(0, 68)
        Me.SimpleLabelItemSNText.Name = "SimpleLabelItemSNText"
        Me.SimpleLabelItemSNText.Size = New System.Drawing.Size(196, 34)
        Me.SimpleLabelItemSNText.Text = "Sériové číslo"
        Me.SimpleLabelItemSNText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemSNText.TextSize = New System.Drawing.Size(50, 30)
        '
        'SimpleLabelItemSN
        '
        Me.SimpleLabelItemSN.AllowHotTrack = False
        Me.SimpleLabelItemSN.AppearanceItemCaption.FontSizeDelta = 10
        Me.SimpleLabelItemSN.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemSN.Location = New System.Drawing.Point(196, 68)
        Me.SimpleLabelItemSN.Name = "SimpleLabelItemSN"
        Me.SimpleLabelItemSN.Size = New System.Drawing.Size(588, 34)
        Me.SimpleLabelItemSN.Text = "---"
        Me.SimpleLabelItemSN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemSN.TextSize = New System.Drawing.Size(50, 30)
        '
        'SimpleLabelItemOperaciaText
        '
        Me.SimpleLabelItemOperaciaText.AllowHotTrack = False
        Me.SimpleLabelItemOperaciaText.Location = New System.Drawing.Point(0, 136)
        Me.SimpleLabelItemOperaciaText.Name = "SimpleLabelItemOperaciaText"
        Me.SimpleLabelItemOperaciaText.Size = New System.Drawing.Size(196, 34)
        Me.SimpleLabelItemOperaciaText.Text = "Aktuálna operácia"
        Me.SimpleLabelItemOperaciaText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemOperaciaText.TextSize = New System.Drawing.Size(50, 30)
        '
        'SimpleLabelItemOperacia
        '
        Me.SimpleLabelItemOperacia.AllowHotTrack = False
        Me.SimpleLabelItemOperacia.AppearanceItemCaption.FontSizeDelta = 10
        Me.SimpleLabelItemOperacia.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemOperacia.Location = New System.Drawing.Point(196, 136)
        Me.SimpleLabelItemOperacia.Name = "SimpleLabelItemOperacia"
        Me.SimpleLabelItemOperacia.Size = New System.Drawing.Size(588, 34)
        Me.SimpleLabelItemOperacia.Text = "---"
        Me.SimpleLabelItemOperacia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemOperacia.TextSize = New System.Drawing.Size(50, 30)
        '
        'SimpleLabelItemStatus
        '
        Me.SimpleLabelItemStatus.AllowHotTrack = False
        Me.SimpleLabelItemStatus.AppearanceItemCaption.FontSizeDelta = 5
        Me.SimpleLabelItemStatus.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemStatus.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemStatus.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SimpleLabelItemStatus.Location = New System.Drawing.Point(0, 331)
        Me.SimpleLabelItemStatus.Name = "SimpleLabelItemStatus"
        Me.SimpleLabelItemStatus.Size = New System.Drawing.Size(784, 24)
        Me.SimpleLabelItemStatus.Text = "..."
        Me.SimpleLabelItemStatus.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemStatus.TextSize = New System.Drawing.Size(50, 20)
        '
        'SimpleLabelItemStavRozpracovanostiText
        '
        Me.SimpleLabelItemStavRozpracovanostiText.AllowHotTrack = False
        Me.SimpleLabelItemStavRozpracovanostiText.Location = New System.Drawing.Point(0, 102)
        Me.SimpleLabelItemStavRozpracovanostiText.Name = "SimpleLabelItemStavRozpracovanostiText"
        Me.SimpleLabelItemStavRozpracovanostiText.Size = New System.Drawing.Size(196, 34)
        Me.SimpleLabelItemStavRozpracovanostiText.Text = "Stav rozpracovanosti"
        Me.SimpleLabelItemStavRozpracovanostiText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemStavRozpracovanostiText.TextSize = New System.Drawing.Size(50, 30)
        '
        'SimpleLabelItemStavRozpracovanosti
        '
        Me.SimpleLabelItemStavRozpracovanosti.AllowHotTrack = False
        Me.SimpleLabelItemStavRozpracovanosti.AppearanceItemCaption.FontSizeDelta = 10
        Me.SimpleLabelItemStavRozpracovanosti.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemStavRozpracovanosti.Location = New System.Drawing.Point(196, 102)
        Me.SimpleLabelItemStavRozpracovanosti.Name = "SimpleLabelItemStavRozpracovanosti"
        Me.SimpleLabelItemStavRozpracovanosti.Size = New System.Drawing.Size(588, 34)
        Me.SimpleLabelItemStavRozpracovanosti.Text = "---"
        Me.SimpleLabelItemStavRozpracovanosti.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemStavRozpracovanosti.TextSize = New System.Drawing.Size(50, 30)
        '
        'VyrobnyPrikazSkenovanieVyrobnychOperacii
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonNotSelectableZatvorit
        Me.ClientSize = New System.Drawing.Size(804, 425)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "VyrobnyPrikazSkenovanieVyrobnychOperacii"
        Me.Text = "Skenovanie výrobných operácií"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditVstup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVstup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPouzivatelText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPouzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVyrobnyPrikazText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemVyrobnyPrikaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemSNText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemOperaciaText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemOperacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemStavRozpracovanostiText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemStavRozpracovanosti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonNotSelectableZatvorit As ObneDor.Fw.Win.bSimpleButtonNotSelectable
    Friend WithEvents BTextEditVstup As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemVstup As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZatvorit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemPouzivatelText As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemPouzivatel As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVyrobnyPrikazText As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemVyrobnyPrikaz As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemSNText As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemSN As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemOperaciaText As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemOperacia As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemStatus As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemStavRozpracovanostiText As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemStavRozpracovanosti As DevExpress.XtraLayout.SimpleLabelItem
End Class
End Namespace
