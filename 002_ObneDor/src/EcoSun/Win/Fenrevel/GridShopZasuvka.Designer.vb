Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridShopZasuvka
    Inherits Fw.Win.bXtraForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridShopZasuvka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridShopZasuvka1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridShopZasuvka()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPanel = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridShopZasuvka1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridShopZasuvka1
        '
        Me.UPanelGridShopZasuvka1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridShopZasuvka1.ChangeColumnsDict = Nothing
        Me.UPanelGridShopZasuvka1.DataSource = Nothing
        Me.UPanelGridShopZasuvka1.DC_Postfix = ""
        Me.UPanelGridShopZasuvka1.filteringUIContext = Nothing
        Me.UPanelGridShopZasuvka1.FormatColumnsDict = Nothing
        Me.UPanelGridShopZasuvka1.GridID = Nothing
        Me.UPanelGridShopZasuvka1.IsLinqDatasource = False
        Me.UPanelGridShopZasuvka1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridShopZasuvka1, "UPanelGridShopZasuvka1")
        Me.UPanelGridShopZasuvka1.MaSumary = False
        Me.UPanelGridShopZasuvka1.Name = "UPanelGridShopZasuvka1"
        Me.UPanelGridShopZasuvka1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridShopZasuvka1.NechcemNacitavatPohlady = False
        Me.UPanelGridShopZasuvka1.NechcemSpravuFiltrov = False
        Me.UPanelGridShopZasuvka1.NotSaveRestore = False
        Me.UPanelGridShopZasuvka1.oAplikaciaData = Nothing
        Me.UPanelGridShopZasuvka1.oAplikaciaWin = Nothing
        Me.UPanelGridShopZasuvka1.ObdobiePanelu = Nothing
        Me.UPanelGridShopZasuvka1.PivotForm = Nothing
        Me.UPanelGridShopZasuvka1.PovolDragDropNaPaneli = False
        Me.UPanelGridShopZasuvka1.PriamaTlac = False
        Me.UPanelGridShopZasuvka1.RiadkovaEditacia = False
        Me.UPanelGridShopZasuvka1.RokVisible = False
        Me.UPanelGridShopZasuvka1.SchovavatTooBar = False
        Me.UPanelGridShopZasuvka1.SchovavatZalozku = False
        Me.UPanelGridShopZasuvka1.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPanel})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(878, 427)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemPanel
        '
        Me.LayoutControlItemPanel.Control = Me.UPanelGridShopZasuvka1
        resources.ApplyResources(Me.LayoutControlItemPanel, "LayoutControlItemPanel")
        Me.LayoutControlItemPanel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPanel.Name = "LayoutControlItemPanel"
        Me.LayoutControlItemPanel.Size = New System.Drawing.Size(878, 427)
        Me.LayoutControlItemPanel.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemPanel.TextVisible = False
        '
        'GridShopZasuvka
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridShopZasuvka"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridShopZasuvka1 As uPanelGridShopZasuvka
    Friend WithEvents LayoutControlItemPanel As Fw.Win.bLayoutControlItem
End Class
End Namespace
