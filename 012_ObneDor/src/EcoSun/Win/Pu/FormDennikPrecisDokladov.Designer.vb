Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDennikPrecisDokladov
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDennikPrecisDokladov))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditDruhDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemDruhDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLookUpEditDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.BDateEditOd.Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.BDateEditOd.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDruhDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDruhDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(470, 112)
        Me.BLayoutControlMain.TabIndex = 0
        '
        'BLookUpEditDruhDokladu
        '
        Me.BLookUpEditDruhDokladu.DajLenPrezeranie = False
        Me.BLookUpEditDruhDokladu.EditValueObject = Nothing
        Me.BLookUpEditDruhDokladu.EnterIndex = 0
        Me.BLookUpEditDruhDokladu.EnterMoveNextControl = True
        Me.BLookUpEditDruhDokladu.EnterStop = False
        Me.BLookUpEditDruhDokladu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditDruhDokladu.Location = New System.Drawing.Point(126, 12)
        Me.BLookUpEditDruhDokladu.Name = "BLookUpEditDruhDokladu"
        Me.BLookUpEditDruhDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhDokladu.NoUpAndDown = True
        Me.BLookUpEditDruhDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDruhDokladu.Properties.NullText = ""
        Me.BLookUpEditDruhDokladu.Size = New System.Drawing.Size(332, 20)
        Me.BLookUpEditDruhDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDruhDokladu.TabIndex = 0
        Me.BLookUpEditDruhDokladu.VypniTriBodkyTlacitka = True
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 1
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.Location = New System.Drawing.Point(126, 36)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(332, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditOd.TabIndex = 1
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 3
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(362, 78)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(96, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 3
        Me.BSimpleButtonZrusit.Text = "&Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 2
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(237, 78)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(121, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 2
        Me.BSimpleButtonOK.Text = "&Prečíslovať"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDruhDokladu, Me.BLayoutControlItem7, Me.BEmptySpaceItem2, Me.BEmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroupMain.Name = "LayoutControlGroupMain"
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(470, 112)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'BLayoutControlItemDruhDokladu
        '
        Me.BLayoutControlItemDruhDokladu.Control = Me.BLookUpEditDruhDokladu
        Me.BLayoutControlItemDruhDokladu.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDruhDokladu.Name = "BLayoutControlItemDruhDokladu"
        Me.BLayoutControlItemDruhDokladu.Size = New System.Drawing.Size(450, 24)
        Me.BLayoutControlItemDruhDokladu.Text = "Druh účtovného dokladu"
        Me.BLayoutControlItemDruhDokladu.TextSize = New System.Drawing.Size(110, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BDateEditOd
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(450, 24)
        Me.BLayoutControlItem7.Text = "Dátum od"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.Location = New System.Drawing.Point(225, 66)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(125, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(125, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(125, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem3.Location = New System.Drawing.Point(350, 66)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 66)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(225, 26)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(450, 18)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormDennikPrecisDokladov
        '
        Me.AcceptButton = Me.BSimpleButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(470, 112)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDennikPrecisDokladov"
        Me.Text = "Prečíslovanie účtovných dokladov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLookUpEditDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.BDateEditOd.Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.BDateEditOd.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDruhDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditDruhDokladu As Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditOd As Fw.Win.bDateEdit
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemDruhDokladu As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
