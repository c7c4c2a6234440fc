Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKatalogMJV
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridKatalogMJV))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridMJVydaj = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridMJPV()
        Me.UPanelGridMJprijem = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridMJPV()
        Me.UPanelGridKarta = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMJVydaj)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMJprijem)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKarta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridMJVydaj
        '
        Me.UPanelGridMJVydaj.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMJVydaj.DataSource = Nothing
        Me.UPanelGridMJVydaj.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridMJVydaj, "UPanelGridMJVydaj")
        Me.UPanelGridMJVydaj.Name = "UPanelGridMJVydaj"
        Me.UPanelGridMJVydaj.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMJVydaj.NechcemNacitavatPohlady = False
        Me.UPanelGridMJVydaj.NechcemSpravuFiltrov = False
        Me.UPanelGridMJVydaj.NotSaveRestore = False
        Me.UPanelGridMJVydaj.oAplikaciaData = Nothing
        Me.UPanelGridMJVydaj.oAplikaciaWin = Nothing
        Me.UPanelGridMJVydaj.PivotForm = Nothing
        Me.UPanelGridMJVydaj.PovolDragDropNaPaneli = False
        Me.UPanelGridMJVydaj.PriamaTlac = False
        Me.UPanelGridMJVydaj.RiadkovaEditacia = False
        Me.UPanelGridMJVydaj.RokVisible = False
        Me.UPanelGridMJVydaj.SchovavatTooBar = False
        Me.UPanelGridMJVydaj.SchovavatZalozku = True
        Me.UPanelGridMJVydaj.Uow = Nothing
        '
        'UPanelGridMJprijem
        '
        Me.UPanelGridMJprijem.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMJprijem.DataSource = Nothing
        Me.UPanelGridMJprijem.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridMJprijem, "UPanelGridMJprijem")
        Me.UPanelGridMJprijem.Name = "UPanelGridMJprijem"
        Me.UPanelGridMJprijem.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMJprijem.NechcemNacitavatPohlady = False
        Me.UPanelGridMJprijem.NechcemSpravuFiltrov = False
        Me.UPanelGridMJprijem.NotSaveRestore = False
        Me.UPanelGridMJprijem.oAplikaciaData = Nothing
        Me.UPanelGridMJprijem.oAplikaciaWin = Nothing
        Me.UPanelGridMJprijem.PivotForm = Nothing
        Me.UPanelGridMJprijem.PovolDragDropNaPaneli = False
        Me.UPanelGridMJprijem.PriamaTlac = False
        Me.UPanelGridMJprijem.RiadkovaEditacia = False
        Me.UPanelGridMJprijem.RokVisible = False
        Me.UPanelGridMJprijem.SchovavatTooBar = False
        Me.UPanelGridMJprijem.SchovavatZalozku = True
        Me.UPanelGridMJprijem.Uow = Nothing
        '
        'UPanelGridKarta
        '
        Me.UPanelGridKarta.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKarta.DataSource = Nothing
        Me.UPanelGridKarta.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridKarta, "UPanelGridKarta")
        Me.UPanelGridKarta.Name = "UPanelGridKarta"
        Me.UPanelGridKarta.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKarta.NechcemNacitavatPohlady = False
        Me.UPanelGridKarta.NechcemSpravuFiltrov = False
        Me.UPanelGridKarta.NotSaveRestore = False
        Me.UPanelGridKarta.oAplikaciaData = Nothing
        Me.UPanelGridKarta.oAplikaciaWin = Nothing
        Me.UPanelGridKarta.PivotForm = Nothing
        Me.UPanelGridKarta.PovolDragDropNaPaneli = False
        Me.UPanelGridKarta.PriamaTlac = False
        Me.UPanelGridKarta.RiadkovaEditacia = False
        Me.UPanelGridKarta.RokVisible = False
        Me.UPanelGridKarta.SchovavatTooBar = False
        Me.UPanelGridKarta.SchovavatZalozku = False
        Me.UPanelGridKarta.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.SplitterItem2, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(735, 556)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKarta
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(735, 269)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 269)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(735, 5)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(368, 274)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 282)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 274)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(368, 282)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridMJprijem
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(362, 254)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(373, 274)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(362, 282)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridMJVydaj
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(356, 254)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GridKatalogMJV
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKatalogMJV"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Public WithEvents UPanelGridKarta As uPanelGrid
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents UPanelGridMJVydaj As uPanelGridMJPV
    Friend WithEvents UPanelGridMJprijem As uPanelGridMJPV
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents SplitterItem2 As bSplitterItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As bLayoutControlGroup
End Class
End Namespace
