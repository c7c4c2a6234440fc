<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditPripadBase
    Inherits Fw.Win._frmEditDetail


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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPripadBase))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonSablona = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBilancia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrvotnaUloha = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'BarManagerEdit
        '
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonSablona, Me.BarButtonItemBilancia, Me.BarButtonItemPrvotnaUloha})
        Me.BarManagerEdit.MaxItemId = 30
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
        Me.BarSubItemFnc.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSablona), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBilancia), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrvotnaUloha)})
        Me.BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BarButtonSablona
        '
        resources.ApplyResources(Me.BarButtonSablona, "BarButtonSablona")
        Me.BarButtonSablona.Id = 27
        Me.BarButtonSablona.Name = "BarButtonSablona"
        '
        'BarButtonItemBilancia
        '
        resources.ApplyResources(Me.BarButtonItemBilancia, "BarButtonItemBilancia")
        Me.BarButtonItemBilancia.Id = 28
        Me.BarButtonItemBilancia.Name = "BarButtonItemBilancia"
        '
        'BarButtonItemPrvotnaUloha
        '
        resources.ApplyResources(Me.BarButtonItemPrvotnaUloha, "BarButtonItemPrvotnaUloha")
        Me.BarButtonItemPrvotnaUloha.Id = 29
        Me.BarButtonItemPrvotnaUloha.ImageOptions.Image = My.Resources.task
        Me.BarButtonItemPrvotnaUloha.Name = "BarButtonItemPrvotnaUloha"
        '
        'EditPripadBase
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "EditPripadBase"
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonSablona As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBilancia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrvotnaUloha As DevExpress.XtraBars.BarButtonItem
End Class
