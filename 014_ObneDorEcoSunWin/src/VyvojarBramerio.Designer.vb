<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VyvojarBramerio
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
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonGO = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemKoniec = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemGO = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.UPanelDokladDiagram1 = New ObneDor.EcoSun.Win.uPanelDokladDiagram()
        Me.BLayoutControlItemDiagram = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKoniec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemGO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDiagram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.UPanelDokladDiagram1)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGO)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(574, 204, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(769, 402)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonGO
        '
        Me.BSimpleButtonGO.EnterIndex = 0
        Me.BSimpleButtonGO.EnterMoveNextControl = False
        Me.BSimpleButtonGO.EnterStop = False
        Me.BSimpleButtonGO.Location = New System.Drawing.Point(5, 375)
        Me.BSimpleButtonGO.Name = "BSimpleButtonGO"
        Me.BSimpleButtonGO.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGO.Size = New System.Drawing.Size(182, 22)
        Me.BSimpleButtonGO.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGO.TabIndex = 6
        Me.BSimpleButtonGO.Text = "GO"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(581, 375)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(183, 22)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonKoniec.TabIndex = 4
        Me.BSimpleButtonKoniec.Text = "Zatvoriť"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKoniec, Me.LayoutControlItemGO, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.BLayoutControlItemDiagram})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(769, 402)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemKoniec
        '
        Me.LayoutControlItemKoniec.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItemKoniec.Location = New System.Drawing.Point(576, 370)
        Me.LayoutControlItemKoniec.Name = "LayoutControlItemKoniec"
        Me.LayoutControlItemKoniec.Size = New System.Drawing.Size(193, 32)
        Me.LayoutControlItemKoniec.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemKoniec.TextVisible = False
        '
        'LayoutControlItemGO
        '
        Me.LayoutControlItemGO.Control = Me.BSimpleButtonGO
        Me.LayoutControlItemGO.Location = New System.Drawing.Point(0, 370)
        Me.LayoutControlItemGO.Name = "LayoutControlItemGO"
        Me.LayoutControlItemGO.Size = New System.Drawing.Size(192, 32)
        Me.LayoutControlItemGO.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemGO.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(192, 370)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(384, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 360)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(769, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'UPanelDokladDiagram1
        '
        Me.UPanelDokladDiagram1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelDokladDiagram1.Name = "UPanelDokladDiagram1"
        Me.UPanelDokladDiagram1.Size = New System.Drawing.Size(759, 350)
        Me.UPanelDokladDiagram1.TabIndex = 7
        '
        'BLayoutControlItemDiagram
        '
        Me.BLayoutControlItemDiagram.Control = Me.UPanelDokladDiagram1
        Me.BLayoutControlItemDiagram.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDiagram.Name = "BLayoutControlItemDiagram"
        Me.BLayoutControlItemDiagram.Size = New System.Drawing.Size(769, 360)
        Me.BLayoutControlItemDiagram.Text = "Diagram"
        Me.BLayoutControlItemDiagram.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDiagram.TextVisible = False
        '
        'VyvojarBramerio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(769, 402)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.EnterCyklus = ObneDor.Fw.Win.bXtraForm.eEnterCyklus.HladajControlZvysujIndex
        Me.Name = "VyvojarBramerio"
        Me.Text = "Bramerio - vývojár"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKoniec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemGO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDiagram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButtonKoniec As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlGroupMain As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemKoniec As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonGO As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemGO As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UPanelDokladDiagram1 As uPanelDokladDiagram
    Friend WithEvents BLayoutControlItemDiagram As Fw.Win.bLayoutControlItem
End Class
