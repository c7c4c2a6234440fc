<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditObce
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditObce))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditKodOld = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoKraj = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoOkres = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPSC = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditMesto = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemMesto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPSC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOkres = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKraj = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKodOld = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditKodOld.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKraj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOkres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOkres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKodOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 149)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(504, 44)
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
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKodOld)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXnoKraj)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXnoOkres)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPSC)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditMesto)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(624, 142, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(504, 118)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BTextEditKodOld
        '
        Me.BTextEditKodOld.EnterIndex = 0
        Me.BTextEditKodOld.EnterStop = False
        Me.BTextEditKodOld.HodnotaAutomatickyPamatat = False
        Me.BTextEditKodOld.Location = New System.Drawing.Point(331, 60)
        Me.BTextEditKodOld.MenuManager = Me.BarManagerEdit
        Me.BTextEditKodOld.Name = "BTextEditKodOld"
        Me.BTextEditKodOld.NoUpAndDown = True
        Me.BTextEditKodOld.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodOld.Size = New System.Drawing.Size(161, 20)
        Me.BTextEditKodOld.StyleController = Me.BLayoutControlMain
        Me.BTextEditKodOld.TabIndex = 9
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditKod.Location = New System.Drawing.Point(79, 60)
        Me.BTextEditKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.Size = New System.Drawing.Size(171, 20)
        Me.BTextEditKod.StyleController = Me.BLayoutControlMain
        Me.BTextEditKod.TabIndex = 8
        '
        'BLookUpEditXnoKraj
        '
        Me.BLookUpEditXnoKraj.DajLenPrezeranie = False
        Me.BLookUpEditXnoKraj.DetailMember = Nothing
        Me.BLookUpEditXnoKraj.EditValueObject = Nothing
        Me.BLookUpEditXnoKraj.EnterIndex = 0
        Me.BLookUpEditXnoKraj.EnterStop = False
        Me.BLookUpEditXnoKraj.Funkcie = Nothing
        Me.BLookUpEditXnoKraj.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoKraj.Location = New System.Drawing.Point(331, 36)
        Me.BLookUpEditXnoKraj.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKraj.Name = "BLookUpEditXnoKraj"
        Me.BLookUpEditXnoKraj.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoKraj.NoUpAndDown = True
        Me.BLookUpEditXnoKraj.ParentObject = Nothing
        Me.BLookUpEditXnoKraj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoKraj.Size = New System.Drawing.Size(161, 20)
        Me.BLookUpEditXnoKraj.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXnoKraj.TabIndex = 7
        Me.BLookUpEditXnoKraj.VypniEditTlacitka = False
        Me.BLookUpEditXnoKraj.VypniGridTlacitko = False
        Me.BLookUpEditXnoKraj.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoOkres
        '
        Me.BLookUpEditXnoOkres.DajLenPrezeranie = False
        Me.BLookUpEditXnoOkres.DetailMember = Nothing
        Me.BLookUpEditXnoOkres.EditValueObject = Nothing
        Me.BLookUpEditXnoOkres.EnterIndex = 0
        Me.BLookUpEditXnoOkres.EnterStop = False
        Me.BLookUpEditXnoOkres.Funkcie = Nothing
        Me.BLookUpEditXnoOkres.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoOkres.Location = New System.Drawing.Point(79, 36)
        Me.BLookUpEditXnoOkres.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOkres.Name = "BLookUpEditXnoOkres"
        Me.BLookUpEditXnoOkres.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoOkres.NoUpAndDown = True
        Me.BLookUpEditXnoOkres.ParentObject = Nothing
        Me.BLookUpEditXnoOkres.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoOkres.Size = New System.Drawing.Size(171, 20)
        Me.BLookUpEditXnoOkres.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXnoOkres.TabIndex = 6
        Me.BLookUpEditXnoOkres.VypniEditTlacitka = False
        Me.BLookUpEditXnoOkres.VypniGridTlacitko = False
        Me.BLookUpEditXnoOkres.VypniTriBodkyTlacitka = False
        '
        'BTextEditPSC
        '
        Me.BTextEditPSC.EnterIndex = 0
        Me.BTextEditPSC.EnterStop = False
        Me.BTextEditPSC.HodnotaAutomatickyPamatat = False
        Me.BTextEditPSC.Location = New System.Drawing.Point(331, 12)
        Me.BTextEditPSC.MenuManager = Me.BarManagerEdit
        Me.BTextEditPSC.Name = "BTextEditPSC"
        Me.BTextEditPSC.NoUpAndDown = True
        Me.BTextEditPSC.ReadOnlyKeepNormalColors = True
        Me.BTextEditPSC.Size = New System.Drawing.Size(77, 20)
        Me.BTextEditPSC.StyleController = Me.BLayoutControlMain
        Me.BTextEditPSC.TabIndex = 5
        '
        'BTextEditMesto
        '
        Me.BTextEditMesto.EnterIndex = 0
        Me.BTextEditMesto.EnterStop = False
        Me.BTextEditMesto.HodnotaAutomatickyPamatat = False
        Me.BTextEditMesto.Location = New System.Drawing.Point(79, 12)
        Me.BTextEditMesto.MenuManager = Me.BarManagerEdit
        Me.BTextEditMesto.Name = "BTextEditMesto"
        Me.BTextEditMesto.NoUpAndDown = True
        Me.BTextEditMesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditMesto.Size = New System.Drawing.Size(171, 20)
        Me.BTextEditMesto.StyleController = Me.BLayoutControlMain
        Me.BTextEditMesto.TabIndex = 4
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemMesto, Me.EmptySpaceItem1, Me.LayoutControlItemPSC, Me.LayoutControlItemOkres, Me.LayoutControlItemKraj, Me.EmptySpaceItem2, Me.LayoutControlItemKod, Me.LayoutControlItemKodOld, Me.EmptySpaceItem3})
        Me.LayoutControlGroupMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(504, 118)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemMesto
        '
        Me.LayoutControlItemMesto.Control = Me.BTextEditMesto
        Me.LayoutControlItemMesto.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemMesto.Name = "LayoutControlItemMesto"
        Me.LayoutControlItemMesto.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItemMesto.Text = resources.GetString("LayoutControlItemMesto.Text")
        Me.LayoutControlItemMesto.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(484, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPSC
        '
        Me.LayoutControlItemPSC.Control = Me.BTextEditPSC
        Me.LayoutControlItemPSC.Location = New System.Drawing.Point(252, 0)
        Me.LayoutControlItemPSC.Name = "LayoutControlItemPSC"
        Me.LayoutControlItemPSC.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItemPSC.Text = resources.GetString("LayoutControlItemPSC.Text")
        Me.LayoutControlItemPSC.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItemOkres
        '
        Me.LayoutControlItemOkres.Control = Me.BLookUpEditXnoOkres
        Me.LayoutControlItemOkres.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemOkres.Name = "LayoutControlItemOkres"
        Me.LayoutControlItemOkres.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItemOkres.Text = resources.GetString("LayoutControlItemOkres.Text")
        Me.LayoutControlItemOkres.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItemKraj
        '
        Me.LayoutControlItemKraj.Control = Me.BLookUpEditXnoKraj
        Me.LayoutControlItemKraj.Location = New System.Drawing.Point(252, 24)
        Me.LayoutControlItemKraj.Name = "LayoutControlItemKraj"
        Me.LayoutControlItemKraj.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItemKraj.Text = resources.GetString("LayoutControlItemKraj.Text")
        Me.LayoutControlItemKraj.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(400, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(84, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemKod
        '
        Me.LayoutControlItemKod.Control = Me.BTextEditKod
        Me.LayoutControlItemKod.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemKod.Name = "LayoutControlItemKod"
        Me.LayoutControlItemKod.Size = New System.Drawing.Size(242, 24)
        Me.LayoutControlItemKod.Text = resources.GetString("LayoutControlItemKod.Text")
        Me.LayoutControlItemKod.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItemKodOld
        '
        Me.LayoutControlItemKodOld.Control = Me.BTextEditKodOld
        Me.LayoutControlItemKodOld.Location = New System.Drawing.Point(252, 48)
        Me.LayoutControlItemKodOld.Name = "LayoutControlItemKodOld"
        Me.LayoutControlItemKodOld.Size = New System.Drawing.Size(232, 24)
        Me.LayoutControlItemKodOld.Text = resources.GetString("LayoutControlItemKodOld.Text")
        Me.LayoutControlItemKodOld.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(242, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditObce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 193)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditObce"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditKodOld.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKraj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOkres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOkres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKodOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditPSC As Fw.Win.bTextEdit
    Friend WithEvents BTextEditMesto As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemMesto As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemPSC As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoOkres As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemOkres As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoKraj As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemKraj As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditKod As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKod As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditKodOld As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKodOld As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem

End Class
