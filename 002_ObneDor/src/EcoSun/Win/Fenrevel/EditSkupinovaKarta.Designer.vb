Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSkupinovaKarta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSkupinovaKarta))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.blcCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.blcNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditNazov2 = New ObneDor.Fw.Win.bTextEdit()
        Me.blcNazov2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditNazov3 = New ObneDor.Fw.Win.bTextEdit()
        Me.blcNazov3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditJazykNazov1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazykNazov2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazykNazov3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditJazykNazov4 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.blcPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.blcJazykNazov4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.blcJazykNazov3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.blcJazykNazov2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.blcJazykNazov1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcNazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditJazykNazov4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcJazykNazov4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcJazykNazov3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcJazykNazov2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.blcJazykNazov1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 314)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(558, 44)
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditJazykNazov4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditJazykNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditJazykNazov2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditJazykNazov1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(968, 52, 650, 400))
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(558, 283)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(101, 12)
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(176, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditCislo.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.blcCislo, Me.EmptySpaceItem1, Me.blcNazov, Me.blcNazov2, Me.blcNazov3, Me.blcJazykNazov1, Me.blcJazykNazov2, Me.blcJazykNazov3, Me.blcJazykNazov4, Me.blcPopis, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(558, 283)
        Me.Root.TextVisible = False
        '
        'blcCislo
        '
        Me.blcCislo.Control = Me.BTextEditCislo
        Me.blcCislo.Location = New System.Drawing.Point(0, 0)
        Me.blcCislo.Name = "blcCislo"
        Me.blcCislo.Size = New System.Drawing.Size(269, 24)
        Me.blcCislo.Text = "Číslo"
        Me.blcCislo.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 236)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(538, 27)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(101, 36)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(445, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 5
        '
        'blcNazov
        '
        Me.blcNazov.Control = Me.BTextEditNazov
        Me.blcNazov.Location = New System.Drawing.Point(0, 24)
        Me.blcNazov.Name = "blcNazov"
        Me.blcNazov.Size = New System.Drawing.Size(538, 24)
        Me.blcNazov.Text = "Názov"
        Me.blcNazov.TextSize = New System.Drawing.Size(86, 13)
        '
        'BTextEditNazov2
        '
        Me.BTextEditNazov2.EnterIndex = 0
        Me.BTextEditNazov2.EnterStop = False
        Me.BTextEditNazov2.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov2.Location = New System.Drawing.Point(101, 60)
        Me.BTextEditNazov2.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov2.Name = "BTextEditNazov2"
        Me.BTextEditNazov2.NoUpAndDown = True
        Me.BTextEditNazov2.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov2.Size = New System.Drawing.Size(445, 20)
        Me.BTextEditNazov2.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov2.TabIndex = 6
        '
        'blcNazov2
        '
        Me.blcNazov2.Control = Me.BTextEditNazov2
        Me.blcNazov2.Location = New System.Drawing.Point(0, 48)
        Me.blcNazov2.Name = "blcNazov2"
        Me.blcNazov2.Size = New System.Drawing.Size(538, 24)
        Me.blcNazov2.Text = "Názov 2"
        Me.blcNazov2.TextSize = New System.Drawing.Size(86, 13)
        '
        'BTextEditNazov3
        '
        Me.BTextEditNazov3.EnterIndex = 0
        Me.BTextEditNazov3.EnterStop = False
        Me.BTextEditNazov3.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov3.Location = New System.Drawing.Point(101, 84)
        Me.BTextEditNazov3.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov3.Name = "BTextEditNazov3"
        Me.BTextEditNazov3.NoUpAndDown = True
        Me.BTextEditNazov3.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov3.Size = New System.Drawing.Size(445, 20)
        Me.BTextEditNazov3.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov3.TabIndex = 7
        '
        'blcNazov3
        '
        Me.blcNazov3.Control = Me.BTextEditNazov3
        Me.blcNazov3.Location = New System.Drawing.Point(0, 72)
        Me.blcNazov3.Name = "blcNazov3"
        Me.blcNazov3.Size = New System.Drawing.Size(538, 24)
        Me.blcNazov3.Text = "Názov 3"
        Me.blcNazov3.TextSize = New System.Drawing.Size(86, 13)
        '
        'BTextEditJazykNazov1
        '
        Me.BTextEditJazykNazov1.EnterIndex = 0
        Me.BTextEditJazykNazov1.EnterStop = False
        Me.BTextEditJazykNazov1.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazykNazov1.Location = New System.Drawing.Point(101, 118)
        Me.BTextEditJazykNazov1.MenuManager = Me.BarManagerEdit
        Me.BTextEditJazykNazov1.Name = "BTextEditJazykNazov1"
        Me.BTextEditJazykNazov1.NoUpAndDown = True
        Me.BTextEditJazykNazov1.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov1.Size = New System.Drawing.Size(445, 20)
        Me.BTextEditJazykNazov1.StyleController = Me.BLayoutControl1
        Me.BTextEditJazykNazov1.TabIndex = 8
        '
        'BTextEditJazykNazov2
        '
        Me.BTextEditJazykNazov2.EnterIndex = 0
        Me.BTextEditJazykNazov2.EnterStop = False
        Me.BTextEditJazykNazov2.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazykNazov2.Location = New System.Drawing.Point(101, 142)
        Me.BTextEditJazykNazov2.MenuManager = Me.BarManagerEdit
        Me.BTextEditJazykNazov2.Name = "BTextEditJazykNazov2"
        Me.BTextEditJazykNazov2.NoUpAndDown = True
        Me.BTextEditJazykNazov2.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov2.Size = New System.Drawing.Size(445, 20)
        Me.BTextEditJazykNazov2.StyleController = Me.BLayoutControl1
        Me.BTextEditJazykNazov2.TabIndex = 9
        '
        'BTextEditJazykNazov3
        '
        Me.BTextEditJazykNazov3.EnterIndex = 0
        Me.BTextEditJazykNazov3.EnterStop = False
        Me.BTextEditJazykNazov3.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazykNazov3.Location = New System.Drawing.Point(101, 166)
        Me.BTextEditJazykNazov3.MenuManager = Me.BarManagerEdit
        Me.BTextEditJazykNazov3.Name = "BTextEditJazykNazov3"
        Me.BTextEditJazykNazov3.NoUpAndDown = True
        Me.BTextEditJazykNazov3.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov3.Size = New System.Drawing.Size(445, 20)
        Me.BTextEditJazykNazov3.StyleController = Me.BLayoutControl1
        Me.BTextEditJazykNazov3.TabIndex = 10
        '
        'BTextEditJazykNazov4
        '
        Me.BTextEditJazykNazov4.EnterIndex = 0
        Me.BTextEditJazykNazov4.EnterStop = False
        Me.BTextEditJazykNazov4.HodnotaAutomatickyPamatat = False
        Me.BTextEditJazykNazov4.Location = New System.Drawing.Point(101, 190)
        Me.BTextEditJazykNazov4.MenuManager = Me.BarManagerEdit
        Me.BTextEditJazykNazov4.Name = "BTextEditJazykNazov4"
        Me.BTextEditJazykNazov4.NoUpAndDown = True
        Me.BTextEditJazykNazov4.ReadOnlyKeepNormalColors = True
        Me.BTextEditJazykNazov4.Size = New System.Drawing.Size(445, 20)
        Me.BTextEditJazykNazov4.StyleController = Me.BLayoutControl1
        Me.BTextEditJazykNazov4.TabIndex = 11
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(101, 224)
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(445, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.TabIndex = 12
        '
        'blcPopis
        '
        Me.blcPopis.Control = Me.BTextEditPopis
        Me.blcPopis.Location = New System.Drawing.Point(0, 212)
        Me.blcPopis.Name = "blcPopis"
        Me.blcPopis.Size = New System.Drawing.Size(538, 24)
        Me.blcPopis.Text = "Popis"
        Me.blcPopis.TextSize = New System.Drawing.Size(86, 13)
        '
        'blcJazykNazov4
        '
        Me.blcJazykNazov4.Control = Me.BTextEditJazykNazov4
        Me.blcJazykNazov4.Location = New System.Drawing.Point(0, 178)
        Me.blcJazykNazov4.Name = "blcJazykNazov4"
        Me.blcJazykNazov4.Size = New System.Drawing.Size(538, 24)
        Me.blcJazykNazov4.Text = "Jazykový názov 4"
        Me.blcJazykNazov4.TextSize = New System.Drawing.Size(86, 13)
        '
        'blcJazykNazov3
        '
        Me.blcJazykNazov3.Control = Me.BTextEditJazykNazov3
        Me.blcJazykNazov3.Location = New System.Drawing.Point(0, 154)
        Me.blcJazykNazov3.Name = "blcJazykNazov3"
        Me.blcJazykNazov3.Size = New System.Drawing.Size(538, 24)
        Me.blcJazykNazov3.Text = "Jazykový názov 3"
        Me.blcJazykNazov3.TextSize = New System.Drawing.Size(86, 13)
        '
        'blcJazykNazov2
        '
        Me.blcJazykNazov2.Control = Me.BTextEditJazykNazov2
        Me.blcJazykNazov2.Location = New System.Drawing.Point(0, 130)
        Me.blcJazykNazov2.Name = "blcJazykNazov2"
        Me.blcJazykNazov2.Size = New System.Drawing.Size(538, 24)
        Me.blcJazykNazov2.Text = "Jazykový názov 2"
        Me.blcJazykNazov2.TextSize = New System.Drawing.Size(86, 13)
        '
        'blcJazykNazov1
        '
        Me.blcJazykNazov1.Control = Me.BTextEditJazykNazov1
        Me.blcJazykNazov1.Location = New System.Drawing.Point(0, 106)
        Me.blcJazykNazov1.Name = "blcJazykNazov1"
        Me.blcJazykNazov1.Size = New System.Drawing.Size(538, 24)
        Me.blcJazykNazov1.Text = "Jazykový názov 1"
        Me.blcJazykNazov1.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(538, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(538, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(269, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(269, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditSkupinovaKarta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(558, 358)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSkupinovaKarta"
        Me.Text = "Skupinová karta"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcNazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditJazykNazov4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcJazykNazov4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcJazykNazov3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcJazykNazov2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.blcJazykNazov1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents blcCislo As obnedor.fw.win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents blcNazov As obnedor.fw.win.bLayoutControlItem
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditJazykNazov4 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditJazykNazov3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditJazykNazov2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditJazykNazov1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents blcNazov2 As obnedor.fw.win.bLayoutControlItem
    Friend WithEvents blcNazov3 As obnedor.fw.win.bLayoutControlItem
    Friend WithEvents blcJazykNazov1 As obnedor.fw.win.bLayoutControlItem
    Friend WithEvents blcJazykNazov2 As obnedor.fw.win.bLayoutControlItem
    Friend WithEvents blcJazykNazov3 As obnedor.fw.win.bLayoutControlItem
    Friend WithEvents blcJazykNazov4 As obnedor.fw.win.bLayoutControlItem
    Friend WithEvents blcPopis As obnedor.fw.win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
