Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridUzatvaraciaDavka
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridUzatvaraciaDavka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridDennik = New uPanelGridUzatvaraciaDavka()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDennik)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'UPanelGridDennik
        '
        Me.UPanelGridDennik.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDennik.ChangeColumnsDict = Nothing
        Me.UPanelGridDennik.DataObjectType = Nothing
        Me.UPanelGridDennik.DataSource = Nothing
        Me.UPanelGridDennik.DataTypeCollection = Nothing
        Me.UPanelGridDennik.DC_Postfix = ""
        Me.UPanelGridDennik.filteringUIContext = Nothing
        Me.UPanelGridDennik.FormatColumnsDict = Nothing
        Me.UPanelGridDennik.GridID = Nothing
        Me.UPanelGridDennik.IsLinqDatasource = False
        Me.UPanelGridDennik.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDennik, "UPanelGridDennik")
        Me.UPanelGridDennik.MaSumary = False
        Me.UPanelGridDennik.Name = "UPanelGridDennik"
        Me.UPanelGridDennik.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDennik.NechcemNacitavatPohlady = False
        Me.UPanelGridDennik.NechcemSpravuFiltrov = False
        Me.UPanelGridDennik.NotSaveRestore = False
        Me.UPanelGridDennik.oAplikaciaData = Nothing
        Me.UPanelGridDennik.oAplikaciaWin = Nothing
        Me.UPanelGridDennik.ObdobiePanelu = Nothing
        Me.UPanelGridDennik.PivotForm = Nothing
        Me.UPanelGridDennik.PovolDragDropNaPaneli = False
        Me.UPanelGridDennik.PriamaTlac = False
        Me.UPanelGridDennik.RiadkovaEditacia = False
        Me.UPanelGridDennik.RokVisible = False
        Me.UPanelGridDennik.SchovavatTooBar = False
        Me.UPanelGridDennik.SchovavatZalozku = False
        Me.UPanelGridDennik.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridDennik
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridUzatvaraciaDavka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridUzatvaraciaDavka"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDennik As uPanelGridUzatvaraciaDavka
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
