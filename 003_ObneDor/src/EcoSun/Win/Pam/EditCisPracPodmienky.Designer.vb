Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisPracPodmienky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisPracPodmienky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BSpinEditKod = New ObneDor.Fw.Win.bSpinEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 127)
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
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditKod)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(659, 0, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(386, 103)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopis.Location = New System.Drawing.Point(87, 36)
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.Size = New System.Drawing.Size(287, 20)
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        Me.BTextEditPopis.TabIndex = 5
        '
        'BSpinEditKod
        '
        Me.BSpinEditKod.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditKod.Location = New System.Drawing.Point(87, 12)
        Me.BSpinEditKod.MenuManager = Me.BarManagerEdit
        Me.BSpinEditKod.Name = "BSpinEditKod"
        Me.BSpinEditKod.NoUpAndDown = True
        Me.BSpinEditKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditKod.Properties.MaxValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.BSpinEditKod.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BSpinEditKod.Size = New System.Drawing.Size(104, 20)
        Me.BSpinEditKod.StyleController = Me.BLayoutControl1
        Me.BSpinEditKod.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(386, 103)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSpinEditKod
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(183, 24)
        Me.BLayoutControlItem1.Text = "Kód výkonu"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(366, 35)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditPopis
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(366, 24)
        Me.BLayoutControlItem2.Text = "Popis výkonu"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(183, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(183, 24)
        '
        'EditCisPracPodmienky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(386, 171)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCisPracPodmienky"
        Me.Text = "Číselník - pracovné podmienky"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents BSpinEditKod As Fw.Win.bSpinEdit
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
