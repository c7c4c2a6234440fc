Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridRegistracneListyZP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridRegistracneListyZP))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridOznameniaZP1 = New ObneDor.EcoSun.Win.Pam.uPanelGridOznameniaZP()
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
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOznameniaZP1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridOznameniaZP1
        '
        Me.UPanelGridOznameniaZP1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOznameniaZP1.ChangeColumnsDict = Nothing
        Me.UPanelGridOznameniaZP1.DataObjectType = Nothing
        Me.UPanelGridOznameniaZP1.DataSource = Nothing
        Me.UPanelGridOznameniaZP1.DataTypeCollection = Nothing
        Me.UPanelGridOznameniaZP1.DC_Postfix = ""
        Me.UPanelGridOznameniaZP1.filteringUIContext = Nothing
        Me.UPanelGridOznameniaZP1.FormatColumnsDict = Nothing
        Me.UPanelGridOznameniaZP1.GridID = Nothing
        Me.UPanelGridOznameniaZP1.GridStatusBar = ObneDor.Fw.Win.ShowGridStatusBar.NoIndication
        Me.UPanelGridOznameniaZP1.IsLinqDatasource = False
        Me.UPanelGridOznameniaZP1.jePrezeraciMod = False
        Me.UPanelGridOznameniaZP1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOznameniaZP1, "UPanelGridOznameniaZP1")
        Me.UPanelGridOznameniaZP1.MaSumary = False
        Me.UPanelGridOznameniaZP1.Name = "UPanelGridOznameniaZP1"
        Me.UPanelGridOznameniaZP1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOznameniaZP1.NechcemNacitavatPohlady = False
        Me.UPanelGridOznameniaZP1.NechcemSpravuFiltrov = False
        Me.UPanelGridOznameniaZP1.NotSaveRestore = False
        Me.UPanelGridOznameniaZP1.oAplikaciaData = Nothing
        Me.UPanelGridOznameniaZP1.oAplikaciaWin = Nothing
        Me.UPanelGridOznameniaZP1.ObdobiePanelu = Nothing
        Me.UPanelGridOznameniaZP1.ParentPanel = Nothing
        Me.UPanelGridOznameniaZP1.PivotForm = Nothing
        Me.UPanelGridOznameniaZP1.PovolDragDropNaPaneli = False
        Me.UPanelGridOznameniaZP1.PriamaTlac = False
        Me.UPanelGridOznameniaZP1.QuickSearchEnabled = False
        Me.UPanelGridOznameniaZP1.RiadkovaEditacia = False
        Me.UPanelGridOznameniaZP1.RokVisible = True
        Me.UPanelGridOznameniaZP1.SchovavatTooBar = False
        Me.UPanelGridOznameniaZP1.SchovavatZalozku = False
        Me.UPanelGridOznameniaZP1.Uow = Nothing
        Me.UPanelGridOznameniaZP1.UseQuickSearch = True
        Me.UPanelGridOznameniaZP1.ZakazKopia = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 562)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridOznameniaZP1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 562)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'GridRegistracneListyZP
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridRegistracneListyZP"
        Me.RokVisible = True
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridOznameniaZP1 As ObneDor.EcoSun.Win.Pam.uPanelGridOznameniaZP
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
