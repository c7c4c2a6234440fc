Imports ObneDor.Fw.Win
Namespace SelneRix.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPenaznyDennikRozuctovanie
    Inherits bXtraFormSelneRix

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
     Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPenaznyDennikRozuctovanie))
     Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
     Me.UPanelGridPokDok = New ObneDor.EcoSun.Win.uPanelGridPenaznyDennik()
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
     Me.BLayoutControl1.Controls.Add(Me.UPanelGridPokDok)
     resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
     Me.BLayoutControl1.Name = "BLayoutControl1"
     Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(410, 297, 250, 350)
     Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
     Me.BLayoutControl1.OptionsView.UseSkinIndents = False
     Me.BLayoutControl1.Root = Me.LayoutControlGroup1
     '
     'UPanelGridPokDok
     '
     Me.UPanelGridPokDok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
     Me.UPanelGridPokDok.BarBackgroundColor = System.Drawing.Color.Transparent
     Me.UPanelGridPokDok.btnUhradaDel = Nothing
     Me.UPanelGridPokDok.btnUhradaPridaj = Nothing
     Me.UPanelGridPokDok.ChangeColumnsDict = Nothing
     Me.UPanelGridPokDok.DataObjectType = Nothing
     Me.UPanelGridPokDok.DataSource = Nothing
     Me.UPanelGridPokDok.DataTypeCollection = Nothing
     Me.UPanelGridPokDok.DC_Postfix = ""
     Me.UPanelGridPokDok.ExportImport = False
     Me.UPanelGridPokDok.filteringUIContext = Nothing
     Me.UPanelGridPokDok.FormatColumnsDict = Nothing
     Me.UPanelGridPokDok.grid = Nothing
     Me.UPanelGridPokDok.GridID = Nothing
     Me.UPanelGridPokDok.GridStatusBar = 0
     Me.UPanelGridPokDok.gv = Nothing
     Me.UPanelGridPokDok.IsLinqDatasource = False
     Me.UPanelGridPokDok.jePrezeraciMod = False
     Me.UPanelGridPokDok.KontrolovatChybneSumare = False
     Me.UPanelGridPokDok.LinqIFSource = Nothing
     resources.ApplyResources(Me.UPanelGridPokDok, "UPanelGridPokDok")
     Me.UPanelGridPokDok.MaSumary = False
     Me.UPanelGridPokDok.NahradnyTypPreTlacak = Nothing
     Me.UPanelGridPokDok.Name = "UPanelGridPokDok"
     Me.UPanelGridPokDok.NazovPracovnehoPrvku = Nothing
     Me.UPanelGridPokDok.NechcemNacitavatPohlady = False
     Me.UPanelGridPokDok.NechcemSpravuFiltrov = False
     Me.UPanelGridPokDok.NedavatMesiacDoTextu = False
     Me.UPanelGridPokDok.NotSaveRestore = False
     Me.UPanelGridPokDok.oAplikaciaData = Nothing
     Me.UPanelGridPokDok.oAplikaciaWin = Nothing
     Me.UPanelGridPokDok.ObdobiePanelu = Nothing
     Me.UPanelGridPokDok.Oid = ""
     Me.UPanelGridPokDok.oStlpceHelper = Nothing
     Me.UPanelGridPokDok.ParentPanel = Nothing
     Me.UPanelGridPokDok.PivotForm = Nothing
     Me.UPanelGridPokDok.PomObjectType = Nothing
     Me.UPanelGridPokDok.PovolDragDropNaPaneli = False
     Me.UPanelGridPokDok.PriamaTlac = False
     Me.UPanelGridPokDok.QuickSearchEnabled = False
     Me.UPanelGridPokDok.RiadkovaEditacia = False
     Me.UPanelGridPokDok.RokVisible = True
     Me.UPanelGridPokDok.SchovavatTooBar = False
     Me.UPanelGridPokDok.SchovavatZalozku = False
     Me.UPanelGridPokDok.SpravcaRozlozeni = Nothing
     Me.UPanelGridPokDok.StlpcePostFix = Nothing
     Me.UPanelGridPokDok.StlpcePostFixPivot = Nothing
     Me.UPanelGridPokDok.Uow = Nothing
     Me.UPanelGridPokDok.UseQuickSearch = True
     Me.UPanelGridPokDok.ZakazKopia = False
     Me.UPanelGridPokDok.ZobrazitBarNadpis = True
     '
     'LayoutControlGroup1
     '
     resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
     Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
     Me.LayoutControlGroup1.GroupBordersVisible = False
     Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
     Me.LayoutControlGroup1.Name = "Root"
     Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
     Me.LayoutControlGroup1.Size = New System.Drawing.Size(606, 495)
     Me.LayoutControlGroup1.TextVisible = False
     '
     'LayoutControlItem1
     '
     Me.LayoutControlItem1.Control = Me.UPanelGridPokDok
     resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
     Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
     Me.LayoutControlItem1.Name = "LayoutControlItem1"
     Me.LayoutControlItem1.Size = New System.Drawing.Size(606, 495)
     Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
     Me.LayoutControlItem1.TextVisible = False
     '
     'GridPenaznyDennikRozuctovanie
     '
     resources.ApplyResources(Me, "$this")
     Me.Controls.Add(Me.BLayoutControl1)
     Me.Name = "GridPenaznyDennikRozuctovanie"
     Me.RokVisible = True
     CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
     Me.BLayoutControl1.ResumeLayout(False)
     CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
     CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
     Me.ResumeLayout(False)

  End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Public WithEvents UPanelGridPokDok As ObneDor.EcoSun.Win.uPanelGridPenaznyDennik
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
