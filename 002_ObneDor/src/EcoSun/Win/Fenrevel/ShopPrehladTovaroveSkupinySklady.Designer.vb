Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopPrehladTovaroveSkupinySklady
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopPrehladTovaroveSkupinySklady))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit
        Me.BCheckEditSklady = New ObneDor.Fw.Win.bCheckEdit
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit
        Me.BCheckEditSumar = New ObneDor.Fw.Win.bCheckEdit
        Me.BLookUpEditDKP = New ObneDor.Fw.Win.bLookUpEdit
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItemOd = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItemSklady = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItemDo = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItemSumar = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLayoutControlItemDKP = New ObneDor.Fw.Win.bLayoutControlItem
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSumar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDKP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSumar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDKP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditSklady)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditSumar)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditDKP)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(905, 177, 470, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(307, 142)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.Location = New System.Drawing.Point(63, 36)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(107, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditDo.TabIndex = 9
        '
        'BCheckEditSklady
        '
        Me.BCheckEditSklady.EnterIndex = 0
        Me.BCheckEditSklady.EnterStop = False
        Me.BCheckEditSklady.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSklady.Location = New System.Drawing.Point(188, 36)
        Me.BCheckEditSklady.Name = "BCheckEditSklady"
        Me.BCheckEditSklady.Properties.Caption = "Po skladoch"
        Me.BCheckEditSklady.Size = New System.Drawing.Size(107, 20)
        Me.BCheckEditSklady.StyleController = Me.BLayoutControlMain
        Me.BCheckEditSklady.TabIndex = 8
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(174, 108)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(121, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 7
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(75, 108)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(95, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 6
        Me.BSimpleButtonOK.Text = "OK"
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.Location = New System.Drawing.Point(63, 12)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(107, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditOd.TabIndex = 4
        '
        'BCheckEditSumar
        '
        Me.BCheckEditSumar.EnterIndex = 0
        Me.BCheckEditSumar.EnterStop = False
        Me.BCheckEditSumar.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSumar.Location = New System.Drawing.Point(188, 12)
        Me.BCheckEditSumar.Name = "BCheckEditSumar"
        Me.BCheckEditSumar.Properties.Caption = "Sumárne"
        Me.BCheckEditSumar.Size = New System.Drawing.Size(107, 20)
        Me.BCheckEditSumar.StyleController = Me.BLayoutControlMain
        Me.BCheckEditSumar.TabIndex = 8
        '
        'BLookUpEditDKP
        '
        Me.BLookUpEditDKP.DajLenPrezeranie = False
        Me.BLookUpEditDKP.EditValueObject = Nothing
        Me.BLookUpEditDKP.EnterIndex = 0
        Me.BLookUpEditDKP.EnterStop = False
        Me.BLookUpEditDKP.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDKP.Location = New System.Drawing.Point(36, 60)
        Me.BLookUpEditDKP.Name = "BLookUpEditDKP"
        Me.BLookUpEditDKP.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDKP.NoUpAndDown = True
        Me.BLookUpEditDKP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDKP.Size = New System.Drawing.Size(259, 20)
        Me.BLookUpEditDKP.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditDKP.TabIndex = 7
        Me.BLookUpEditDKP.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOd, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItemDo, Me.LayoutControlItemSumar, Me.LayoutControlItemSklady, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.BLayoutControlItemDKP})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(307, 142)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemOd
        '
        Me.LayoutControlItemOd.Control = Me.BDateEditOd
        Me.LayoutControlItemOd.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOd.Name = "LayoutControlItemOd"
        Me.LayoutControlItemOd.Size = New System.Drawing.Size(162, 24)
        Me.LayoutControlItemOd.Text = "Dátum od"
        Me.LayoutControlItemOd.TextSize = New System.Drawing.Size(46, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem3.Location = New System.Drawing.Point(63, 96)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(99, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(287, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItem4.Location = New System.Drawing.Point(162, 96)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(125, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(63, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemSklady
        '
        Me.LayoutControlItemSklady.Control = Me.BCheckEditSklady
        Me.LayoutControlItemSklady.Location = New System.Drawing.Point(176, 24)
        Me.LayoutControlItemSklady.Name = "LayoutControlItemSklady"
        Me.LayoutControlItemSklady.Size = New System.Drawing.Size(111, 24)
        Me.LayoutControlItemSklady.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemSklady.TextVisible = False
        '
        'LayoutControlItemDo
        '
        Me.LayoutControlItemDo.Control = Me.BDateEditDo
        Me.LayoutControlItemDo.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemDo.Name = "LayoutControlItemDo"
        Me.LayoutControlItemDo.Size = New System.Drawing.Size(162, 24)
        Me.LayoutControlItemDo.Text = "Dátum do"
        Me.LayoutControlItemDo.TextSize = New System.Drawing.Size(46, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(162, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(14, 48)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemSumar
        '
        Me.LayoutControlItemSumar.Control = Me.BCheckEditSumar
        Me.LayoutControlItemSumar.CustomizationFormText = "LayoutControlItemSklady"
        Me.LayoutControlItemSumar.Location = New System.Drawing.Point(176, 0)
        Me.LayoutControlItemSumar.Name = "LayoutControlItemSumar"
        Me.LayoutControlItemSumar.Size = New System.Drawing.Size(111, 24)
        Me.LayoutControlItemSumar.Text = "LayoutControlItemSklady"
        Me.LayoutControlItemSumar.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemSumar.TextVisible = False
        '
        'BLayoutControlItemDKP
        '
        Me.BLayoutControlItemDKP.Control = Me.BLookUpEditDKP
        Me.BLayoutControlItemDKP.CustomizationFormText = "Tuzemsko"
        Me.BLayoutControlItemDKP.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemDKP.Name = "BLayoutControlItemDKP"
        Me.BLayoutControlItemDKP.Size = New System.Drawing.Size(287, 24)
        Me.BLayoutControlItemDKP.Text = "DKP"
        Me.BLayoutControlItemDKP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemDKP.TextSize = New System.Drawing.Size(19, 13)
        Me.BLayoutControlItemDKP.TextToControlDistance = 5
        '
        'ShopPrehladTovaroveSkupinySklady
        '
        Me.AcceptButton = Me.BSimpleButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(307, 142)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ShopPrehladTovaroveSkupinySklady"
        Me.Text = "Predaj po TS/skladoch"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSumar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDKP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSumar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDKP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BCheckEditSklady As Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents BDateEditOd As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlGroupMain As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemOd As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemSklady As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDo As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemDo As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditSumar As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemSumar As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDKP As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemDKP As Fw.Win.bLayoutControlItem
End Class
End Namespace
