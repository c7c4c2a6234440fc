<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AldeRixExportDoOfflineForm
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AldeRixExportDoOfflineForm))
        Me.Main = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditEXE = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditUzivatel = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditCesta = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCesta = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUzivatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemEXE = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Main.SuspendLayout()
        CType(Me.BCheckEditEXE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCesta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemEXE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Main
        '
        Me.Main.Controls.Add(Me.BCheckEditEXE)
        Me.Main.Controls.Add(Me.BLookUpEditUzivatel)
        Me.Main.Controls.Add(Me.BTextEditCesta)
        Me.Main.Controls.Add(Me.BSimpleButtonZrusit)
        Me.Main.Controls.Add(Me.BSimpleButtonOK)
        Me.Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Main.Location = New System.Drawing.Point(0, 0)
        Me.Main.Name = "Main"
        Me.Main.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(736, 44, 650, 400)
        Me.Main.Root = Me.Root
        Me.Main.Size = New System.Drawing.Size(491, 107)
        Me.Main.TabIndex = 0
        Me.Main.Text = "BLayoutControl1"
        '
        'BCheckEditEXE
        '
        Me.BCheckEditEXE.EnterIndex = 0
        Me.BCheckEditEXE.EnterStop = False
        Me.BCheckEditEXE.HodnotaAutomatickyPamatat = True
        Me.BCheckEditEXE.Location = New System.Drawing.Point(257, 36)
        Me.BCheckEditEXE.Name = "BCheckEditEXE"
        Me.BCheckEditEXE.Properties.Caption = resources.GetString("BCheckEditEXE.Properties.Caption")
        Me.BCheckEditEXE.Size = New System.Drawing.Size(222, 19)
        Me.BCheckEditEXE.StyleController = Me.Main
        Me.BCheckEditEXE.TabIndex = 8
        '
        'BLookUpEditUzivatel
        '
        Me.BLookUpEditUzivatel.DajLenPrezeranie = False
        Me.BLookUpEditUzivatel.EditValueObject = Nothing
        Me.BLookUpEditUzivatel.EnterIndex = 0
        Me.BLookUpEditUzivatel.EnterStop = False
        Me.BLookUpEditUzivatel.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditUzivatel.Location = New System.Drawing.Point(97, 36)
        Me.BLookUpEditUzivatel.Name = "BLookUpEditUzivatel"
        Me.BLookUpEditUzivatel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUzivatel.NoUpAndDown = True
        Me.BLookUpEditUzivatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditUzivatel.Size = New System.Drawing.Size(146, 20)
        Me.BLookUpEditUzivatel.StyleController = Me.Main
        Me.BLookUpEditUzivatel.TabIndex = 7
        Me.BLookUpEditUzivatel.VypniTriBodkyTlacitka = False
        '
        'BTextEditCesta
        '
        Me.BTextEditCesta.EnterIndex = 0
        Me.BTextEditCesta.EnterStop = False
        Me.BTextEditCesta.HodnotaAutomatickyPamatat = False
        Me.BTextEditCesta.Location = New System.Drawing.Point(97, 12)
        Me.BTextEditCesta.Name = "BTextEditCesta"
        Me.BTextEditCesta.NoUpAndDown = True
        Me.BTextEditCesta.Properties.ReadOnly = True
        Me.BTextEditCesta.ReadOnlyKeepNormalColors = True
        Me.BTextEditCesta.Size = New System.Drawing.Size(382, 20)
        Me.BTextEditCesta.StyleController = Me.Main
        Me.BTextEditCesta.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(364, 73)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(115, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.Main
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = resources.GetString("BSimpleButtonZrusit.Text")
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(247, 73)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(113, 22)
        Me.BSimpleButtonOK.StyleController = Me.Main
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "OK"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.BLayoutControlItemOK, Me.BLayoutControlItem2, Me.BLayoutControlItemCesta, Me.BLayoutControlItemUzivatel, Me.BLayoutControlItemEXE, Me.EmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(491, 107)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(471, 13)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 61)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(235, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(235, 61)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(117, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(352, 61)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(119, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemCesta
        '
        Me.BLayoutControlItemCesta.Control = Me.BTextEditCesta
        Me.BLayoutControlItemCesta.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemCesta.Name = "BLayoutControlItemCesta"
        Me.BLayoutControlItemCesta.Size = New System.Drawing.Size(471, 24)
        Me.BLayoutControlItemCesta.Text = resources.GetString("BLayoutControlItemCesta.Text")
        Me.BLayoutControlItemCesta.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItemUzivatel
        '
        Me.BLayoutControlItemUzivatel.Control = Me.BLookUpEditUzivatel
        Me.BLayoutControlItemUzivatel.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemUzivatel.Name = "BLayoutControlItemUzivatel"
        Me.BLayoutControlItemUzivatel.Size = New System.Drawing.Size(235, 24)
        Me.BLayoutControlItemUzivatel.Text = resources.GetString("BLayoutControlItemUzivatel.Text")
        Me.BLayoutControlItemUzivatel.TextSize = New System.Drawing.Size(82, 13)
        '
        'BLayoutControlItemEXE
        '
        Me.BLayoutControlItemEXE.Control = Me.BCheckEditEXE
        Me.BLayoutControlItemEXE.Location = New System.Drawing.Point(245, 24)
        Me.BLayoutControlItemEXE.Name = "BLayoutControlItemEXE"
        Me.BLayoutControlItemEXE.Size = New System.Drawing.Size(226, 24)
        Me.BLayoutControlItemEXE.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemEXE.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(235, 24)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'AldeRixExportDoOfflineForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(491, 107)
        Me.Controls.Add(Me.Main)
        Me.Name = "AldeRixExportDoOfflineForm"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Main.ResumeLayout(False)
        CType(Me.BCheckEditEXE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCesta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemEXE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Main As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditEXE As Fw.Win.bCheckEdit
    Friend WithEvents BLookUpEditUzivatel As Fw.Win.bLookUpEdit
    Friend WithEvents BTextEditCesta As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemCesta As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemUzivatel As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemEXE As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
