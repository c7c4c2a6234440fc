Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditEanVedlajsi
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(EditEanVedlajsi))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ButtonEanKod = New ObneDor.Fw.Win.bButtonEditEAN()
        Me.ButtonEanPopis = New ObneDor.Fw.Win.bButtonEditEAN()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutEanKod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutEanPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ButtonEanKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEanPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutEanKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutEanPopis, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 181)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(401, 42)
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
        Me.BLayoutControl1.Controls.Add(Me.ButtonEanKod)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEanPopis)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(456, 0, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(401, 157)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'ButtonEanKod
        '
        Me.ButtonEanKod.EnterIndex = 0
        Me.ButtonEanKod.EnterStop = False
        Me.ButtonEanKod.HodnotaAutomatickyPamatat = False
        Me.ButtonEanKod.Location = New System.Drawing.Point(42, 12)
        Me.ButtonEanKod.MenuManager = Me.BarManagerEdit
        Me.ButtonEanKod.Name = "ButtonEanKod"
        Me.ButtonEanKod.NoUpAndDown = True
        Me.ButtonEanKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEanKod.Size = New System.Drawing.Size(347, 20)
        Me.ButtonEanKod.StyleController = Me.BLayoutControl1
        Me.ButtonEanKod.TabIndex = 4
        '
        'ButtonEanPopis
        '
        Me.ButtonEanPopis.EnterIndex = 0
        Me.ButtonEanPopis.EnterStop = False
        Me.ButtonEanPopis.HodnotaAutomatickyPamatat = False
        Me.ButtonEanPopis.Location = New System.Drawing.Point(42, 36)
        Me.ButtonEanPopis.Name = "ButtonEanPopis"
        Me.ButtonEanPopis.NoUpAndDown = True
        Me.ButtonEanPopis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEanPopis.Size = New System.Drawing.Size(347, 20)
        Me.ButtonEanPopis.StyleController = Me.BLayoutControl1
        Me.ButtonEanPopis.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutEanKod, Me.EmptySpaceItem1, Me.LayoutEanPopis})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(401, 157)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutEanKod
        '
        Me.LayoutEanKod.Control = Me.ButtonEanKod
        Me.LayoutEanKod.Location = New System.Drawing.Point(0, 0)
        Me.LayoutEanKod.Name = "LayoutEanKod"
        Me.LayoutEanKod.Size = New System.Drawing.Size(381, 24)
        Me.LayoutEanKod.Text = "Kód"
        Me.LayoutEanKod.TextSize = New System.Drawing.Size(25, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(381, 89)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutEanPopis
        '
        Me.LayoutEanPopis.Control = Me.ButtonEanPopis
        Me.LayoutEanPopis.CustomizationFormText = "Popis"
        Me.LayoutEanPopis.Location = New System.Drawing.Point(0, 24)
        Me.LayoutEanPopis.Name = "LayoutEanPopis"
        Me.LayoutEanPopis.Size = New System.Drawing.Size(381, 24)
        Me.LayoutEanPopis.Text = "Popis"
        Me.LayoutEanPopis.TextSize = New System.Drawing.Size(25, 13)
        '
        'EditEanVedlajsi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(401, 223)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditEanVedlajsi"
        Me.Text = "Zadanie EAN"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ButtonEanKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEanPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutEanKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutEanPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents ButtonEanKod As ObneDor.Fw.Win.bButtonEditEAN
    Friend WithEvents LayoutEanKod As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ButtonEanPopis As ObneDor.Fw.Win.bButtonEditEAN
    Friend WithEvents LayoutEanPopis As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
