<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GLSImportStavu
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GLSImportStavu))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditAutomat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditSablonaMail = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BButtonEditSubor = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSubor = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSablona = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemAutomat = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditAutomat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditSablonaMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSablona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAutomat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditAutomat)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditSablonaMail)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditSubor)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(611, 38, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(448, 135)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckEditAutomat
        '
        Me.BCheckEditAutomat.EnterIndex = 0
        Me.BCheckEditAutomat.EnterStop = False
        Me.BCheckEditAutomat.HodnotaAutomatickyPamatat = True
        Me.BCheckEditAutomat.Location = New System.Drawing.Point(12, 60)
        Me.BCheckEditAutomat.Name = "BCheckEditAutomat"
        Me.BCheckEditAutomat.Properties.Caption = "Šablóny sú definované súborom: TypDokladu-Sablona.cfg"
        Me.BCheckEditAutomat.Size = New System.Drawing.Size(424, 19)
        Me.BCheckEditAutomat.StyleController = Me.BLayoutControlMain
        Me.BCheckEditAutomat.TabIndex = 8
        '
        'BLookUpEditSablonaMail
        '
        Me.BLookUpEditSablonaMail.DajLenPrezeranie = False
        Me.BLookUpEditSablonaMail.EditValueObject = Nothing
        Me.BLookUpEditSablonaMail.EnterIndex = 0
        Me.BLookUpEditSablonaMail.EnterStop = False
        Me.BLookUpEditSablonaMail.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditSablonaMail.Location = New System.Drawing.Point(96, 36)
        Me.BLookUpEditSablonaMail.Name = "BLookUpEditSablonaMail"
        Me.BLookUpEditSablonaMail.NoCriteriaAutoHodnota = False
        Me.BLookUpEditSablonaMail.NoUpAndDown = True
        Me.BLookUpEditSablonaMail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditSablonaMail.Size = New System.Drawing.Size(340, 20)
        Me.BLookUpEditSablonaMail.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditSablonaMail.TabIndex = 7
        Me.BLookUpEditSablonaMail.VypniTriBodkyTlacitka = False
        '
        'BButtonEditSubor
        '
        Me.BButtonEditSubor.EnterIndex = 0
        Me.BButtonEditSubor.EnterStop = False
        Me.BButtonEditSubor.HodnotaAutomatickyPamatat = True
        Me.BButtonEditSubor.Location = New System.Drawing.Point(96, 12)
        Me.BButtonEditSubor.Name = "BButtonEditSubor"
        Me.BButtonEditSubor.NoUpAndDown = True
        Me.BButtonEditSubor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditSubor.Size = New System.Drawing.Size(340, 20)
        Me.BButtonEditSubor.StyleController = Me.BLayoutControlMain
        Me.BButtonEditSubor.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(333, 101)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(103, 22)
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
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(169, 101)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(160, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "Importovať"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemSubor, Me.BLayoutControlItemSablona, Me.EmptySpaceItem1, Me.BLayoutControlItemAutomat})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(448, 135)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 89)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(157, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(157, 89)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(164, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(321, 89)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(107, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemSubor
        '
        Me.BLayoutControlItemSubor.Control = Me.BButtonEditSubor
        Me.BLayoutControlItemSubor.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemSubor.Name = "BLayoutControlItemSubor"
        Me.BLayoutControlItemSubor.Size = New System.Drawing.Size(428, 24)
        Me.BLayoutControlItemSubor.Text = "CSV súbor"
        Me.BLayoutControlItemSubor.TextSize = New System.Drawing.Size(81, 13)
        '
        'BLayoutControlItemSablona
        '
        Me.BLayoutControlItemSablona.Control = Me.BLookUpEditSablonaMail
        Me.BLayoutControlItemSablona.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemSablona.Name = "BLayoutControlItemSablona"
        Me.BLayoutControlItemSablona.Size = New System.Drawing.Size(428, 24)
        Me.BLayoutControlItemSablona.Text = "Šablóna e-mailov"
        Me.BLayoutControlItemSablona.TextSize = New System.Drawing.Size(81, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 71)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(428, 18)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemAutomat
        '
        Me.BLayoutControlItemAutomat.Control = Me.BCheckEditAutomat
        Me.BLayoutControlItemAutomat.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemAutomat.Name = "BLayoutControlItemAutomat"
        Me.BLayoutControlItemAutomat.Size = New System.Drawing.Size(428, 23)
        Me.BLayoutControlItemAutomat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemAutomat.TextVisible = False
        '
        'GLSImportStavu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(448, 135)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "GLSImportStavu"
        Me.Text = "GLS - import stavu balíkov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditAutomat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditSablonaMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditSubor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSubor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSablona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAutomat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditSablonaMail As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItemSablona As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditAutomat As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemAutomat As Fw.Win.bLayoutControlItem
    Public WithEvents BButtonEditSubor As Fw.Win.bButtonEdit
    Public WithEvents BLayoutControlItemSubor As Fw.Win.bLayoutControlItem
End Class
