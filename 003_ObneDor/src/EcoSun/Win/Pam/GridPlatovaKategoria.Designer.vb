Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPlatovaKategoria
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
      Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
      Me.BXtraTabControlPlatKateg = New ObneDor.Fw.Win.bXtraTabControl()
      Me.tabZamestnanci = New ObneDor.Fw.Win.bXtraTabPage()
      Me.tabMzdoveNaroky = New ObneDor.Fw.Win.bXtraTabPage()
      Me.UPanelGridPlatovaKategoria1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPlatovaKategoria()
      Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
      Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
      Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
      CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.BLayoutControl1.SuspendLayout()
      CType(Me.BXtraTabControlPlatKateg, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.BXtraTabControlPlatKateg.SuspendLayout()
      CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'BLayoutControl1
      '
      Me.BLayoutControl1.Controls.Add(Me.BXtraTabControlPlatKateg)
      Me.BLayoutControl1.Controls.Add(Me.UPanelGridPlatovaKategoria1)
      Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
      Me.BLayoutControl1.Name = "BLayoutControl1"
      Me.BLayoutControl1.Root = Me.Root
      Me.BLayoutControl1.Size = New System.Drawing.Size(520, 360)
      Me.BLayoutControl1.TabIndex = 0
      Me.BLayoutControl1.Text = "BLayoutControl1"
      Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
      '
      'BXtraTabControlPlatKateg
      '
      Me.BXtraTabControlPlatKateg.AllowDrop = True
      Me.BXtraTabControlPlatKateg.Location = New System.Drawing.Point(12, 235)
      Me.BXtraTabControlPlatKateg.Name = "BXtraTabControlPlatKateg"
      Me.BXtraTabControlPlatKateg.NoRestoreFromStorage = False
      Me.BXtraTabControlPlatKateg.SelectedTabPage = Me.tabZamestnanci
      Me.BXtraTabControlPlatKateg.Size = New System.Drawing.Size(496, 113)
      Me.BXtraTabControlPlatKateg.TabIndex = 5
      Me.BXtraTabControlPlatKateg.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabMzdoveNaroky, Me.tabZamestnanci})
      Me.BXtraTabControlPlatKateg.TabStop = False
      '
      'tabZamestnanci
      '
      Me.tabZamestnanci.Name = "tabZamestnanci"
      Me.tabZamestnanci.PageVisibleByUser = True
      Me.tabZamestnanci.PageVisibleOnFirstStart = True
      Me.tabZamestnanci.RefreshPanelDataOnDeactivate = False
      Me.tabZamestnanci.Size = New System.Drawing.Size(494, 88)
      Me.tabZamestnanci.Text = "Zamestnanci"
      Me.tabZamestnanci.Visibility = True
      '
      'tabMzdoveNaroky
      '
      Me.tabMzdoveNaroky.Name = "tabMzdoveNaroky"
      Me.tabMzdoveNaroky.PageVisibleByUser = True
      Me.tabMzdoveNaroky.PageVisibleOnFirstStart = True
      Me.tabMzdoveNaroky.RefreshPanelDataOnDeactivate = False
      Me.tabMzdoveNaroky.Size = New System.Drawing.Size(494, 88)
      Me.tabMzdoveNaroky.Text = "Mzdové nároky"
      Me.tabMzdoveNaroky.Visibility = True
      '
      'UPanelGridPlatovaKategoria1
      '
      Me.UPanelGridPlatovaKategoria1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
      Me.UPanelGridPlatovaKategoria1.BarBackgroundColor = System.Drawing.Color.Transparent
      Me.UPanelGridPlatovaKategoria1.ChangeColumnsDict = Nothing
      Me.UPanelGridPlatovaKategoria1.DataObjectType = Nothing
      Me.UPanelGridPlatovaKategoria1.DataSource = Nothing
      Me.UPanelGridPlatovaKategoria1.DataTypeCollection = Nothing
      Me.UPanelGridPlatovaKategoria1.DC_Postfix = ""
      Me.UPanelGridPlatovaKategoria1.ExportImport = False
      Me.UPanelGridPlatovaKategoria1.filteringUIContext = Nothing
      Me.UPanelGridPlatovaKategoria1.FormatColumnsDict = Nothing
      Me.UPanelGridPlatovaKategoria1.GridID = Nothing
      Me.UPanelGridPlatovaKategoria1.GridStatusBar = CType(0, Short)
      Me.UPanelGridPlatovaKategoria1.IsLinqDatasource = False
      Me.UPanelGridPlatovaKategoria1.jePrezeraciMod = False
      Me.UPanelGridPlatovaKategoria1.KontrolovatChybneSumare = False
      Me.UPanelGridPlatovaKategoria1.LinqIFSource = Nothing
      Me.UPanelGridPlatovaKategoria1.Location = New System.Drawing.Point(12, 12)
      Me.UPanelGridPlatovaKategoria1.MaSumary = False
      Me.UPanelGridPlatovaKategoria1.NahradnyTypPreTlacak = Nothing
      Me.UPanelGridPlatovaKategoria1.Name = "UPanelGridPlatovaKategoria1"
      Me.UPanelGridPlatovaKategoria1.NazovPracovnehoPrvku = Nothing
      Me.UPanelGridPlatovaKategoria1.NechcemNacitavatPohlady = False
      Me.UPanelGridPlatovaKategoria1.NechcemSpravuFiltrov = False
      Me.UPanelGridPlatovaKategoria1.NedavatMesiacDoTextu = False
      Me.UPanelGridPlatovaKategoria1.NotSaveRestore = False
      Me.UPanelGridPlatovaKategoria1.oAplikaciaData = Nothing
      Me.UPanelGridPlatovaKategoria1.oAplikaciaWin = Nothing
      Me.UPanelGridPlatovaKategoria1.ObdobiePanelu = Nothing
      Me.UPanelGridPlatovaKategoria1.Oid = ""
      Me.UPanelGridPlatovaKategoria1.oStlpceHelper = Nothing
      Me.UPanelGridPlatovaKategoria1.ParentPanel = Nothing
      Me.UPanelGridPlatovaKategoria1.PivotForm = Nothing
      Me.UPanelGridPlatovaKategoria1.PomObjectType = Nothing
      Me.UPanelGridPlatovaKategoria1.PovolDragDropNaPaneli = False
      Me.UPanelGridPlatovaKategoria1.PriamaTlac = False
      Me.UPanelGridPlatovaKategoria1.QuickSearchEnabled = False
      Me.UPanelGridPlatovaKategoria1.RiadkovaEditacia = False
      Me.UPanelGridPlatovaKategoria1.RokVisible = False
      Me.UPanelGridPlatovaKategoria1.SchovavatTooBar = False
      Me.UPanelGridPlatovaKategoria1.SchovavatZalozku = False
      Me.UPanelGridPlatovaKategoria1.Size = New System.Drawing.Size(496, 219)
      Me.UPanelGridPlatovaKategoria1.SpravcaRozlozeni = Nothing
      Me.UPanelGridPlatovaKategoria1.StlpcePostFix = Nothing
      Me.UPanelGridPlatovaKategoria1.StlpcePostFixPivot = Nothing
      Me.UPanelGridPlatovaKategoria1.TabIndex = 4
      Me.UPanelGridPlatovaKategoria1.Uow = Nothing
      Me.UPanelGridPlatovaKategoria1.UseQuickSearch = True
      Me.UPanelGridPlatovaKategoria1.ZakazKopia = False
      Me.UPanelGridPlatovaKategoria1.ZobrazitBarNadpis = True
      '
      'Root
      '
      Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
      Me.Root.GroupBordersVisible = False
      Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2})
      Me.Root.Name = "Root"
      Me.Root.Size = New System.Drawing.Size(520, 360)
      Me.Root.TextVisible = False
      '
      'BLayoutControlItem1
      '
      Me.BLayoutControlItem1.Control = Me.UPanelGridPlatovaKategoria1
      Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
      Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
      Me.BLayoutControlItem1.Size = New System.Drawing.Size(500, 223)
      Me.BLayoutControlItem1.TextVisible = False
      '
      'BLayoutControlItem2
      '
      Me.BLayoutControlItem2.Control = Me.BXtraTabControlPlatKateg
      Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 223)
      Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
      Me.BLayoutControlItem2.Size = New System.Drawing.Size(500, 117)
      Me.BLayoutControlItem2.TextVisible = False
      '
      'GridPlatovaKategoria
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.ClientSize = New System.Drawing.Size(520, 360)
      Me.Controls.Add(Me.BLayoutControl1)
      Me.Name = "GridPlatovaKategoria"
      Me.Text = "Platové kategórie"
      CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.BLayoutControl1.ResumeLayout(False)
      CType(Me.BXtraTabControlPlatKateg, System.ComponentModel.ISupportInitialize).EndInit()
      Me.BXtraTabControlPlatKateg.ResumeLayout(False)
      CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

   Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
   Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
   Friend WithEvents UPanelGridPlatovaKategoria1 As uPanelGridPlatovaKategoria
   Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
   Friend WithEvents BXtraTabControlPlatKateg As ObneDor.Fw.Win.bXtraTabControl
   Friend WithEvents tabZamestnanci As ObneDor.Fw.Win.bXtraTabPage
   Friend WithEvents tabMzdoveNaroky As ObneDor.Fw.Win.bXtraTabPage
   Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
