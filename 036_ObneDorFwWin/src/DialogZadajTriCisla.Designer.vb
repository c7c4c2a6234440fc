<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogZadajTriCisla
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogZadajTriCisla))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCislo1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItemPopis = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemCislo1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditCislo2 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemCislo2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditCislo3 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemCislo3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCislo1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo1)
        Me.BLayoutControl1.Controls.Add(Me.cmdOK)
        Me.BLayoutControl1.Controls.Add(Me.cmdZrusit)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo3)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(605, 174, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroupMain
        Me.BLayoutControl1.Size = New System.Drawing.Size(249, 175)
        Me.BLayoutControl1.TabIndex = 4
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCalcEditCislo1
        '
        Me.BCalcEditCislo1.EnterIndex = 0
        Me.BCalcEditCislo1.EnterStop = False
        Me.BCalcEditCislo1.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCislo1.Location = New System.Drawing.Point(43, 37)
        Me.BCalcEditCislo1.Name = "BCalcEditCislo1"
        Me.BCalcEditCislo1.NemenitDisabledColor = False
        Me.BCalcEditCislo1.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo1.NezobrazovatNulu = False
        Me.BCalcEditCislo1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditCislo1.Size = New System.Drawing.Size(127, 20)
        Me.BCalcEditCislo1.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo1.TabIndex = 5
        Me.BCalcEditCislo1.ZobrazovatNulyZaDesCiarkou = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.ImageOptions.Image = CType(resources.GetObject("cmdOK.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(41, 148)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.Size = New System.Drawing.Size(57, 22)
        Me.cmdOK.StyleController = Me.BLayoutControl1
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'cmdZrusit
        '
        Me.cmdZrusit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.ImageOptions.Image = CType(resources.GetObject("cmdZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdZrusit.Location = New System.Drawing.Point(108, 148)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.Size = New System.Drawing.Size(136, 22)
        Me.cmdZrusit.StyleController = Me.BLayoutControl1
        Me.cmdZrusit.TabIndex = 2
        Me.cmdZrusit.Text = "Zrušiť"
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.EmptySpaceItemPopis, Me.EmptySpaceItem4, Me.BEmptySpaceItem1, Me.BLayoutControlItemCislo1, Me.BLayoutControlItemCislo2, Me.BLayoutControlItemCislo3})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(249, 175)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdOK
        Me.LayoutControlItem3.Location = New System.Drawing.Point(36, 143)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(67, 32)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdZrusit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(103, 143)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(146, 32)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 143)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(36, 32)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(175, 32)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(74, 101)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 133)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(249, 10)
        '
        'EmptySpaceItemPopis
        '
        Me.EmptySpaceItemPopis.CustomizationFormText = "Popis"
        Me.EmptySpaceItemPopis.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItemPopis.MaxSize = New System.Drawing.Size(0, 32)
        Me.EmptySpaceItemPopis.MinSize = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItemPopis.Name = "EmptySpaceItemPopis"
        Me.EmptySpaceItemPopis.Size = New System.Drawing.Size(249, 32)
        Me.EmptySpaceItemPopis.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemPopis.Text = "Popis"
        Me.EmptySpaceItemPopis.TextSize = New System.Drawing.Size(22, 0)
        Me.EmptySpaceItemPopis.TextVisible = True
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 32)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(11, 101)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(11, 122)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(164, 11)
        '
        'BLayoutControlItemCislo1
        '
        Me.BLayoutControlItemCislo1.Control = Me.BCalcEditCislo1
        Me.BLayoutControlItemCislo1.Location = New System.Drawing.Point(11, 32)
        Me.BLayoutControlItemCislo1.Name = "BLayoutControlItemCislo1"
        Me.BLayoutControlItemCislo1.Size = New System.Drawing.Size(164, 30)
        Me.BLayoutControlItemCislo1.Text = "Číslo"
        Me.BLayoutControlItemCislo1.TextSize = New System.Drawing.Size(22, 13)
        '
        'BCalcEditCislo2
        '
        Me.BCalcEditCislo2.EnterIndex = 0
        Me.BCalcEditCislo2.EnterStop = False
        Me.BCalcEditCislo2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCislo2.Location = New System.Drawing.Point(43, 67)
        Me.BCalcEditCislo2.Name = "BCalcEditCislo2"
        Me.BCalcEditCislo2.NemenitDisabledColor = False
        Me.BCalcEditCislo2.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo2.NezobrazovatNulu = False
        Me.BCalcEditCislo2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditCislo2.Size = New System.Drawing.Size(127, 20)
        Me.BCalcEditCislo2.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo2.TabIndex = 5
        Me.BCalcEditCislo2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemCislo2
        '
        Me.BLayoutControlItemCislo2.Control = Me.BCalcEditCislo2
        Me.BLayoutControlItemCislo2.CustomizationFormText = "Číslo"
        Me.BLayoutControlItemCislo2.Location = New System.Drawing.Point(11, 62)
        Me.BLayoutControlItemCislo2.Name = "BLayoutControlItemCislo2"
        Me.BLayoutControlItemCislo2.Size = New System.Drawing.Size(164, 30)
        Me.BLayoutControlItemCislo2.Text = "Číslo"
        Me.BLayoutControlItemCislo2.TextSize = New System.Drawing.Size(22, 13)
        '
        'BCalcEditCislo3
        '
        Me.BCalcEditCislo3.EnterIndex = 0
        Me.BCalcEditCislo3.EnterStop = False
        Me.BCalcEditCislo3.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCislo3.Location = New System.Drawing.Point(43, 97)
        Me.BCalcEditCislo3.Name = "BCalcEditCislo3"
        Me.BCalcEditCislo3.NemenitDisabledColor = False
        Me.BCalcEditCislo3.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo3.NezobrazovatNulu = False
        Me.BCalcEditCislo3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditCislo3.Size = New System.Drawing.Size(127, 20)
        Me.BCalcEditCislo3.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo3.TabIndex = 5
        Me.BCalcEditCislo3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemCislo3
        '
        Me.BLayoutControlItemCislo3.Control = Me.BCalcEditCislo3
        Me.BLayoutControlItemCislo3.CustomizationFormText = "Číslo"
        Me.BLayoutControlItemCislo3.Location = New System.Drawing.Point(11, 92)
        Me.BLayoutControlItemCislo3.Name = "BLayoutControlItemCislo3"
        Me.BLayoutControlItemCislo3.Size = New System.Drawing.Size(164, 30)
        Me.BLayoutControlItemCislo3.Text = "Číslo"
        Me.BLayoutControlItemCislo3.TextSize = New System.Drawing.Size(22, 13)
        '
        'DialogZadajTriCisla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 175)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "DialogZadajTriCisla"
        Me.Text = "Údaje"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCislo1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents cmdOK As bSimpleButton
    Friend WithEvents cmdZrusit As bSimpleButton
    Friend WithEvents LayoutControlGroupMain As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItemPopis As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCalcEditCislo1 As bCalcEdit
    Friend WithEvents BLayoutControlItemCislo1 As bLayoutControlItem
    Friend WithEvents BCalcEditCislo2 As bCalcEdit
    Friend WithEvents BLayoutControlItemCislo2 As bLayoutControlItem
    Friend WithEvents BCalcEditCislo3 As bCalcEdit
    Friend WithEvents BLayoutControlItemCislo3 As bLayoutControlItem
End Class
