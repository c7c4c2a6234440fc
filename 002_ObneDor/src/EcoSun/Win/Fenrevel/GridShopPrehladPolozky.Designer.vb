Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridShopPrehladPolozky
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridShopPrehladPolozky))
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.UPanelGridShopPolozky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridShopPrehladPolozky()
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
		Me.BLayoutControl1.Controls.Add(Me.UPanelGridShopPolozky)
		resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(498, 324, 250, 350))
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.OptionsView.UseSkinIndents = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		'
		'UPanelGridShopPolozky
		'
		Me.UPanelGridShopPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
		Me.UPanelGridShopPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
		Me.UPanelGridShopPolozky.ChangeColumnsDict = Nothing
		Me.UPanelGridShopPolozky.DataObjectType = Nothing
		Me.UPanelGridShopPolozky.DataSource = Nothing
		Me.UPanelGridShopPolozky.DataTypeCollection = Nothing
		Me.UPanelGridShopPolozky.DC_Postfix = ""
		Me.UPanelGridShopPolozky.filteringUIContext = Nothing
		Me.UPanelGridShopPolozky.FormatColumnsDict = Nothing
		Me.UPanelGridShopPolozky.GridID = Nothing
		Me.UPanelGridShopPolozky.GridStatusBar = 0
		Me.UPanelGridShopPolozky.IsLinqDatasource = False
		Me.UPanelGridShopPolozky.jePrezeraciMod = False
		Me.UPanelGridShopPolozky.LinqIFSource = Nothing
		resources.ApplyResources(Me.UPanelGridShopPolozky, "UPanelGridShopPolozky")
		Me.UPanelGridShopPolozky.MaSumary = False
		Me.UPanelGridShopPolozky.NahradnyTypPreTlacak = Nothing
		Me.UPanelGridShopPolozky.Name = "UPanelGridShopPolozky"
		Me.UPanelGridShopPolozky.NazovPracovnehoPrvku = Nothing
		Me.UPanelGridShopPolozky.NechcemNacitavatPohlady = False
		Me.UPanelGridShopPolozky.NechcemSpravuFiltrov = False
		Me.UPanelGridShopPolozky.NedavatMesiacDoTextu = False
		Me.UPanelGridShopPolozky.NotSaveRestore = False
		Me.UPanelGridShopPolozky.oAplikaciaData = Nothing
		Me.UPanelGridShopPolozky.oAplikaciaWin = Nothing
		Me.UPanelGridShopPolozky.ObdobiePanelu = Nothing
		Me.UPanelGridShopPolozky.Oid = ""
		Me.UPanelGridShopPolozky.ParentPanel = Nothing
		Me.UPanelGridShopPolozky.PivotForm = Nothing
		Me.UPanelGridShopPolozky.PomObjectType = Nothing
		Me.UPanelGridShopPolozky.PovolDragDropNaPaneli = False
		Me.UPanelGridShopPolozky.PriamaTlac = False
		Me.UPanelGridShopPolozky.QuickSearchEnabled = False
		Me.UPanelGridShopPolozky.RiadkovaEditacia = False
		Me.UPanelGridShopPolozky.RokVisible = False
		Me.UPanelGridShopPolozky.SchovavatTooBar = False
		Me.UPanelGridShopPolozky.SchovavatZalozku = False
		Me.UPanelGridShopPolozky.SpravcaRozlozeni = Nothing
		Me.UPanelGridShopPolozky.StlpcePostFix = Nothing
		Me.UPanelGridShopPolozky.StlpcePostFixPivot = Nothing
		Me.UPanelGridShopPolozky.Uow = Nothing
		Me.UPanelGridShopPolozky.UseQuickSearch = True
		Me.UPanelGridShopPolozky.ZakazKopia = False
		Me.UPanelGridShopPolozky.ZobrazitBarNadpis = True
		'
		'LayoutControlGroup1
		'
		resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPanel})
		Me.LayoutControlGroup1.Name = "Root"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(878, 427)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'LayoutControlItemPanel
		'
		Me.LayoutControlItemPanel.Control = Me.UPanelGridShopPolozky
		resources.ApplyResources(Me.LayoutControlItemPanel, "LayoutControlItemPanel")
		Me.LayoutControlItemPanel.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItemPanel.Name = "LayoutControlItemPanel"
		Me.LayoutControlItemPanel.Size = New System.Drawing.Size(878, 427)
		Me.LayoutControlItemPanel.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItemPanel.TextVisible = False
		'
		'GridShopPrehladPolozky
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "GridShopPrehladPolozky"
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItemPanel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
	Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
	Friend WithEvents UPanelGridShopPolozky As ObneDor.EcoSun.Win.Fenrevel.uPanelGridShopPrehladPolozky
	Friend WithEvents LayoutControlItemPanel As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
