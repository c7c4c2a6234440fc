<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoFloatWindow
    Inherits bXtraForm


    'Form reprezentuje komponent vytvárajúci formuláre Visual Basic.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadovaný komponent vytvárajúci formuláre Windows Forms
    Private components As System.ComponentModel.IContainer

    'Poznámka: nasledujúca procedúra je požadovaná komponentom Windows Forms
    'Môže sa upravovať pomocou Windows Form Designer.  
    'Neupravujte ju pomocou editora zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfoFloatWindow))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZobraz = New ObneDor.Fw.Win.bSimpleButton()
        Me.UpanelgridFloatInfo1 = New ObneDor.Fw.Win.upanelgridFloatInfo()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZobraz)
        Me.BLayoutControl1.Controls.Add(Me.UpanelgridFloatInfo1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonZobraz
        '
        Me.BSimpleButtonZobraz.EnterIndex = 0
        Me.BSimpleButtonZobraz.EnterMoveNextControl = False
        Me.BSimpleButtonZobraz.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonZobraz, "BSimpleButtonZobraz")
        Me.BSimpleButtonZobraz.Name = "BSimpleButtonZobraz"
        Me.BSimpleButtonZobraz.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZobraz.StyleController = Me.BLayoutControl1
        '
        'UpanelgridFloatInfo1
        '
        Me.UpanelgridFloatInfo1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UpanelgridFloatInfo1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UpanelgridFloatInfo1.ChangeColumnsDict = Nothing
        Me.UpanelgridFloatInfo1.DataObjectType = Nothing
        Me.UpanelgridFloatInfo1.DataSource = Nothing
        Me.UpanelgridFloatInfo1.DataTypeCollection = Nothing
        Me.UpanelgridFloatInfo1.DC_Postfix = ""
        Me.UpanelgridFloatInfo1.filteringUIContext = Nothing
        Me.UpanelgridFloatInfo1.FormatColumnsDict = Nothing
        Me.UpanelgridFloatInfo1.GridID = Nothing
        Me.UpanelgridFloatInfo1.GridStatusBar = CType(0, ObneDor.Fw.Win.Pouzivane.Enums.GridStatusBar)
        Me.UpanelgridFloatInfo1.IsLinqDatasource = False
        Me.UpanelgridFloatInfo1.jePrezeraciMod = False
        Me.UpanelgridFloatInfo1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UpanelgridFloatInfo1, "UpanelgridFloatInfo1")
        Me.UpanelgridFloatInfo1.MaSumary = False
        Me.UpanelgridFloatInfo1.NahradnyTypPreTlacak = Nothing
        Me.UpanelgridFloatInfo1.Name = "UpanelgridFloatInfo1"
        Me.UpanelgridFloatInfo1.NazovPracovnehoPrvku = Nothing
        Me.UpanelgridFloatInfo1.NechcemNacitavatPohlady = False
        Me.UpanelgridFloatInfo1.NechcemSpravuFiltrov = False
        Me.UpanelgridFloatInfo1.NotSaveRestore = False
        Me.UpanelgridFloatInfo1.oAplikaciaData = Nothing
        Me.UpanelgridFloatInfo1.oAplikaciaWin = Nothing
        Me.UpanelgridFloatInfo1.ObdobiePanelu = Nothing
        Me.UpanelgridFloatInfo1.ParentPanel = Nothing
        Me.UpanelgridFloatInfo1.PivotForm = Nothing
        Me.UpanelgridFloatInfo1.PovolDragDropNaPaneli = False
        Me.UpanelgridFloatInfo1.PriamaTlac = False
        Me.UpanelgridFloatInfo1.QuickSearchEnabled = False
        Me.UpanelgridFloatInfo1.RiadkovaEditacia = False
        Me.UpanelgridFloatInfo1.RokVisible = False
        Me.UpanelgridFloatInfo1.SchovavatTooBar = False
        Me.UpanelgridFloatInfo1.SchovavatZalozku = False
        Me.UpanelgridFloatInfo1.SpravcaRozlozeni = Nothing
        Me.UpanelgridFloatInfo1.StlpcePostFix = Nothing
        Me.UpanelgridFloatInfo1.StlpcePostFixPivot = Nothing
        Me.UpanelgridFloatInfo1.Uow = Nothing
        Me.UpanelgridFloatInfo1.UseQuickSearch = True
        Me.UpanelgridFloatInfo1.ZakazKopia = False
        Me.UpanelgridFloatInfo1.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(218, 282)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UpanelgridFloatInfo1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(218, 250)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonZobraz
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 250)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(218, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'InfoFloatWindow
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MaximizeBox = False
        Me.Name = "InfoFloatWindow"
        Me.TopMost = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents UpanelgridFloatInfo1 As upanelgridFloatInfo
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BSimpleButtonZobraz As bSimpleButton
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
End Class
