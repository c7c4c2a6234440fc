Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPocitac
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPocitac))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        Me.UcStyriEditTlacitka1.MinimumSize = New System.Drawing.Size(448, 42)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(869, 264, 467, 486)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(451, 120)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(431, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(431, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(30, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(431, 52)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditPocitac
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPocitac"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
