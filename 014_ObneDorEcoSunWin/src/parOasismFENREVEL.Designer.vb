<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasismFENREVEL
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasismFENREVEL))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditInv = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditVI = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditVE = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPI = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditPE = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditSklady = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItemBase = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemSklad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItemDoklady = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItemPE = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPI = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVE = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVI = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemInv = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditInv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditVI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditVE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemBase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemInv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditInv)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditVI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditVE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPI)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditPE)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSklady)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(520, 320)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckedComboBoxEditInv
        '
        Me.BCheckedComboBoxEditInv.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditInv.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditInv.Location = New System.Drawing.Point(85, 176)
        Me.BCheckedComboBoxEditInv.Name = "BCheckedComboBoxEditInv"
        Me.BCheckedComboBoxEditInv.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditInv.NoUpAndDown = False
        Me.BCheckedComboBoxEditInv.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditInv.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditInv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditInv.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditInv.Size = New System.Drawing.Size(244, 20)
        Me.BCheckedComboBoxEditInv.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditInv.TabIndex = 9
        '
        'BCheckedComboBoxEditVI
        '
        Me.BCheckedComboBoxEditVI.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditVI.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditVI.Location = New System.Drawing.Point(85, 152)
        Me.BCheckedComboBoxEditVI.Name = "BCheckedComboBoxEditVI"
        Me.BCheckedComboBoxEditVI.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditVI.NoUpAndDown = False
        Me.BCheckedComboBoxEditVI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditVI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditVI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditVI.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditVI.Size = New System.Drawing.Size(244, 20)
        Me.BCheckedComboBoxEditVI.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditVI.TabIndex = 8
        '
        'BCheckedComboBoxEditVE
        '
        Me.BCheckedComboBoxEditVE.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditVE.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditVE.Location = New System.Drawing.Point(85, 128)
        Me.BCheckedComboBoxEditVE.Name = "BCheckedComboBoxEditVE"
        Me.BCheckedComboBoxEditVE.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditVE.NoUpAndDown = False
        Me.BCheckedComboBoxEditVE.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditVE.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditVE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditVE.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditVE.Size = New System.Drawing.Size(244, 20)
        Me.BCheckedComboBoxEditVE.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditVE.TabIndex = 7
        '
        'BCheckedComboBoxEditPI
        '
        Me.BCheckedComboBoxEditPI.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPI.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPI.Location = New System.Drawing.Point(85, 104)
        Me.BCheckedComboBoxEditPI.Name = "BCheckedComboBoxEditPI"
        Me.BCheckedComboBoxEditPI.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPI.NoUpAndDown = False
        Me.BCheckedComboBoxEditPI.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPI.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPI.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPI.Size = New System.Drawing.Size(244, 20)
        Me.BCheckedComboBoxEditPI.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPI.TabIndex = 6
        '
        'BCheckedComboBoxEditPE
        '
        Me.BCheckedComboBoxEditPE.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditPE.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditPE.Location = New System.Drawing.Point(85, 80)
        Me.BCheckedComboBoxEditPE.Name = "BCheckedComboBoxEditPE"
        Me.BCheckedComboBoxEditPE.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditPE.NoUpAndDown = False
        Me.BCheckedComboBoxEditPE.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditPE.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditPE.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditPE.Size = New System.Drawing.Size(244, 20)
        Me.BCheckedComboBoxEditPE.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditPE.TabIndex = 5
        '
        'BCheckedComboBoxEditSklady
        '
        Me.BCheckedComboBoxEditSklady.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSklady.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSklady.Location = New System.Drawing.Point(85, 29)
        Me.BCheckedComboBoxEditSklady.Name = "BCheckedComboBoxEditSklady"
        Me.BCheckedComboBoxEditSklady.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSklady.NoUpAndDown = False
        Me.BCheckedComboBoxEditSklady.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSklady.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditSklady.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSklady.Size = New System.Drawing.Size(164, 20)
        Me.BCheckedComboBoxEditSklady.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditSklady.TabIndex = 4
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItemBase, Me.BLayoutControlItemSklad, Me.BEmptySpaceItem1, Me.BEmptySpaceItem3, Me.SimpleLabelItemDoklady, Me.BLayoutControlItemPE, Me.BLayoutControlItemPI, Me.BLayoutControlItemVE, Me.BLayoutControlItemVI, Me.BLayoutControlItemInv, Me.BEmptySpaceItem4, Me.BEmptySpaceItem2})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(520, 320)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItemBase
        '
        Me.SimpleLabelItemBase.AllowHotTrack = False
        Me.SimpleLabelItemBase.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemBase.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemBase.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemBase.Name = "SimpleLabelItemBase"
        Me.SimpleLabelItemBase.Size = New System.Drawing.Size(500, 17)
        Me.SimpleLabelItemBase.Text = resources.GetString("SimpleLabelItemBase.Text")
        Me.SimpleLabelItemBase.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemBase.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItemSklad
        '
        Me.BLayoutControlItemSklad.Control = Me.BCheckedComboBoxEditSklady
        Me.BLayoutControlItemSklad.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItemSklad.Name = "BLayoutControlItemSklad"
        Me.BLayoutControlItemSklad.Size = New System.Drawing.Size(241, 24)
        Me.BLayoutControlItemSklad.Text = resources.GetString("BLayoutControlItemSklad.Text")
        Me.BLayoutControlItemSklad.TextSize = New System.Drawing.Size(70, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(241, 17)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(259, 24)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 41)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(500, 10)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItemDoklady
        '
        Me.SimpleLabelItemDoklady.AllowHotTrack = False
        Me.SimpleLabelItemDoklady.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemDoklady.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemDoklady.Location = New System.Drawing.Point(0, 51)
        Me.SimpleLabelItemDoklady.Name = "SimpleLabelItemDoklady"
        Me.SimpleLabelItemDoklady.Size = New System.Drawing.Size(500, 17)
        Me.SimpleLabelItemDoklady.Text = resources.GetString("SimpleLabelItemDoklady.Text")
        Me.SimpleLabelItemDoklady.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItemDoklady.TextSize = New System.Drawing.Size(217, 13)
        '
        'BLayoutControlItemPE
        '
        Me.BLayoutControlItemPE.Control = Me.BCheckedComboBoxEditPE
        Me.BLayoutControlItemPE.Location = New System.Drawing.Point(0, 68)
        Me.BLayoutControlItemPE.Name = "BLayoutControlItemPE"
        Me.BLayoutControlItemPE.Size = New System.Drawing.Size(321, 24)
        Me.BLayoutControlItemPE.Text = resources.GetString("BLayoutControlItemPE.Text")
        Me.BLayoutControlItemPE.TextSize = New System.Drawing.Size(70, 13)
        '
        'BLayoutControlItemPI
        '
        Me.BLayoutControlItemPI.Control = Me.BCheckedComboBoxEditPI
        Me.BLayoutControlItemPI.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemPI.Name = "BLayoutControlItemPI"
        Me.BLayoutControlItemPI.Size = New System.Drawing.Size(321, 24)
        Me.BLayoutControlItemPI.Text = resources.GetString("BLayoutControlItemPI.Text")
        Me.BLayoutControlItemPI.TextSize = New System.Drawing.Size(70, 13)
        '
        'BLayoutControlItemVE
        '
        Me.BLayoutControlItemVE.Control = Me.BCheckedComboBoxEditVE
        Me.BLayoutControlItemVE.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemVE.Name = "BLayoutControlItemVE"
        Me.BLayoutControlItemVE.Size = New System.Drawing.Size(321, 24)
        Me.BLayoutControlItemVE.Text = resources.GetString("BLayoutControlItemVE.Text")
        Me.BLayoutControlItemVE.TextSize = New System.Drawing.Size(70, 13)
        '
        'BLayoutControlItemVI
        '
        Me.BLayoutControlItemVI.Control = Me.BCheckedComboBoxEditVI
        Me.BLayoutControlItemVI.Location = New System.Drawing.Point(0, 140)
        Me.BLayoutControlItemVI.Name = "BLayoutControlItemVI"
        Me.BLayoutControlItemVI.Size = New System.Drawing.Size(321, 24)
        Me.BLayoutControlItemVI.Text = resources.GetString("BLayoutControlItemVI.Text")
        Me.BLayoutControlItemVI.TextSize = New System.Drawing.Size(70, 13)
        '
        'BLayoutControlItemInv
        '
        Me.BLayoutControlItemInv.Control = Me.BCheckedComboBoxEditInv
        Me.BLayoutControlItemInv.Location = New System.Drawing.Point(0, 164)
        Me.BLayoutControlItemInv.Name = "BLayoutControlItemInv"
        Me.BLayoutControlItemInv.Size = New System.Drawing.Size(321, 24)
        Me.BLayoutControlItemInv.Text = resources.GetString("BLayoutControlItemInv.Text")
        Me.BLayoutControlItemInv.TextSize = New System.Drawing.Size(70, 13)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 188)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(321, 112)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(321, 68)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(179, 232)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'parOasismFENREVEL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parOasismFENREVEL"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditInv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditVI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditVE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemBase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemInv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemBase As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckedComboBoxEditInv As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditVI As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditVE As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditPI As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditPE As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxEditSklady As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemSklad As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItemDoklady As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLayoutControlItemPE As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPI As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemVE As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemVI As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemInv As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As Fw.Win.bEmptySpaceItem
End Class
