Namespace SelneRix.Win.Fenrevel
Partial Class GridParameterSkupina
    Inherits bXtraFormSelneRix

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridParameterSkupina))
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridParameterPolozka = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridParameterSkupina = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSpinEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridParameterPolozka)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridParameterSkupina)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridParameterPolozka
        '
        Me.UPanelGridParameterPolozka.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridParameterPolozka.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridParameterPolozka.ChangeColumnsDict = Nothing
        Me.UPanelGridParameterPolozka.DataObjectType = Nothing
        Me.UPanelGridParameterPolozka.DataSource = Nothing
        Me.UPanelGridParameterPolozka.DataTypeCollection = Nothing
        Me.UPanelGridParameterPolozka.DC_Postfix = ""
        Me.UPanelGridParameterPolozka.filteringUIContext = Nothing
        Me.UPanelGridParameterPolozka.FormatColumnsDict = Nothing
        Me.UPanelGridParameterPolozka.GridID = Nothing
        Me.UPanelGridParameterPolozka.GridStatusBar = ObneDor.Fw.Win.eGridStatusBar.NEMA
        Me.UPanelGridParameterPolozka.IsLinqDatasource = False
        Me.UPanelGridParameterPolozka.jePrezeraciMod = False
        Me.UPanelGridParameterPolozka.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridParameterPolozka, "UPanelGridParameterPolozka")
        Me.UPanelGridParameterPolozka.MaSumary = False
        Me.UPanelGridParameterPolozka.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridParameterPolozka.Name = "UPanelGridParameterPolozka"
        Me.UPanelGridParameterPolozka.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridParameterPolozka.NechcemNacitavatPohlady = False
        Me.UPanelGridParameterPolozka.NechcemSpravuFiltrov = False
        Me.UPanelGridParameterPolozka.NedavatMesiacDoTextu = False
        Me.UPanelGridParameterPolozka.NotSaveRestore = False
        Me.UPanelGridParameterPolozka.oAplikaciaData = Nothing
        Me.UPanelGridParameterPolozka.oAplikaciaWin = Nothing
        Me.UPanelGridParameterPolozka.ObdobiePanelu = Nothing
        Me.UPanelGridParameterPolozka.Oid = ""
        Me.UPanelGridParameterPolozka.oStlpceHelper = Nothing
        Me.UPanelGridParameterPolozka.ParentPanel = Nothing
        Me.UPanelGridParameterPolozka.PivotForm = Nothing
        Me.UPanelGridParameterPolozka.PomObjectType = Nothing
        Me.UPanelGridParameterPolozka.PovolDragDropNaPaneli = False
        Me.UPanelGridParameterPolozka.PriamaTlac = False
        Me.UPanelGridParameterPolozka.QuickSearchEnabled = False
        Me.UPanelGridParameterPolozka.RiadkovaEditacia = False
        Me.UPanelGridParameterPolozka.RokVisible = False
        Me.UPanelGridParameterPolozka.SchovavatTooBar = False
        Me.UPanelGridParameterPolozka.SchovavatZalozku = False
        Me.UPanelGridParameterPolozka.SpravcaRozlozeni = Nothing
        Me.UPanelGridParameterPolozka.StlpcePostFix = Nothing
        Me.UPanelGridParameterPolozka.StlpcePostFixPivot = Nothing
        Me.UPanelGridParameterPolozka.Uow = Nothing
        Me.UPanelGridParameterPolozka.UseQuickSearch = True
        Me.UPanelGridParameterPolozka.ZakazKopia = False
        Me.UPanelGridParameterPolozka.ZobrazitBarNadpis = True
        '
        'UPanelGridParameterSkupina
        '
        Me.UPanelGridParameterSkupina.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridParameterSkupina.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridParameterSkupina.ChangeColumnsDict = Nothing
        Me.UPanelGridParameterSkupina.DataObjectType = Nothing
        Me.UPanelGridParameterSkupina.DataSource = Nothing
        Me.UPanelGridParameterSkupina.DataTypeCollection = Nothing
        Me.UPanelGridParameterSkupina.DC_Postfix = ""
        Me.UPanelGridParameterSkupina.filteringUIContext = Nothing
        Me.UPanelGridParameterSkupina.FormatColumnsDict = Nothing
        Me.UPanelGridParameterSkupina.GridID = Nothing
        Me.UPanelGridParameterSkupina.GridStatusBar = ObneDor.Fw.Win.eGridStatusBar.NEMA
        Me.UPanelGridParameterSkupina.IsLinqDatasource = False
        Me.UPanelGridParameterSkupina.jePrezeraciMod = False
        Me.UPanelGridParameterSkupina.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridParameterSkupina, "UPanelGridParameterSkupina")
        Me.UPanelGridParameterSkupina.MaSumary = False
        Me.UPanelGridParameterSkupina.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridParameterSkupina.Name = "UPanelGridParameterSkupina"
        Me.UPanelGridParameterSkupina.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridParameterSkupina.NechcemNacitavatPohlady = False
        Me.UPanelGridParameterSkupina.NechcemSpravuFiltrov = False
        Me.UPanelGridParameterSkupina.NedavatMesiacDoTextu = False
        Me.UPanelGridParameterSkupina.NotSaveRestore = False
        Me.UPanelGridParameterSkupina.oAplikaciaData = Nothing
        Me.UPanelGridParameterSkupina.oAplikaciaWin = Nothing
        Me.UPanelGridParameterSkupina.ObdobiePanelu = Nothing
        Me.UPanelGridParameterSkupina.Oid = ""
        Me.UPanelGridParameterSkupina.oStlpceHelper = Nothing
        Me.UPanelGridParameterSkupina.ParentPanel = Nothing
        Me.UPanelGridParameterSkupina.PivotForm = Nothing
        Me.UPanelGridParameterSkupina.PomObjectType = Nothing
        Me.UPanelGridParameterSkupina.PovolDragDropNaPaneli = False
        Me.UPanelGridParameterSkupina.PriamaTlac = False
        Me.UPanelGridParameterSkupina.QuickSearchEnabled = False
        Me.UPanelGridParameterSkupina.RiadkovaEditacia = False
        Me.UPanelGridParameterSkupina.RokVisible = False
        Me.UPanelGridParameterSkupina.SchovavatTooBar = False
        Me.UPanelGridParameterSkupina.SchovavatZalozku = False
        Me.UPanelGridParameterSkupina.SpravcaRozlozeni = Nothing
        Me.UPanelGridParameterSkupina.StlpcePostFix = Nothing
        Me.UPanelGridParameterSkupina.StlpcePostFixPivot = Nothing
        Me.UPanelGridParameterSkupina.Uow = Nothing
        Me.UPanelGridParameterSkupina.UseQuickSearch = True
        Me.UPanelGridParameterSkupina.ZakazKopia = False
        Me.UPanelGridParameterSkupina.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.SimpleSeparator1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(541, 425)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridParameterSkupina
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(541, 210)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 210)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(541, 1)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridParameterPolozka
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 211)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(541, 214)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'GridParameterSkupina
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridParameterSkupina"
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents UPanelGridParameterSkupina As Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents UPanelGridParameterPolozka As Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
End Class
End Namespace
