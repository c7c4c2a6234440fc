Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyberUhradyPD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridVyberUhradyPD))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.oUPanelGridSaldoPol = New ObneDor.EcoSun.Win.uPanelGridSaldoPolPDF()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.oUPanelGridSaldoPol)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'oUPanelGridSaldoPol
        '
        Me.oUPanelGridSaldoPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.oUPanelGridSaldoPol.ChangeColumnsDict = Nothing
        Me.oUPanelGridSaldoPol.DataSource = Nothing
        Me.oUPanelGridSaldoPol.DC_Postfix = ""
        Me.oUPanelGridSaldoPol.filteringUIContext = Nothing
        Me.oUPanelGridSaldoPol.FormatColumnsDict = Nothing
        Me.oUPanelGridSaldoPol.GridID = Nothing
        Me.oUPanelGridSaldoPol.IsLinqDatasource = False
        Me.oUPanelGridSaldoPol.LinqIFSource = Nothing
        resources.ApplyResources(Me.oUPanelGridSaldoPol, "UPanelGridVE")
        Me.oUPanelGridSaldoPol.MaSumary = False
        Me.oUPanelGridSaldoPol.Name = "UPanelGridVE"
        Me.oUPanelGridSaldoPol.NazovPracovnehoPrvku = Nothing
        Me.oUPanelGridSaldoPol.NechcemNacitavatPohlady = False
        Me.oUPanelGridSaldoPol.NechcemSpravuFiltrov = False
        Me.oUPanelGridSaldoPol.NotSaveRestore = False
        Me.oUPanelGridSaldoPol.oAplikaciaData = Nothing
        Me.oUPanelGridSaldoPol.oAplikaciaWin = Nothing
        Me.oUPanelGridSaldoPol.ObdobiePanelu = Nothing
        Me.oUPanelGridSaldoPol.PivotForm = Nothing
        Me.oUPanelGridSaldoPol.PovolDragDropNaPaneli = False
        Me.oUPanelGridSaldoPol.PriamaTlac = False
        Me.oUPanelGridSaldoPol.RiadkovaEditacia = False
        Me.oUPanelGridSaldoPol.RokVisible = False
        Me.oUPanelGridSaldoPol.SchovavatTooBar = False
        Me.oUPanelGridSaldoPol.SchovavatZalozku = False
        Me.oUPanelGridSaldoPol.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(633, 548)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.oUPanelGridSaldoPol
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(633, 543)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 543)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(633, 5)
        '
        'GridVyberUhradyPD
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVyberUhradyPD"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents oUPanelGridSaldoPol As uPanelGridSaldoPolPDF
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
End Namespace
