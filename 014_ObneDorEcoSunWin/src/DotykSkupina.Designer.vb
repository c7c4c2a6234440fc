<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DotykSkupina
    Inherits Fw.Win.bXtraForm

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
        Dim ContextButton1 As DevExpress.Utils.ContextButton = New DevExpress.Utils.ContextButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DotykSkupina))
        Me.BLayoutControlMain = New Fw.Win.bLayoutControl()
        Me.BColorPickEditFarba = New Fw.Win.bColorPickEdit()
        Me.BTextEditNazov = New Fw.Win.bTextEdit()
        Me.BSimpleButtonZrusit = New Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemFarba = New Fw.Win.bLayoutControlItem()
        Me.BColorPickEditPodklad = New Fw.Win.bColorPickEdit()
        Me.BLayoutControlItemPodklad = New Fw.Win.bLayoutControlItem()
        Me.BPictureEditObrazok = New Fw.Win.bPictureEdit()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFarba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BColorPickEditPodklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPodklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPictureEditObrazok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BPictureEditObrazok)
        Me.BLayoutControlMain.Controls.Add(Me.BColorPickEditPodklad)
        Me.BLayoutControlMain.Controls.Add(Me.BColorPickEditFarba)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(526, 8, 650, 400))
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(401, 183)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BColorPickEditFarba
        '
        Me.BColorPickEditFarba.EditValue = System.Drawing.Color.Empty
        Me.BColorPickEditFarba.Location = New System.Drawing.Point(83, 36)
        Me.BColorPickEditFarba.Name = "BColorPickEditFarba"
        Me.BColorPickEditFarba.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.BColorPickEditFarba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BColorPickEditFarba.Size = New System.Drawing.Size(115, 20)
        Me.BColorPickEditFarba.StyleController = Me.BLayoutControlMain
        Me.BColorPickEditFarba.TabIndex = 7
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(83, 12)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(306, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(297, 149)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(92, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(202, 149)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(91, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "Uložiť"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemNazov, Me.BLayoutControlItemFarba, Me.EmptySpaceItem2, Me.BLayoutControlItem1, Me.BLayoutControlItemPodklad})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(401, 183)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 137)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(190, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(190, 137)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(95, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(285, 137)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(96, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(381, 24)
        Me.BLayoutControlItemNazov.Text = "Názov"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemFarba
        '
        Me.BLayoutControlItemFarba.Control = Me.BColorPickEditFarba
        Me.BLayoutControlItemFarba.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemFarba.Name = "BLayoutControlItemFarba"
        Me.BLayoutControlItemFarba.Size = New System.Drawing.Size(190, 24)
        Me.BLayoutControlItemFarba.Text = "Farba písma"
        Me.BLayoutControlItemFarba.TextSize = New System.Drawing.Size(68, 13)
        '
        'BColorPickEditPodklad
        '
        Me.BColorPickEditPodklad.EditValue = System.Drawing.Color.Empty
        Me.BColorPickEditPodklad.Location = New System.Drawing.Point(273, 36)
        Me.BColorPickEditPodklad.Name = "BColorPickEditPodklad"
        Me.BColorPickEditPodklad.Properties.AutomaticColor = System.Drawing.Color.Black
        Me.BColorPickEditPodklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BColorPickEditPodklad.Size = New System.Drawing.Size(116, 20)
        Me.BColorPickEditPodklad.StyleController = Me.BLayoutControlMain
        Me.BColorPickEditPodklad.TabIndex = 8
        '
        'BLayoutControlItemPodklad
        '
        Me.BLayoutControlItemPodklad.Control = Me.BColorPickEditPodklad
        Me.BLayoutControlItemPodklad.Location = New System.Drawing.Point(190, 24)
        Me.BLayoutControlItemPodklad.Name = "BLayoutControlItemPodklad"
        Me.BLayoutControlItemPodklad.Size = New System.Drawing.Size(191, 24)
        Me.BLayoutControlItemPodklad.Text = "Farba pozadia"
        Me.BLayoutControlItemPodklad.TextSize = New System.Drawing.Size(68, 13)
        '
        'BPictureEditObrazok
        '
        Me.BPictureEditObrazok.Location = New System.Drawing.Point(83, 60)
        Me.BPictureEditObrazok.Name = "BPictureEditObrazok"
        Me.BPictureEditObrazok.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BPictureEditObrazok.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEditObrazok.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ContextButton1.AlignmentOptions.Position = DevExpress.Utils.ContextItemPosition.Near
        ContextButton1.Caption = " Načítať..."
        ContextButton1.Id = New System.Guid("b204a520-a96a-4166-8474-5c57d2844d61")
        ContextButton1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ContextButton1.Name = "contextButtonLoad"
        Me.BPictureEditObrazok.Properties.ContextButtons.Add(ContextButton1)
        Me.BPictureEditObrazok.Properties.NullText = "..."
        Me.BPictureEditObrazok.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.[Auto]
        Me.BPictureEditObrazok.Size = New System.Drawing.Size(115, 85)
        Me.BPictureEditObrazok.StyleController = Me.BLayoutControlMain
        Me.BPictureEditObrazok.TabIndex = 9
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BPictureEditObrazok
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(190, 89)
        Me.BLayoutControlItem1.Text = "Obrázok"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(190, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(191, 89)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'DotykSkupina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(401, 183)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "DotykSkupina"
        Me.Text = "Skupina"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFarba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BColorPickEditPodklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPodklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPictureEditObrazok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents BColorPickEditFarba As Fw.Win.bColorPickEdit
    Friend WithEvents BLayoutControlItemFarba As Fw.Win.bLayoutControlItem
    Friend WithEvents BColorPickEditPodklad As Fw.Win.bColorPickEdit
    Friend WithEvents BLayoutControlItemPodklad As Fw.Win.bLayoutControlItem
    Friend WithEvents BPictureEditObrazok As Fw.Win.bPictureEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
