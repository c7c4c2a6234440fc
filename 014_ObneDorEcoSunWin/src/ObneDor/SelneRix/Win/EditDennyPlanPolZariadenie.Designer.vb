Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDennyPlanPolZariadenie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDennyPlanPolZariadenie))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpcHS = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLayoutControlItemHS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 140)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(502, 44)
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
        CType(Me.BarSubItemFnc, DevExpress.XtraBars.BarItem).ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontSizeDelta = 2
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseFont = True
        CType(Me.BarStaticItemNadpis, DevExpress.XtraBars.BarItem).ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(711, 0, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(502, 109)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(294, 12)
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(196, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControlMain
        Me.BTextEditPopis.TabIndex = 5
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(45, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(202, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemNazov, Me.EmptySpaceItem1, Me.BLayoutControlItemHS, Me.BLayoutControlItemPopis, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(502, 109)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(239, 24)
        Me.BLayoutControlItemNazov.Text = resources.GetString("BLayoutControlItemNazov.Text")
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(30, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(482, 41)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BTextEditPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(249, 0)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(233, 24)
        Me.BLayoutControlItemPopis.Text = resources.GetString("BLayoutControlItemPopis.Text")
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(30, 13)
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcHS.Location = New System.Drawing.Point(45, 36)
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcHS.Size = New System.Drawing.Size(202, 20)
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditXpcHS.TabIndex = 6
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItemHS
        '
        Me.BLayoutControlItemHS.Control = Me.BLookUpEditXpcHS
        Me.BLayoutControlItemHS.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemHS.Name = "BLayoutControlItemHS"
        Me.BLayoutControlItemHS.Size = New System.Drawing.Size(239, 24)
        Me.BLayoutControlItemHS.Text = resources.GetString("BLayoutControlItemHS.Text")
        Me.BLayoutControlItemHS.TextSize = New System.Drawing.Size(30, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(249, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(233, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(239, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDennyPlanPolZariadenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 184)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditDennyPlanPolZariadenie"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItemNazov As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemPopis As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcHS As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemHS As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
