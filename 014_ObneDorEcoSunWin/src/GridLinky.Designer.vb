<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridLinky
    Inherits bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridLinky))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridTrasa = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelMapaBing1 = New ObneDor.Fw.Win.uPanelMapaAzure()
        Me.UPanelGridLinky = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimer1 = New ObneDor.Fw.Win.bTimer()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTrasa)
        Me.BLayoutControl1.Controls.Add(Me.UPanelMapaBing1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridLinky)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(687, 403, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridTrasa
        '
        Me.UPanelGridTrasa.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTrasa.DataSource = Nothing
        Me.UPanelGridTrasa.DC_Postfix = ""
        Me.UPanelGridTrasa.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridTrasa, "UPanelGridTrasa")
        Me.UPanelGridTrasa.Name = "UPanelGridTrasa"
        Me.UPanelGridTrasa.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTrasa.NechcemNacitavatPohlady = False
        Me.UPanelGridTrasa.NechcemSpravuFiltrov = False
        Me.UPanelGridTrasa.NotSaveRestore = False
        Me.UPanelGridTrasa.oAplikaciaData = Nothing
        Me.UPanelGridTrasa.oAplikaciaWin = Nothing
        Me.UPanelGridTrasa.PivotForm = Nothing
        Me.UPanelGridTrasa.PovolDragDropNaPaneli = False
        Me.UPanelGridTrasa.PriamaTlac = False
        Me.UPanelGridTrasa.RiadkovaEditacia = False
        Me.UPanelGridTrasa.RokVisible = False
        Me.UPanelGridTrasa.SchovavatTooBar = False
        Me.UPanelGridTrasa.SchovavatZalozku = False
        Me.UPanelGridTrasa.Uow = Nothing
        '
        'UPanelMapaBing1
        '
        resources.ApplyResources(Me.UPanelMapaBing1, "UPanelMapaBing1")
        Me.UPanelMapaBing1.MapaTyp = ObneDor.Fw.Base.eTypMapa.Vsetko
        Me.UPanelMapaBing1.Name = "UPanelMapaBing1"
        Me.UPanelMapaBing1.ReadOnly = False
        Me.UPanelMapaBing1.TrasaDatumCasZaciatok = New Date(2015, 9, 16, 10, 42, 58, 398)
        Me.UPanelMapaBing1.VypnutyZoomFitRefresh = False
        Me.UPanelMapaBing1.VypocetDopravaTyp = ObneDor.Fw.Base.eTypVypocetDoprava.Autom
        Me.UPanelMapaBing1.VypocetOptimalizaciaTyp = ObneDor.Fw.Base.eTypVypocetOptimalizacia.Tranzitny
        Me.UPanelMapaBing1.ZobrazitPlanovanieTrasy = True
        '
        'UPanelGridLinky
        '
        Me.UPanelGridLinky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridLinky.DataSource = Nothing
        Me.UPanelGridLinky.DC_Postfix = ""
        Me.UPanelGridLinky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridLinky, "UPanelGridLinky")
        Me.UPanelGridLinky.Name = "UPanelGridLinky"
        Me.UPanelGridLinky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridLinky.NechcemNacitavatPohlady = False
        Me.UPanelGridLinky.NechcemSpravuFiltrov = False
        Me.UPanelGridLinky.NotSaveRestore = False
        Me.UPanelGridLinky.oAplikaciaData = Nothing
        Me.UPanelGridLinky.oAplikaciaWin = Nothing
        Me.UPanelGridLinky.PivotForm = Nothing
        Me.UPanelGridLinky.PovolDragDropNaPaneli = False
        Me.UPanelGridLinky.PriamaTlac = False
        Me.UPanelGridLinky.RiadkovaEditacia = False
        Me.UPanelGridLinky.RokVisible = False
        Me.UPanelGridLinky.SchovavatTooBar = False
        Me.UPanelGridLinky.SchovavatZalozku = False
        Me.UPanelGridLinky.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(890, 577)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridLinky
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(890, 226)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 226)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(890, 5)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 231)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(890, 346)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(882, 316)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelMapaBing1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(882, 316)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(882, 316)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridTrasa
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(882, 316)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BTimer1
        '
        '
        'GridLinky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridLinky"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridLinky As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelMapaBing1 As ObneDor.Fw.Win.uPanelMapaAzure
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridTrasa As Fw.Win.uPanelGrid
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTimer1 As Fw.Win.bTimer
End Class
