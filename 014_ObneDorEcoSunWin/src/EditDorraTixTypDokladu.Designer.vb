<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDorraTixTypDokladu
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDorraTixTypDokladu))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditTypDokladu = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTypDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditOBJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemOBJ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPFA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemPFA = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditDL = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditFA = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItemFA = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOBJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOBJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPFA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemFA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 116)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(430, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditFA)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditDL)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPFA)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditOBJ)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditTypDokladu)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(627, 146, 650, 400))
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(430, 85)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BLookUpEditTypDokladu
        '
        Me.BLookUpEditTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditTypDokladu.EnterIndex = 0
        Me.BLookUpEditTypDokladu.EnterStop = False
        Me.BLookUpEditTypDokladu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTypDokladu.Location = New System.Drawing.Point(82, 36)
        Me.BLookUpEditTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTypDokladu.Name = "BLookUpEditTypDokladu"
        Me.BLookUpEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypDokladu.NoUpAndDown = True
        Me.BLookUpEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTypDokladu.Size = New System.Drawing.Size(129, 20)
        Me.BLookUpEditTypDokladu.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditTypDokladu.TabIndex = 5
        Me.BLookUpEditTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditKod.Location = New System.Drawing.Point(82, 12)
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.Size = New System.Drawing.Size(129, 20)
        Me.BTextEditKod.StyleController = Me.BLayoutControlMain
        Me.BTextEditKod.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemKod, Me.BLayoutControlItemTypDokladu, Me.EmptySpaceItem1, Me.BLayoutControlItemOBJ, Me.BLayoutControlItemPFA, Me.EmptySpaceItem3, Me.BLayoutControlItemDL, Me.BLayoutControlItemFA})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(430, 85)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemKod
        '
        Me.BLayoutControlItemKod.Control = Me.BTextEditKod
        Me.BLayoutControlItemKod.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemKod.Name = "BLayoutControlItemKod"
        Me.BLayoutControlItemKod.Size = New System.Drawing.Size(203, 24)
        Me.BLayoutControlItemKod.Text = "Kód pre DorraTix"
        Me.BLayoutControlItemKod.TextSize = New System.Drawing.Size(67, 13)
        '
        'BLayoutControlItemTypDokladu
        '
        Me.BLayoutControlItemTypDokladu.Control = Me.BLookUpEditTypDokladu
        Me.BLayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemTypDokladu.Name = "BLayoutControlItemTypDokladu"
        Me.BLayoutControlItemTypDokladu.Size = New System.Drawing.Size(203, 24)
        Me.BLayoutControlItemTypDokladu.Text = "Typ dokladu"
        Me.BLayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(410, 17)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditOBJ
        '
        Me.BCheckEditOBJ.EnterIndex = 0
        Me.BCheckEditOBJ.EnterStop = False
        Me.BCheckEditOBJ.HodnotaAutomatickyPamatat = False
        Me.BCheckEditOBJ.Location = New System.Drawing.Point(225, 35)
        Me.BCheckEditOBJ.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOBJ.Name = "BCheckEditOBJ"
        Me.BCheckEditOBJ.Properties.Caption = "OBJ"
        Me.BCheckEditOBJ.Size = New System.Drawing.Size(94, 19)
        Me.BCheckEditOBJ.StyleController = Me.BLayoutControlMain
        Me.BCheckEditOBJ.TabIndex = 6
        '
        'BLayoutControlItemOBJ
        '
        Me.BLayoutControlItemOBJ.Control = Me.BCheckEditOBJ
        Me.BLayoutControlItemOBJ.Location = New System.Drawing.Point(213, 23)
        Me.BLayoutControlItemOBJ.Name = "BLayoutControlItemOBJ"
        Me.BLayoutControlItemOBJ.Size = New System.Drawing.Size(98, 25)
        Me.BLayoutControlItemOBJ.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOBJ.TextVisible = False
        '
        'BCheckEditPFA
        '
        Me.BCheckEditPFA.EnterIndex = 0
        Me.BCheckEditPFA.EnterStop = False
        Me.BCheckEditPFA.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPFA.Location = New System.Drawing.Point(323, 35)
        Me.BCheckEditPFA.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPFA.Name = "BCheckEditPFA"
        Me.BCheckEditPFA.Properties.Caption = "PFA"
        Me.BCheckEditPFA.Size = New System.Drawing.Size(95, 19)
        Me.BCheckEditPFA.StyleController = Me.BLayoutControlMain
        Me.BCheckEditPFA.TabIndex = 7
        '
        'BLayoutControlItemPFA
        '
        Me.BLayoutControlItemPFA.Control = Me.BCheckEditPFA
        Me.BLayoutControlItemPFA.Location = New System.Drawing.Point(311, 23)
        Me.BLayoutControlItemPFA.Name = "BLayoutControlItemPFA"
        Me.BLayoutControlItemPFA.Size = New System.Drawing.Size(99, 25)
        Me.BLayoutControlItemPFA.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPFA.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(203, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditDL
        '
        Me.BCheckEditDL.EnterIndex = 0
        Me.BCheckEditDL.EnterStop = False
        Me.BCheckEditDL.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDL.Location = New System.Drawing.Point(225, 12)
        Me.BCheckEditDL.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDL.Name = "BCheckEditDL"
        Me.BCheckEditDL.Properties.Caption = "DL"
        Me.BCheckEditDL.Size = New System.Drawing.Size(94, 19)
        Me.BCheckEditDL.StyleController = Me.BLayoutControlMain
        Me.BCheckEditDL.TabIndex = 8
        '
        'BLayoutControlItemDL
        '
        Me.BLayoutControlItemDL.Control = Me.BCheckEditDL
        Me.BLayoutControlItemDL.Location = New System.Drawing.Point(213, 0)
        Me.BLayoutControlItemDL.Name = "BLayoutControlItemDL"
        Me.BLayoutControlItemDL.Size = New System.Drawing.Size(98, 23)
        Me.BLayoutControlItemDL.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemDL.TextVisible = False
        '
        'BCheckEditFA
        '
        Me.BCheckEditFA.EnterIndex = 0
        Me.BCheckEditFA.EnterStop = False
        Me.BCheckEditFA.HodnotaAutomatickyPamatat = False
        Me.BCheckEditFA.Location = New System.Drawing.Point(323, 12)
        Me.BCheckEditFA.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFA.Name = "BCheckEditFA"
        Me.BCheckEditFA.Properties.Caption = "FA"
        Me.BCheckEditFA.Size = New System.Drawing.Size(95, 19)
        Me.BCheckEditFA.StyleController = Me.BLayoutControlMain
        Me.BCheckEditFA.TabIndex = 9
        '
        'BLayoutControlItemFA
        '
        Me.BLayoutControlItemFA.Control = Me.BCheckEditFA
        Me.BLayoutControlItemFA.Location = New System.Drawing.Point(311, 0)
        Me.BLayoutControlItemFA.Name = "BLayoutControlItemFA"
        Me.BLayoutControlItemFA.Size = New System.Drawing.Size(99, 23)
        Me.BLayoutControlItemFA.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemFA.TextVisible = False
        '
        'EditDorraTixTypDokladu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 160)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditDorraTixTypDokladu"
        Me.Text = "Kód pre DorraTix a typ dokladu"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BLookUpEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOBJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOBJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemFA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditTypDokladu As Fw.Win.bLookUpEdit
    Friend WithEvents BTextEditKod As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemKod As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTypDokladu As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPFA As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditOBJ As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOBJ As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemPFA As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditFA As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDL As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemDL As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemFA As Fw.Win.bLayoutControlItem
End Class
