Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditStromKarty
    Inherits bXtraForm

    'Formulár overrides dispose, aby vyčistil zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadované programom Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môže sa upravovať pomocou programu Windows Form Designer.  
    'Nerobte to pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditStromKarty))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BCheckEditTyp = New ObneDor.Fw.Win.bCheckEdit()
        Me.BButtonEditObrazok5 = New ObneDor.Fw.Win.bButtonEditObrazok()
        Me.BButtonEditObrazok4 = New ObneDor.Fw.Win.bButtonEditObrazok()
        Me.BButtonEditObrazok3 = New ObneDor.Fw.Win.bButtonEditObrazok()
        Me.BButtonEditObrazok2 = New ObneDor.Fw.Win.bButtonEditObrazok()
        Me.BButtonEditObrazok1 = New ObneDor.Fw.Win.bButtonEditObrazok()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObrazok1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObrazok3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObrazok5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObrazok2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObrazok4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditObrazok5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditObrazok4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditObrazok3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditObrazok2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditObrazok1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObrazok1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObrazok3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObrazok5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObrazok2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObrazok4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditObrazok5)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditObrazok4)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditObrazok3)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditObrazok2)
        Me.BLayoutControlMain.Controls.Add(Me.BButtonEditObrazok1)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(681, 72, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(625, 262)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BMemoEditPopis
        '
        Me.BMemoEditPopis.Location = New System.Drawing.Point(64, 128)
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.Size = New System.Drawing.Size(549, 96)
        Me.BMemoEditPopis.StyleController = Me.BLayoutControlMain
        Me.BMemoEditPopis.TabIndex = 13
        '
        'BCheckEditTyp
        '
        Me.BCheckEditTyp.EnterIndex = 0
        Me.BCheckEditTyp.EnterStop = False
        Me.BCheckEditTyp.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTyp.Location = New System.Drawing.Point(314, 12)
        Me.BCheckEditTyp.Name = "BCheckEditTyp"
        Me.BCheckEditTyp.Properties.Caption = "Zobraziť ako dlaždice"
        Me.BCheckEditTyp.Size = New System.Drawing.Size(299, 19)
        Me.BCheckEditTyp.StyleController = Me.BLayoutControlMain
        Me.BCheckEditTyp.TabIndex = 12
        '
        'BButtonEditObrazok5
        '
        Me.BButtonEditObrazok5.DefaultCesta = Nothing
        Me.BButtonEditObrazok5.EnterIndex = 0
        Me.BButtonEditObrazok5.EnterStop = False
        Me.BButtonEditObrazok5.HodnotaAutomatickyPamatat = False
        Me.BButtonEditObrazok5.Location = New System.Drawing.Point(64, 94)
        Me.BButtonEditObrazok5.Name = "BButtonEditObrazok5"
        Me.BButtonEditObrazok5.NoUpAndDown = False
        Me.BButtonEditObrazok5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditObrazok5.Size = New System.Drawing.Size(246, 20)
        Me.BButtonEditObrazok5.StyleController = Me.BLayoutControlMain
        Me.BButtonEditObrazok5.TabIndex = 11
        '
        'BButtonEditObrazok4
        '
        Me.BButtonEditObrazok4.DefaultCesta = Nothing
        Me.BButtonEditObrazok4.EnterIndex = 0
        Me.BButtonEditObrazok4.EnterStop = False
        Me.BButtonEditObrazok4.HodnotaAutomatickyPamatat = False
        Me.BButtonEditObrazok4.Location = New System.Drawing.Point(366, 70)
        Me.BButtonEditObrazok4.Name = "BButtonEditObrazok4"
        Me.BButtonEditObrazok4.NoUpAndDown = False
        Me.BButtonEditObrazok4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditObrazok4.Size = New System.Drawing.Size(247, 20)
        Me.BButtonEditObrazok4.StyleController = Me.BLayoutControlMain
        Me.BButtonEditObrazok4.TabIndex = 10
        '
        'BButtonEditObrazok3
        '
        Me.BButtonEditObrazok3.DefaultCesta = Nothing
        Me.BButtonEditObrazok3.EnterIndex = 0
        Me.BButtonEditObrazok3.EnterStop = False
        Me.BButtonEditObrazok3.HodnotaAutomatickyPamatat = False
        Me.BButtonEditObrazok3.Location = New System.Drawing.Point(64, 70)
        Me.BButtonEditObrazok3.Name = "BButtonEditObrazok3"
        Me.BButtonEditObrazok3.NoUpAndDown = False
        Me.BButtonEditObrazok3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditObrazok3.Size = New System.Drawing.Size(246, 20)
        Me.BButtonEditObrazok3.StyleController = Me.BLayoutControlMain
        Me.BButtonEditObrazok3.TabIndex = 9
        '
        'BButtonEditObrazok2
        '
        Me.BButtonEditObrazok2.DefaultCesta = Nothing
        Me.BButtonEditObrazok2.EnterIndex = 0
        Me.BButtonEditObrazok2.EnterStop = False
        Me.BButtonEditObrazok2.HodnotaAutomatickyPamatat = False
        Me.BButtonEditObrazok2.Location = New System.Drawing.Point(366, 46)
        Me.BButtonEditObrazok2.Name = "BButtonEditObrazok2"
        Me.BButtonEditObrazok2.NoUpAndDown = False
        Me.BButtonEditObrazok2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditObrazok2.Size = New System.Drawing.Size(247, 20)
        Me.BButtonEditObrazok2.StyleController = Me.BLayoutControlMain
        Me.BButtonEditObrazok2.TabIndex = 8
        '
        'BButtonEditObrazok1
        '
        Me.BButtonEditObrazok1.DefaultCesta = Nothing
        Me.BButtonEditObrazok1.EnterIndex = 0
        Me.BButtonEditObrazok1.EnterStop = False
        Me.BButtonEditObrazok1.HodnotaAutomatickyPamatat = False
        Me.BButtonEditObrazok1.Location = New System.Drawing.Point(64, 46)
        Me.BButtonEditObrazok1.Name = "BButtonEditObrazok1"
        Me.BButtonEditObrazok1.NoUpAndDown = False
        Me.BButtonEditObrazok1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditObrazok1.Size = New System.Drawing.Size(246, 20)
        Me.BButtonEditObrazok1.StyleController = Me.BLayoutControlMain
        Me.BButtonEditObrazok1.TabIndex = 7
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditKod.Location = New System.Drawing.Point(64, 12)
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.Size = New System.Drawing.Size(246, 20)
        Me.BTextEditKod.StyleController = Me.BLayoutControlMain
        Me.BTextEditKod.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(465, 228)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(148, 22)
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
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(314, 228)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(147, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 4
        Me.BSimpleButtonOK.Text = "OK"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemKod, Me.BLayoutControlItemObrazok1, Me.BLayoutControlItemObrazok3, Me.BLayoutControlItemObrazok5, Me.BLayoutControlItemObrazok2, Me.BLayoutControlItemObrazok4, Me.BLayoutControlItemPopis, Me.BLayoutControlItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.EmptySpaceItem4})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(625, 262)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 216)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(302, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(302, 216)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(151, 26)
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(453, 216)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(152, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemKod
        '
        Me.BLayoutControlItemKod.Control = Me.BTextEditKod
        Me.BLayoutControlItemKod.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemKod.Name = "BLayoutControlItemKod"
        Me.BLayoutControlItemKod.Size = New System.Drawing.Size(302, 24)
        Me.BLayoutControlItemKod.Text = "Kód"
        Me.BLayoutControlItemKod.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemObrazok1
        '
        Me.BLayoutControlItemObrazok1.Control = Me.BButtonEditObrazok1
        Me.BLayoutControlItemObrazok1.Location = New System.Drawing.Point(0, 34)
        Me.BLayoutControlItemObrazok1.Name = "BLayoutControlItemObrazok1"
        Me.BLayoutControlItemObrazok1.Size = New System.Drawing.Size(302, 24)
        Me.BLayoutControlItemObrazok1.Text = "Obrázok 1"
        Me.BLayoutControlItemObrazok1.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemObrazok3
        '
        Me.BLayoutControlItemObrazok3.Control = Me.BButtonEditObrazok3
        Me.BLayoutControlItemObrazok3.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItemObrazok3.Name = "BLayoutControlItemObrazok3"
        Me.BLayoutControlItemObrazok3.Size = New System.Drawing.Size(302, 24)
        Me.BLayoutControlItemObrazok3.Text = "Obrázok 3"
        Me.BLayoutControlItemObrazok3.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemObrazok5
        '
        Me.BLayoutControlItemObrazok5.Control = Me.BButtonEditObrazok5
        Me.BLayoutControlItemObrazok5.Location = New System.Drawing.Point(0, 82)
        Me.BLayoutControlItemObrazok5.Name = "BLayoutControlItemObrazok5"
        Me.BLayoutControlItemObrazok5.Size = New System.Drawing.Size(302, 24)
        Me.BLayoutControlItemObrazok5.Text = "Obrázok 5"
        Me.BLayoutControlItemObrazok5.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemObrazok2
        '
        Me.BLayoutControlItemObrazok2.Control = Me.BButtonEditObrazok2
        Me.BLayoutControlItemObrazok2.Location = New System.Drawing.Point(302, 34)
        Me.BLayoutControlItemObrazok2.Name = "BLayoutControlItemObrazok2"
        Me.BLayoutControlItemObrazok2.Size = New System.Drawing.Size(303, 24)
        Me.BLayoutControlItemObrazok2.Text = "Obrázok 2"
        Me.BLayoutControlItemObrazok2.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemObrazok4
        '
        Me.BLayoutControlItemObrazok4.Control = Me.BButtonEditObrazok4
        Me.BLayoutControlItemObrazok4.Location = New System.Drawing.Point(302, 58)
        Me.BLayoutControlItemObrazok4.Name = "BLayoutControlItemObrazok4"
        Me.BLayoutControlItemObrazok4.Size = New System.Drawing.Size(303, 24)
        Me.BLayoutControlItemObrazok4.Text = "Obrázok 4"
        Me.BLayoutControlItemObrazok4.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BMemoEditPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(605, 100)
        Me.BLayoutControlItemPopis.Text = "Popis"
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditTyp
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(302, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(303, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(302, 82)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(303, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(605, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(605, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditStromKarty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(625, 262)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditStromKarty"
        Me.Text = "Detaily pre webový obchod"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditObrazok5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditObrazok4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditObrazok3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditObrazok2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditObrazok1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObrazok1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObrazok3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObrazok5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObrazok2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObrazok4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As bSimpleButton
    Friend WithEvents BSimpleButtonOK As bSimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As bLayoutControlItem
    Friend WithEvents BTextEditKod As bTextEdit
    Friend WithEvents BLayoutControlItemKod As bLayoutControlItem
    Friend WithEvents BButtonEditObrazok2 As bButtonEditObrazok
    Friend WithEvents BButtonEditObrazok1 As bButtonEditObrazok
    Friend WithEvents BLayoutControlItemObrazok1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObrazok2 As bLayoutControlItem
    Friend WithEvents BButtonEditObrazok5 As bButtonEditObrazok
    Friend WithEvents BButtonEditObrazok4 As bButtonEditObrazok
    Friend WithEvents BButtonEditObrazok3 As bButtonEditObrazok
    Friend WithEvents BLayoutControlItemObrazok3 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObrazok4 As bLayoutControlItem
    Friend WithEvents BLayoutControlItemObrazok5 As bLayoutControlItem
    Friend WithEvents BMemoEditPopis As bMemoEdit
    Friend WithEvents BCheckEditTyp As bCheckEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemPopis As bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
End Class
