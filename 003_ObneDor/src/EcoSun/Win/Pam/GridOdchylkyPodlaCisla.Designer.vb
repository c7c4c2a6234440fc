Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridOdchylkyPodlaCisla
    Inherits ObneDor.Fw.Win.bXtraForm

    'Poskytovateľ Windows Form Designer vyžaduje túto deklaráciu.
    Private components As System.ComponentModel.IContainer

    'Uvoľnite všetky používané zdroje.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Poznámka: nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môžete ju upraviť pomocou programu Windows Form Designer.  
    'Neupravujte ju pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOdchylkyPodlaCisla))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridOdchylkyPodlaCisla1 = New ObneDor.EcoSun.Win.Pam.uPanelGridOdchylkyPodlaCisla()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdchylkyPodlaCisla1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridOdchylkyPodlaCisla1
        '
        Me.UPanelGridOdchylkyPodlaCisla1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOdchylkyPodlaCisla1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridOdchylkyPodlaCisla1.ChangeColumnsDict = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.DataObjectType = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.DataSource = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.DataTypeCollection = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.DC_Postfix = "Cislo"
        Me.UPanelGridOdchylkyPodlaCisla1.filteringUIContext = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.FormatColumnsDict = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.GridID = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.GridStatusBar = 0
        Me.UPanelGridOdchylkyPodlaCisla1.IsLinqDatasource = False
        Me.UPanelGridOdchylkyPodlaCisla1.jePrezeraciMod = False
        Me.UPanelGridOdchylkyPodlaCisla1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOdchylkyPodlaCisla1, "UPanelGridOdchylkyPodlaCisla1")
        Me.UPanelGridOdchylkyPodlaCisla1.MaSumary = False
        Me.UPanelGridOdchylkyPodlaCisla1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.Name = "UPanelGridOdchylkyPodlaCisla1"
        Me.UPanelGridOdchylkyPodlaCisla1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.NechcemNacitavatPohlady = False
        Me.UPanelGridOdchylkyPodlaCisla1.NechcemSpravuFiltrov = False
        Me.UPanelGridOdchylkyPodlaCisla1.NotSaveRestore = False
        Me.UPanelGridOdchylkyPodlaCisla1.oAplikaciaData = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.oAplikaciaWin = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.ObdobiePanelu = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.ParentPanel = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.PivotForm = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.PovolDragDropNaPaneli = False
        Me.UPanelGridOdchylkyPodlaCisla1.PriamaTlac = False
        Me.UPanelGridOdchylkyPodlaCisla1.QuickSearchEnabled = False
        Me.UPanelGridOdchylkyPodlaCisla1.RiadkovaEditacia = False
        Me.UPanelGridOdchylkyPodlaCisla1.RokVisible = True
        Me.UPanelGridOdchylkyPodlaCisla1.SchovavatTooBar = False
        Me.UPanelGridOdchylkyPodlaCisla1.SchovavatZalozku = False
        Me.UPanelGridOdchylkyPodlaCisla1.SpravcaRozlozeni = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.StlpcePostFix = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.StlpcePostFixPivot = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.Uow = Nothing
        Me.UPanelGridOdchylkyPodlaCisla1.UseQuickSearch = True
        Me.UPanelGridOdchylkyPodlaCisla1.ZakazKopia = False
        Me.UPanelGridOdchylkyPodlaCisla1.ZobrazitBarNadpis = True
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
        Me.LayoutControlItem1.Control = Me.UPanelGridOdchylkyPodlaCisla1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(503, 351)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridOdchylkyPodlaCisla
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridOdchylkyPodlaCisla"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridOdchylkyPodlaCisla1 As uPanelGridOdchylkyPodlaCisla
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
