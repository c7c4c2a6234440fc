Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridOdchylkyPodlaKodu
    Inherits ObneDor.Fw.Win.bXtraForm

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOdchylkyPodlaKodu))
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.UPanelGridOdchylkyPodlaKodu1 = New ObneDor.EcoSun.Win.Pam.uPanelGridOdchylkyPodlaKodu()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdchylkyPodlaKodu1)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'UPanelGridOdchylkyPodlaKodu1
    '
    Me.UPanelGridOdchylkyPodlaKodu1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridOdchylkyPodlaKodu1.BarBackgroundColor = System.Drawing.Color.Transparent
    Me.UPanelGridOdchylkyPodlaKodu1.ChangeColumnsDict = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.DataObjectType = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.DataSource = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.DataTypeCollection = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.DC_Postfix = "OdchylkyKod"
    Me.UPanelGridOdchylkyPodlaKodu1.filteringUIContext = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.FormatColumnsDict = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.GridID = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.GridStatusBar = 0
    Me.UPanelGridOdchylkyPodlaKodu1.IsLinqDatasource = False
    Me.UPanelGridOdchylkyPodlaKodu1.jePrezeraciMod = False
    Me.UPanelGridOdchylkyPodlaKodu1.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridOdchylkyPodlaKodu1, "UPanelGridOdchylkyPodlaKodu1")
    Me.UPanelGridOdchylkyPodlaKodu1.MaSumary = False
    Me.UPanelGridOdchylkyPodlaKodu1.Name = "UPanelGridOdchylkyPodlaKodu1"
    Me.UPanelGridOdchylkyPodlaKodu1.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.NechcemNacitavatPohlady = False
    Me.UPanelGridOdchylkyPodlaKodu1.NechcemSpravuFiltrov = False
    Me.UPanelGridOdchylkyPodlaKodu1.NotSaveRestore = False
    Me.UPanelGridOdchylkyPodlaKodu1.oAplikaciaData = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.oAplikaciaWin = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.ObdobiePanelu = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.ParentPanel = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.PivotForm = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.PovolDragDropNaPaneli = False
    Me.UPanelGridOdchylkyPodlaKodu1.PriamaTlac = False
    Me.UPanelGridOdchylkyPodlaKodu1.QuickSearchEnabled = False
    Me.UPanelGridOdchylkyPodlaKodu1.RiadkovaEditacia = False
    Me.UPanelGridOdchylkyPodlaKodu1.RokVisible = False
    Me.UPanelGridOdchylkyPodlaKodu1.SchovavatTooBar = False
    Me.UPanelGridOdchylkyPodlaKodu1.SchovavatZalozku = False
    Me.UPanelGridOdchylkyPodlaKodu1.SpravcaRozlozeni = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.StlpcePostFix = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.StlpcePostFixPivot = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.Uow = Nothing
    Me.UPanelGridOdchylkyPodlaKodu1.UseQuickSearch = True
    Me.UPanelGridOdchylkyPodlaKodu1.ZakazKopia = False
    Me.UPanelGridOdchylkyPodlaKodu1.ZobrazitBarNadpis = True
    '
    'LayoutControlGroup1
    '
    resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(503, 351)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.UPanelGridOdchylkyPodlaKodu1
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(503, 351)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = False
    '
    'GridOdchylkyPodlaKodu
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "GridOdchylkyPodlaKodu"
    Me.RokVisible = True
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridOdchylkyPodlaKodu1 As ObneDor.EcoSun.Win.Pam.uPanelGridOdchylkyPodlaKodu
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
