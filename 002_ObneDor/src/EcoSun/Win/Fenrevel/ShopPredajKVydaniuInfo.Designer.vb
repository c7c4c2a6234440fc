Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ShopPredajKVydaniuInfo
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
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabelControlVydat = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControlZaplatit = New ObneDor.Fw.Win.bLabelControl()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemZaplatit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVydat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItemKoniec = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZaplatit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVydat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelControlVydat)
        Me.BLayoutControlMain.Controls.Add(Me.BLabelControlZaplatit)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(596, 72, 450, 400)
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(560, 359)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BLabelControlVydat
        '
        Me.BLabelControlVydat.Appearance.Font = New System.Drawing.Font("Tahoma", 87.24705!)
        Me.BLabelControlVydat.Appearance.Options.UseFont = True
        Me.BLabelControlVydat.Appearance.Options.UseTextOptions = True
        Me.BLabelControlVydat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelControlVydat.FontAutoSize = True
        Me.BLabelControlVydat.Location = New System.Drawing.Point(107, 171)
        Me.BLabelControlVydat.Name = "BLabelControlVydat"
        Me.BLabelControlVydat.Size = New System.Drawing.Size(441, 148)
        Me.BLabelControlVydat.StyleController = Me.BLayoutControlMain
        Me.BLabelControlVydat.TabIndex = 5
        Me.BLabelControlVydat.Text = "0,00"
        '
        'BLabelControlZaplatit
        '
        Me.BLabelControlZaplatit.Appearance.Font = New System.Drawing.Font("Tahoma", 87.24705!)
        Me.BLabelControlZaplatit.Appearance.Options.UseFont = True
        Me.BLabelControlZaplatit.Appearance.Options.UseTextOptions = True
        Me.BLabelControlZaplatit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelControlZaplatit.FontAutoSize = True
        Me.BLabelControlZaplatit.Location = New System.Drawing.Point(107, 12)
        Me.BLabelControlZaplatit.Name = "BLabelControlZaplatit"
        Me.BLabelControlZaplatit.Size = New System.Drawing.Size(441, 150)
        Me.BLabelControlZaplatit.StyleController = Me.BLayoutControlMain
        Me.BLabelControlZaplatit.TabIndex = 4
        Me.BLabelControlZaplatit.Text = "0,00"
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemZaplatit, Me.LayoutControlItemVydat, Me.LayoutControlItemKoniec, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.SplitterItem1, Me.EmptySpaceItem3, Me.SimpleSeparator1})
        Me.LayoutControlGroupRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(560, 359)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemZaplatit
        '
        Me.LayoutControlItemZaplatit.Control = Me.BLabelControlZaplatit
        Me.LayoutControlItemZaplatit.Location = New System.Drawing.Point(95, 0)
        Me.LayoutControlItemZaplatit.MinSize = New System.Drawing.Size(22, 16)
        Me.LayoutControlItemZaplatit.Name = "LayoutControlItemZaplatit"
        Me.LayoutControlItemZaplatit.Size = New System.Drawing.Size(445, 154)
        Me.LayoutControlItemZaplatit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemZaplatit.Text = "Zaplatiť"
        Me.LayoutControlItemZaplatit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZaplatit.TextVisible = False
        '
        'LayoutControlItemVydat
        '
        Me.LayoutControlItemVydat.Control = Me.BLabelControlVydat
        Me.LayoutControlItemVydat.Location = New System.Drawing.Point(95, 159)
        Me.LayoutControlItemVydat.MinSize = New System.Drawing.Size(22, 16)
        Me.LayoutControlItemVydat.Name = "LayoutControlItemVydat"
        Me.LayoutControlItemVydat.Size = New System.Drawing.Size(445, 152)
        Me.LayoutControlItemVydat.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVydat.Text = "Vydať"
        Me.LayoutControlItemVydat.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVydat.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 159)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(95, 152)
        Me.EmptySpaceItem1.Text = "K vydaniu"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem1.TextVisible = True
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.EmptySpaceItem2.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(95, 154)
        Me.EmptySpaceItem2.Text = "Zaplatiť"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem2.TextVisible = True
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 154)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(540, 5)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 313)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(371, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 311)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(540, 2)
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(383, 325)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(165, 22)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonKoniec.TabIndex = 6
        Me.BSimpleButtonKoniec.Text = "Zatvoriť"
        '
        'LayoutControlItemKoniec
        '
        Me.LayoutControlItemKoniec.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItemKoniec.Location = New System.Drawing.Point(371, 313)
        Me.LayoutControlItemKoniec.Name = "LayoutControlItemKoniec"
        Me.LayoutControlItemKoniec.Size = New System.Drawing.Size(169, 26)
        Me.LayoutControlItemKoniec.Text = "Koniec"
        Me.LayoutControlItemKoniec.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemKoniec.TextVisible = False
        '
        'ShopPredajKVydaniuInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonKoniec
        Me.ClientSize = New System.Drawing.Size(560, 359)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.MinimumSize = New System.Drawing.Size(400, 240)
        Me.Name = "ShopPredajKVydaniuInfo"
        Me.Text = "Zaplatiť a k vydaniu"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZaplatit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVydat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKoniec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BSimpleButtonKoniec As bSimpleButton
    Friend WithEvents BLabelControlVydat As bLabelControl
    Friend WithEvents BLabelControlZaplatit As bLabelControl
    Friend WithEvents LayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents LayoutControlItemZaplatit As bLayoutControlItem
    Friend WithEvents LayoutControlItemVydat As bLayoutControlItem
    Friend WithEvents LayoutControlItemKoniec As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
End Class
End Namespace
