Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopPredajReferenciaVratenie
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopPredajReferenciaVratenie))
        Me.bLayoutControl = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditCislo202 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditUid = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditCislo = New ObneDor.Fw.Win.bSpinEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemNadpis = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layUid = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layCislo202 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bLayoutControl.SuspendLayout()
        CType(Me.BSpinEditCislo202.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNadpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCislo202, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bLayoutControl
        '
        Me.bLayoutControl.Controls.Add(Me.BSpinEditCislo202)
        Me.bLayoutControl.Controls.Add(Me.BTextEditUid)
        Me.bLayoutControl.Controls.Add(Me.BSpinEditCislo)
        Me.bLayoutControl.Controls.Add(Me.BDateEditDatum)
        Me.bLayoutControl.Controls.Add(Me.cmdZrusit)
        Me.bLayoutControl.Controls.Add(Me.cmdOK)
        Me.bLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.bLayoutControl.Name = "bLayoutControl"
        Me.bLayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(835, 135, 484, 436)
        Me.bLayoutControl.OptionsFocus.AllowFocusGroups = False
        Me.bLayoutControl.Root = Me.Root
        Me.bLayoutControl.Size = New System.Drawing.Size(351, 181)
        Me.bLayoutControl.TabIndex = 0
        Me.bLayoutControl.Text = "BLayoutControl1"
        Me.bLayoutControl.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSpinEditCislo202
        '
        Me.BSpinEditCislo202.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditCislo202.Location = New System.Drawing.Point(101, 87)
        Me.BSpinEditCislo202.Name = "BSpinEditCislo202"
        Me.BSpinEditCislo202.NoUpAndDown = True
        Me.BSpinEditCislo202.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditCislo202.Size = New System.Drawing.Size(72, 20)
        Me.BSpinEditCislo202.StyleController = Me.bLayoutControl
        Me.BSpinEditCislo202.TabIndex = 7
        '
        'BTextEditUid
        '
        Me.BTextEditUid.EnterIndex = 0
        Me.BTextEditUid.EnterStop = False
        Me.BTextEditUid.HodnotaAutomatickyPamatat = False
        Me.BTextEditUid.Location = New System.Drawing.Point(48, 111)
        Me.BTextEditUid.Name = "BTextEditUid"
        Me.BTextEditUid.NoUpAndDown = True
        Me.BTextEditUid.ReadOnlyKeepNormalColors = True
        Me.BTextEditUid.Size = New System.Drawing.Size(291, 20)
        Me.BTextEditUid.StyleController = Me.bLayoutControl
        Me.BTextEditUid.TabIndex = 6
        '
        'BSpinEditCislo
        '
        Me.BSpinEditCislo.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditCislo.Location = New System.Drawing.Point(48, 63)
        Me.BSpinEditCislo.Name = "BSpinEditCislo"
        Me.BSpinEditCislo.NoUpAndDown = True
        Me.BSpinEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditCislo.Properties.MaxValue = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.BSpinEditCislo.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditCislo.Size = New System.Drawing.Size(125, 20)
        Me.BSpinEditCislo.StyleController = Me.bLayoutControl
        Me.BSpinEditCislo.TabIndex = 5
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(48, 39)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(125, 20)
        Me.BDateEditDatum.StyleController = Me.bLayoutControl
        Me.BDateEditDatum.TabIndex = 4
        '
        'cmdZrusit
        '
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdZrusit.Location = New System.Drawing.Point(257, 147)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.Size = New System.Drawing.Size(82, 22)
        Me.cmdZrusit.StyleController = Me.bLayoutControl
        Me.cmdZrusit.TabIndex = 2
        Me.cmdZrusit.Text = "Zrušiť"
        '
        'cmdOK
        '
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.ImageOptions.Image = CType(resources.GetObject("cmdOK.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(143, 147)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.Size = New System.Drawing.Size(110, 22)
        Me.cmdOK.StyleController = Me.bLayoutControl
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.BLayoutControlItemDatum, Me.BLayoutControlItemCislo, Me.SimpleLabelItemNadpis, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.layUid, Me.layCislo202})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(351, 181)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdOK
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(131, 135)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(114, 26)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdZrusit
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(245, 135)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(86, 26)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 135)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(131, 26)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 123)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(331, 12)
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 27)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(165, 24)
        Me.BLayoutControlItemDatum.Text = "Dátum"
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(31, 13)
        '
        'BLayoutControlItemCislo
        '
        Me.BLayoutControlItemCislo.Control = Me.BSpinEditCislo
        Me.BLayoutControlItemCislo.Location = New System.Drawing.Point(0, 51)
        Me.BLayoutControlItemCislo.Name = "BLayoutControlItemCislo"
        Me.BLayoutControlItemCislo.Size = New System.Drawing.Size(165, 24)
        Me.BLayoutControlItemCislo.Text = "Číslo"
        Me.BLayoutControlItemCislo.TextSize = New System.Drawing.Size(31, 13)
        '
        'SimpleLabelItemNadpis
        '
        Me.SimpleLabelItemNadpis.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItemNadpis.Name = "SimpleLabelItemNadpis"
        Me.SimpleLabelItemNadpis.Size = New System.Drawing.Size(331, 17)
        Me.SimpleLabelItemNadpis.Text = "Pôvodný bloček:"
        Me.SimpleLabelItemNadpis.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemNadpis.TextSize = New System.Drawing.Size(79, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 17)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(331, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(165, 27)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(166, 72)
        '
        'layUid
        '
        Me.layUid.Control = Me.BTextEditUid
        Me.layUid.Location = New System.Drawing.Point(0, 99)
        Me.layUid.Name = "layUid"
        Me.layUid.Size = New System.Drawing.Size(331, 24)
        Me.layUid.Text = "UID"
        Me.layUid.TextSize = New System.Drawing.Size(31, 13)
        '
        'layCislo202
        '
        Me.layCislo202.Control = Me.BSpinEditCislo202
        Me.layCislo202.Location = New System.Drawing.Point(0, 75)
        Me.layCislo202.Name = "layCislo202"
        Me.layCislo202.Size = New System.Drawing.Size(165, 24)
        Me.layCislo202.Text = "Číslo FA typu 202"
        Me.layCislo202.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layCislo202.TextSize = New System.Drawing.Size(84, 13)
        Me.layCislo202.TextToControlDistance = 5
        '
        'ShopPredajReferenciaVratenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdZrusit
        Me.ClientSize = New System.Drawing.Size(351, 181)
        Me.Controls.Add(Me.bLayoutControl)
        Me.Name = "ShopPredajReferenciaVratenie"
        Me.Text = "Vrátenie"
        CType(Me.bLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bLayoutControl.ResumeLayout(False)
        CType(Me.BSpinEditCislo202.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUid.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNadpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCislo202, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bLayoutControl As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents cmdZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents cmdOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSpinEditCislo As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatum As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemNadpis As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditUid As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layUid As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditCislo202 As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents layCislo202 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
