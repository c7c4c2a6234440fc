Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridParameterPolozka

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridParameterPolozka))
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridParameterPolozka = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UPanelGridParameterPolozka.GridStatusBar = ObneDor.Fw.Win.eBarAction.anzFooter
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
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.SimpleSeparator1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(541, 425)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridParameterPolozka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(541, 424)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 424)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(541, 1)
        '
        'GridParameterPolozka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridParameterPolozka"
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents UPanelGridParameterPolozka As Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
End Class
End Namespace
