' Shows one grid panel that fills the form through a single-item layout control. The constructor
' builds the controls. The Load handler then creates a unit of work and initializes the grid as a
' parent panel with the rows returned by DajData.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GridPrehladPD
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose(True) call, never
        ' during finalization.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPrehladPD))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridEcoSunPredkontacie = New ObneDor.Fw.Win.uPanelGrid()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridEcoSunPredkontacie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(627, 297, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridEcoSunPredkontacie
        '
        Me.UPanelGridEcoSunPredkontacie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridEcoSunPredkontacie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridEcoSunPredkontacie.ChangeColumnsDict = Nothing
        Me.UPanelGridEcoSunPredkontacie.DataObjectType = Nothing
        Me.UPanelGridEcoSunPredkontacie.DataSource = Nothing
        Me.UPanelGridEcoSunPredkontacie.DataTypeCollection = Nothing
        Me.UPanelGridEcoSunPredkontacie.DC_Postfix = ""
        Me.UPanelGridEcoSunPredkontacie.ExportImport = False
        Me.UPanelGridEcoSunPredkontacie.filteringUIContext = Nothing
        Me.UPanelGridEcoSunPredkontacie.FormatColumnsDict = Nothing
        Me.UPanelGridEcoSunPredkontacie.GridID = Nothing
        Me.UPanelGridEcoSunPredkontacie.GridStatusBar = False
        Me.UPanelGridEcoSunPredkontacie.IsLinqDatasource = False
        Me.UPanelGridEcoSunPredkontacie.jePrezeraciMod = False
        Me.UPanelGridEcoSunPredkontacie.KontrolovatChybneSumare = False
        Me.UPanelGridEcoSunPredkontacie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridEcoSunPredkontacie, "UPanelGridEcoSunPredkontacie")
        Me.UPanelGridEcoSunPredkontacie.MaSumary = False
        Me.UPanelGridEcoSunPredkontacie.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridEcoSunPredkontacie.Name = "UPanelGridEcoSunPredkontacie"
        Me.UPanelGridEcoSunPredkontacie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridEcoSunPredkontacie.NechcemNacitavatPohlady = False
        Me.UPanelGridEcoSunPredkontacie.NechcemSpravuFiltrov = False
        Me.UPanelGridEcoSunPredkontacie.NedavatMesiacDoTextu = False
        Me.UPanelGridEcoSunPredkontacie.NotSaveRestore = False
        Me.UPanelGridEcoSunPredkontacie.oAplikaciaData = Nothing
        Me.UPanelGridEcoSunPredkontacie.oAplikaciaWin = Nothing
        Me.UPanelGridEcoSunPredkontacie.ObdobiePanelu = Nothing
        Me.UPanelGridEcoSunPredkontacie.Oid = ""
        Me.UPanelGridEcoSunPredkontacie.oStlpceHelper = Nothing
        Me.UPanelGridEcoSunPredkontacie.ParentPanel = Nothing
        Me.UPanelGridEcoSunPredkontacie.PivotForm = Nothing
        Me.UPanelGridEcoSunPredkontacie.PomObjectType = Nothing
        Me.UPanelGridEcoSunPredkontacie.PovolDragDropNaPaneli = False
        Me.UPanelGridEcoSunPredkontacie.PriamaTlac = False
        Me.UPanelGridEcoSunPredkontacie.QuickSearchEnabled = False
        Me.UPanelGridEcoSunPredkontacie.RiadkovaEditacia = False
        Me.UPanelGridEcoSunPredkontacie.RokVisible = False
        Me.UPanelGridEcoSunPredkontacie.SchovavatTooBar = False
        Me.UPanelGridEcoSunPredkontacie.SchovavatZalozku = False
        Me.UPanelGridEcoSunPredkontacie.SpravcaRozlozeni = Nothing
        Me.UPanelGridEcoSunPredkontacie.StlpcePostFix = Nothing
        Me.UPanelGridEcoSunPredkontacie.StlpcePostFixPivot = Nothing
        Me.UPanelGridEcoSunPredkontacie.Uow = Nothing
        Me.UPanelGridEcoSunPredkontacie.UseQuickSearch = True
        Me.UPanelGridEcoSunPredkontacie.ZakazKopia = False
        Me.UPanelGridEcoSunPredkontacie.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridEcoSunPredkontacie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(531, 359)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridPrehladPD
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrehladPD"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridEcoSunPredkontacie As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Overrides the base module setting with the PU application type.
    ''' </summary>
    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.PU

    Private Uow As UnitOfWorkEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub GridTypPohybu_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' A new unit of work is created on each Load from the form's AplikaciaData, before the
        ' grid receives its data.
        Uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' This runs at Load, after the constructor's InitializeComponent has created the grid
        ' panel, so the panel already exists here.
        UPanelGridEcoSunPredkontacie.InitAsParent(DajData(), Nothing, (Me.AplikaciaWin), False, False, Nothing)
    End Sub

End Class
End Namespace
