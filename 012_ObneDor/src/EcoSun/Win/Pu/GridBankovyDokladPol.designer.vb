Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridBankovyDokladPol
    Inherits bXtraFormEcoSun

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBankovyDokladPol))
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.UPanelGridBankovyDoklad = New uPanelGridBankovyDokladPol()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridBankovyDoklad)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(461, 321)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'UPanelGridBankovyDoklad
    '
    Me.UPanelGridBankovyDoklad.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridBankovyDoklad.DataSource = Nothing
    Me.UPanelGridBankovyDoklad.DC_Postfix = ""
    Me.UPanelGridBankovyDoklad.filteringUIContext = Nothing
    Me.UPanelGridBankovyDoklad.FormatColumnsDict = Nothing
    Me.UPanelGridBankovyDoklad.GridID = Nothing
    Me.UPanelGridBankovyDoklad.IsLinqDatasource = False
    Me.UPanelGridBankovyDoklad.LinqIFSource = Nothing
    resources.ApplyResources(Me.UPanelGridBankovyDoklad, "UPanelGridBankovyDoklad")
    Me.UPanelGridBankovyDoklad.MaSumary = False
    Me.UPanelGridBankovyDoklad.Name = "UPanelGridBankovyDoklad"
    Me.UPanelGridBankovyDoklad.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridBankovyDoklad.NechcemNacitavatPohlady = False
    Me.UPanelGridBankovyDoklad.NechcemSpravuFiltrov = False
    Me.UPanelGridBankovyDoklad.NotSaveRestore = False
    Me.UPanelGridBankovyDoklad.oAplikaciaData = Nothing
    Me.UPanelGridBankovyDoklad.oAplikaciaWin = Nothing
    Me.UPanelGridBankovyDoklad.PivotForm = Nothing
    Me.UPanelGridBankovyDoklad.PovolDragDropNaPaneli = False
    Me.UPanelGridBankovyDoklad.PriamaTlac = False
    Me.UPanelGridBankovyDoklad.RiadkovaEditacia = False
    Me.UPanelGridBankovyDoklad.RokVisible = False
    Me.UPanelGridBankovyDoklad.SchovavatTooBar = False
    Me.UPanelGridBankovyDoklad.SchovavatZalozku = False
    Me.UPanelGridBankovyDoklad.Uow = Nothing
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.UPanelGridBankovyDoklad
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(461, 321)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextVisible = False
    '
    'GridBankovyDokladPol
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "GridBankovyDokladPol"
    Me.RokVisible = True
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents BLayoutControl1 As Global.ObneDor.Fw.Win.bLayoutControl
  Friend WithEvents LayoutControlGroup1 As Global.ObneDor.Fw.Win.bLayoutControlGroup
  Friend WithEvents UPanelGridBankovyDoklad As uPanelGridBankovyDokladPol
  Friend WithEvents LayoutControlItem1 As Global.ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
