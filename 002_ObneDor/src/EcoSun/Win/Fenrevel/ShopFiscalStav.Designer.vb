Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ShopFiscalStav
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopFiscalStav))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemNadpisDen = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemObchodnyDen = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemObrat = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemNadpisInfo = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem6 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem7 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem8 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem9 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItemDriver = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemCHDU = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemProtokol = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemPlatnostAU = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem10 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemBlocky = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemSN = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItemExtSN = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNadpisDen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemObchodnyDen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemObrat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNadpisInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDriver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemCHDU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemProtokol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemPlatnostAU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemBlocky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemExtSN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZatvorit)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(748, 85, 450, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(314, 252)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonZatvorit
        '
        Me.BSimpleButtonZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZatvorit.EnterIndex = 0
        Me.BSimpleButtonZatvorit.EnterMoveNextControl = False
        Me.BSimpleButtonZatvorit.EnterStop = False
        Me.BSimpleButtonZatvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZatvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZatvorit.Location = New System.Drawing.Point(205, 218)
        Me.BSimpleButtonZatvorit.Name = "BSimpleButtonZatvorit"
        Me.BSimpleButtonZatvorit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZatvorit.Size = New System.Drawing.Size(97, 22)
        Me.BSimpleButtonZatvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZatvorit.TabIndex = 4
        Me.BSimpleButtonZatvorit.Text = "Zatvoriť"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.EmptySpaceItem2, Me.SimpleLabelItemNadpisDen, Me.SimpleLabelItem2, Me.SimpleLabelItemObchodnyDen, Me.SimpleLabelItem3, Me.EmptySpaceItem4, Me.SimpleLabelItemObrat, Me.SimpleLabelItemNadpisInfo, Me.SimpleLabelItem6, Me.SimpleLabelItem7, Me.SimpleLabelItem8, Me.SimpleLabelItem9, Me.EmptySpaceItem5, Me.SimpleLabelItemDriver, Me.SimpleLabelItemCHDU, Me.SimpleLabelItemProtokol, Me.SimpleLabelItemPlatnostAU, Me.SimpleLabelItem10, Me.SimpleLabelItemBlocky, Me.SimpleLabelItem1, Me.SimpleLabelItem4, Me.SimpleLabelItemSN, Me.SimpleLabelItemExtSN})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(314, 252)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 187)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(294, 19)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonZatvorit
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(193, 206)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(101, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 206)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(193, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemNadpisDen
        '
        Me.SimpleLabelItemNadpisDen.AllowHotTrack = False
        Me.SimpleLabelItemNadpisDen.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemNadpisDen.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNadpisDen.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemNadpisDen.Name = "SimpleLabelItemNadpisDen"
        Me.SimpleLabelItemNadpisDen.Size = New System.Drawing.Size(294, 17)
        Me.SimpleLabelItemNadpisDen.Text = "Denný predaj"
        Me.SimpleLabelItemNadpisDen.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(10, 17)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(157, 17)
        Me.SimpleLabelItem2.Text = "Otvorený obchodný deň"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItemObchodnyDen
        '
        Me.SimpleLabelItemObchodnyDen.AllowHotTrack = False
        Me.SimpleLabelItemObchodnyDen.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemObchodnyDen.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemObchodnyDen.Location = New System.Drawing.Point(167, 17)
        Me.SimpleLabelItemObchodnyDen.Name = "SimpleLabelItemObchodnyDen"
        Me.SimpleLabelItemObchodnyDen.Size = New System.Drawing.Size(127, 17)
        Me.SimpleLabelItemObchodnyDen.Text = "-"
        Me.SimpleLabelItemObchodnyDen.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(10, 34)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(157, 17)
        Me.SimpleLabelItem3.Text = "Obrat"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 17)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 51)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemObrat
        '
        Me.SimpleLabelItemObrat.AllowHotTrack = False
        Me.SimpleLabelItemObrat.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemObrat.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemObrat.Location = New System.Drawing.Point(167, 34)
        Me.SimpleLabelItemObrat.Name = "SimpleLabelItemObrat"
        Me.SimpleLabelItemObrat.Size = New System.Drawing.Size(127, 17)
        Me.SimpleLabelItemObrat.Text = "-"
        Me.SimpleLabelItemObrat.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItemNadpisInfo
        '
        Me.SimpleLabelItemNadpisInfo.AllowHotTrack = False
        Me.SimpleLabelItemNadpisInfo.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemNadpisInfo.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNadpisInfo.Location = New System.Drawing.Point(0, 68)
        Me.SimpleLabelItemNadpisInfo.Name = "SimpleLabelItemNadpisInfo"
        Me.SimpleLabelItemNadpisInfo.Size = New System.Drawing.Size(294, 17)
        Me.SimpleLabelItemNadpisInfo.Text = "Informácie"
        Me.SimpleLabelItemNadpisInfo.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(10, 85)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(157, 17)
        Me.SimpleLabelItem6.Text = "Verzia ovládača"
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(10, 102)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(157, 17)
        Me.SimpleLabelItem7.Text = "Verzia CHDÚ"
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(10, 119)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(157, 17)
        Me.SimpleLabelItem8.Text = "Verzia protokolu"
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItem9
        '
        Me.SimpleLabelItem9.AllowHotTrack = False
        Me.SimpleLabelItem9.Location = New System.Drawing.Point(10, 170)
        Me.SimpleLabelItem9.Name = "SimpleLabelItem9"
        Me.SimpleLabelItem9.Size = New System.Drawing.Size(157, 17)
        Me.SimpleLabelItem9.Text = "Platnosť AU"
        Me.SimpleLabelItem9.TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 85)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 102)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemDriver
        '
        Me.SimpleLabelItemDriver.AllowHotTrack = False
        Me.SimpleLabelItemDriver.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemDriver.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemDriver.Location = New System.Drawing.Point(167, 85)
        Me.SimpleLabelItemDriver.Name = "SimpleLabelItemDriver"
        Me.SimpleLabelItemDriver.Size = New System.Drawing.Size(127, 17)
        Me.SimpleLabelItemDriver.Text = "-"
        Me.SimpleLabelItemDriver.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItemCHDU
        '
        Me.SimpleLabelItemCHDU.AllowHotTrack = False
        Me.SimpleLabelItemCHDU.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemCHDU.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemCHDU.Location = New System.Drawing.Point(167, 102)
        Me.SimpleLabelItemCHDU.Name = "SimpleLabelItemCHDU"
        Me.SimpleLabelItemCHDU.Size = New System.Drawing.Size(127, 17)
        Me.SimpleLabelItemCHDU.Text = "-"
        Me.SimpleLabelItemCHDU.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItemProtokol
        '
        Me.SimpleLabelItemProtokol.AllowHotTrack = False
        Me.SimpleLabelItemProtokol.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemProtokol.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemProtokol.Location = New System.Drawing.Point(167, 119)
        Me.SimpleLabelItemProtokol.Name = "SimpleLabelItemProtokol"
        Me.SimpleLabelItemProtokol.Size = New System.Drawing.Size(127, 17)
        Me.SimpleLabelItemProtokol.Text = "-"
        Me.SimpleLabelItemProtokol.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItemPlatnostAU
        '
        Me.SimpleLabelItemPlatnostAU.AllowHotTrack = False
        Me.SimpleLabelItemPlatnostAU.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemPlatnostAU.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemPlatnostAU.Location = New System.Drawing.Point(167, 170)
        Me.SimpleLabelItemPlatnostAU.Name = "SimpleLabelItemPlatnostAU"
        Me.SimpleLabelItemPlatnostAU.Size = New System.Drawing.Size(127, 17)
        Me.SimpleLabelItemPlatnostAU.Text = "-"
        Me.SimpleLabelItemPlatnostAU.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItem10
        '
        Me.SimpleLabelItem10.AllowHotTrack = False
        Me.SimpleLabelItem10.Location = New System.Drawing.Point(10, 51)
        Me.SimpleLabelItem10.Name = "SimpleLabelItem10"
        Me.SimpleLabelItem10.Size = New System.Drawing.Size(157, 17)
        Me.SimpleLabelItem10.Text = "Počet dokladov"
        Me.SimpleLabelItem10.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItemBlocky
        '
        Me.SimpleLabelItemBlocky.AllowHotTrack = False
        Me.SimpleLabelItemBlocky.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemBlocky.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemBlocky.Location = New System.Drawing.Point(167, 51)
        Me.SimpleLabelItemBlocky.Name = "SimpleLabelItemBlocky"
        Me.SimpleLabelItemBlocky.Size = New System.Drawing.Size(127, 17)
        Me.SimpleLabelItemBlocky.Text = "-"
        Me.SimpleLabelItemBlocky.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(10, 136)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(157, 17)
        Me.SimpleLabelItem1.Text = "Sériové číslo"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(10, 153)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(157, 17)
        Me.SimpleLabelItem4.Text = "Externé sériové číslo"
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItemSN
        '
        Me.SimpleLabelItemSN.AllowHotTrack = False
        Me.SimpleLabelItemSN.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemSN.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemSN.Location = New System.Drawing.Point(167, 136)
        Me.SimpleLabelItemSN.Name = "SimpleLabelItemSN"
        Me.SimpleLabelItemSN.Size = New System.Drawing.Size(127, 17)
        Me.SimpleLabelItemSN.Text = "-"
        Me.SimpleLabelItemSN.TextSize = New System.Drawing.Size(117, 13)
        '
        'SimpleLabelItemExtSN
        '
        Me.SimpleLabelItemExtSN.AllowHotTrack = False
        Me.SimpleLabelItemExtSN.AppearanceItemCaption.Options.UseTextOptions = True
        Me.SimpleLabelItemExtSN.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SimpleLabelItemExtSN.Location = New System.Drawing.Point(167, 153)
        Me.SimpleLabelItemExtSN.Name = "SimpleLabelItemExtSN"
        Me.SimpleLabelItemExtSN.Size = New System.Drawing.Size(127, 17)
        Me.SimpleLabelItemExtSN.Text = "-"
        Me.SimpleLabelItemExtSN.TextSize = New System.Drawing.Size(117, 13)
        '
        'ShopFiscalStav
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZatvorit
        Me.ClientSize = New System.Drawing.Size(314, 252)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.LayNewPouzit = False
        Me.MinimumSize = New System.Drawing.Size(330, 280)
        Me.Name = "ShopFiscalStav"
        Me.Text = "Stav fiškálnej tlačiarne"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNadpisDen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemObchodnyDen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemObrat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNadpisInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDriver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemCHDU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemProtokol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemPlatnostAU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemBlocky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemExtSN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZatvorit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemNadpisDen As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemObchodnyDen As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemObrat As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemNadpisInfo As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem6 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem7 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem8 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem9 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItemDriver As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemCHDU As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemProtokol As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemPlatnostAU As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem10 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemBlocky As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemSN As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemExtSN As DevExpress.XtraLayout.SimpleLabelItem

End Class
End Namespace
