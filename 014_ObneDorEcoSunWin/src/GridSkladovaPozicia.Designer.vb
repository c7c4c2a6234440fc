Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSkladovaPozicia
	Inherits bXtraFormEcoSun

	'XtraForm overrides dispose to clean up the component list.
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
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSkladovaPozicia))
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.UPanelGridSkladovaPozicia = New ObneDor.EcoSun.Win.uPanelGridSkladovaPozicia()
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
		Me.BLayoutControl1.Controls.Add(Me.UPanelGridSkladovaPozicia)
		resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(515, 123, 250, 350)
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.OptionsView.UseSkinIndents = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		'
		'UPanelGridSkladovaPozicia
		'
		Me.UPanelGridSkladovaPozicia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.UPanelGridSkladovaPozicia.BarBackgroundColor = System.Drawing.Color.Transparent
		Me.UPanelGridSkladovaPozicia.ChangeColumnsDict = Nothing
		Me.UPanelGridSkladovaPozicia.DataObjectType = Nothing
		Me.UPanelGridSkladovaPozicia.DataSource = Nothing
		Me.UPanelGridSkladovaPozicia.DataTypeCollection = Nothing
		Me.UPanelGridSkladovaPozicia.DC_Postfix = ""
		Me.UPanelGridSkladovaPozicia.ExportImport = False
		Me.UPanelGridSkladovaPozicia.filteringUIContext = Nothing
		Me.UPanelGridSkladovaPozicia.FormatColumnsDict = Nothing
		Me.UPanelGridSkladovaPozicia.GridID = Nothing
		Me.UPanelGridSkladovaPozicia.GridStatusBar = 0
		Me.UPanelGridSkladovaPozicia.IsLinqDatasource = False
		Me.UPanelGridSkladovaPozicia.jePrezeraciMod = False
		Me.UPanelGridSkladovaPozicia.LinqIFSource = Nothing
		resources.ApplyResources(Me.UPanelGridSkladovaPozicia, "UPanelGridSkladovaPozicia")
		Me.UPanelGridSkladovaPozicia.MaSumary = False
		Me.UPanelGridSkladovaPozicia.NahradnyTypPreTlacak = Nothing
		Me.UPanelGridSkladovaPozicia.Name = "UPanelGridSkladovaPozicia"
		Me.UPanelGridSkladovaPozicia.NazovPracovnehoPrvku = Nothing
		Me.UPanelGridSkladovaPozicia.NechcemNacitavatPohlady = False
		Me.UPanelGridSkladovaPozicia.NechcemSpravuFiltrov = False
		Me.UPanelGridSkladovaPozicia.NedavatMesiacDoTextu = False
		Me.UPanelGridSkladovaPozicia.NotSaveRestore = False
		Me.UPanelGridSkladovaPozicia.oAplikaciaData = Nothing
		Me.UPanelGridSkladovaPozicia.oAplikaciaWin = Nothing
		Me.UPanelGridSkladovaPozicia.ObdobiePanelu = Nothing
		Me.UPanelGridSkladovaPozicia.Oid = ""
		Me.UPanelGridSkladovaPozicia.oStlpceHelper = Nothing
		Me.UPanelGridSkladovaPozicia.ParentPanel = Nothing
		Me.UPanelGridSkladovaPozicia.PivotForm = Nothing
		Me.UPanelGridSkladovaPozicia.PomObjectType = Nothing
		Me.UPanelGridSkladovaPozicia.PovolDragDropNaPaneli = False
		Me.UPanelGridSkladovaPozicia.PriamaTlac = False
		Me.UPanelGridSkladovaPozicia.QuickSearchEnabled = False
		Me.UPanelGridSkladovaPozicia.RiadkovaEditacia = False
		Me.UPanelGridSkladovaPozicia.RokVisible = False
		Me.UPanelGridSkladovaPozicia.SchovavatTooBar = False
		Me.UPanelGridSkladovaPozicia.SchovavatZalozku = False
		Me.UPanelGridSkladovaPozicia.SpravcaRozlozeni = Nothing
		Me.UPanelGridSkladovaPozicia.StlpcePostFix = Nothing
		Me.UPanelGridSkladovaPozicia.StlpcePostFixPivot = Nothing
		Me.UPanelGridSkladovaPozicia.Uow = Nothing
		Me.UPanelGridSkladovaPozicia.UseQuickSearch = True
		Me.UPanelGridSkladovaPozicia.ZakazKopia = False
		Me.UPanelGridSkladovaPozicia.ZobrazitBarNadpis = True
		'
		'LayoutControlGroup1
		'
		resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
		Me.LayoutControlGroup1.Name = "Root"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 321)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.UPanelGridSkladovaPozicia
		resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
		Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem1.TextVisible = False
		'
		'GridSkladovaPozicia
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.BLayoutControl1)
		Me.IconOptions.Image = My.Resources.Resources.barcode_16x16
		Me.Name = "GridSkladovaPozicia"
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents BLayoutControl1 As bLayoutControl
	Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
	Friend WithEvents LayoutControlItem1 As bLayoutControlItem
	Friend WithEvents UPanelGridSkladovaPozicia As uPanelGridSkladovaPozicia
End Class
