Namespace EcoSun.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridLicencieOrganizacie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridLicencieOrganizacie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridLicencie = New ObneDor.EcoSun.Win.Esw.uPanelGridLicencieOrganizacie()
        Me.UPanelGridAktivacie = New ObneDor.Fw.Win.uPanelGrid()
        Me.UPanelGridZiadosti = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridLicencie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridAktivacie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZiadosti)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(312, 201, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridLicencie
        '
        Me.UPanelGridLicencie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridLicencie.DataSource = Nothing
        Me.UPanelGridLicencie.DC_Postfix = ""
        Me.UPanelGridLicencie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridLicencie, "UPanelGridLicencie")
        Me.UPanelGridLicencie.Name = "UPanelGridLicencie"
        Me.UPanelGridLicencie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridLicencie.NechcemNacitavatPohlady = False
        Me.UPanelGridLicencie.NechcemSpravuFiltrov = False
        Me.UPanelGridLicencie.NotSaveRestore = False
        Me.UPanelGridLicencie.oAplikaciaData = Nothing
        Me.UPanelGridLicencie.oAplikaciaWin = Nothing
        Me.UPanelGridLicencie.PivotForm = Nothing
        Me.UPanelGridLicencie.PovolDragDropNaPaneli = False
        Me.UPanelGridLicencie.PriamaTlac = False
        Me.UPanelGridLicencie.RiadkovaEditacia = False
        Me.UPanelGridLicencie.RokVisible = False
        Me.UPanelGridLicencie.SchovavatTooBar = False
        Me.UPanelGridLicencie.SchovavatZalozku = False
        Me.UPanelGridLicencie.Uow = Nothing
        '
        'UPanelGridAktivacie
        '
        Me.UPanelGridAktivacie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAktivacie.DataSource = Nothing
        Me.UPanelGridAktivacie.DC_Postfix = ""
        Me.UPanelGridAktivacie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridAktivacie, "UPanelGridAktivacie")
        Me.UPanelGridAktivacie.Name = "UPanelGridAktivacie"
        Me.UPanelGridAktivacie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAktivacie.NechcemNacitavatPohlady = False
        Me.UPanelGridAktivacie.NechcemSpravuFiltrov = False
        Me.UPanelGridAktivacie.NotSaveRestore = False
        Me.UPanelGridAktivacie.oAplikaciaData = Nothing
        Me.UPanelGridAktivacie.oAplikaciaWin = Nothing
        Me.UPanelGridAktivacie.PivotForm = Nothing
        Me.UPanelGridAktivacie.PovolDragDropNaPaneli = False
        Me.UPanelGridAktivacie.PriamaTlac = False
        Me.UPanelGridAktivacie.RiadkovaEditacia = False
        Me.UPanelGridAktivacie.RokVisible = False
        Me.UPanelGridAktivacie.SchovavatTooBar = False
        Me.UPanelGridAktivacie.SchovavatZalozku = False
        Me.UPanelGridAktivacie.Uow = Nothing
        '
        'UPanelGridZiadosti
        '
        Me.UPanelGridZiadosti.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZiadosti.DataSource = Nothing
        Me.UPanelGridZiadosti.DC_Postfix = ""
        Me.UPanelGridZiadosti.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZiadosti, "UPanelGridZiadosti")
        Me.UPanelGridZiadosti.Name = "UPanelGridZiadosti"
        Me.UPanelGridZiadosti.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZiadosti.NechcemNacitavatPohlady = False
        Me.UPanelGridZiadosti.NechcemSpravuFiltrov = False
        Me.UPanelGridZiadosti.NotSaveRestore = False
        Me.UPanelGridZiadosti.oAplikaciaData = Nothing
        Me.UPanelGridZiadosti.oAplikaciaWin = Nothing
        Me.UPanelGridZiadosti.PivotForm = Nothing
        Me.UPanelGridZiadosti.PovolDragDropNaPaneli = False
        Me.UPanelGridZiadosti.PriamaTlac = False
        Me.UPanelGridZiadosti.RiadkovaEditacia = False
        Me.UPanelGridZiadosti.RokVisible = False
        Me.UPanelGridZiadosti.SchovavatTooBar = False
        Me.UPanelGridZiadosti.SchovavatZalozku = False
        Me.UPanelGridZiadosti.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(508, 399)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridLicencie
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(508, 226)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 231)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(508, 168)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.certificate_ok
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(500, 135)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridAktivacie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(500, 135)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.certificate_warn
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(500, 135)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridZiadosti
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(500, 135)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 226)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(508, 5)
        '
        'GridLicencieOrganizacie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridLicencieOrganizacie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridLicencie As ObneDor.EcoSun.Win.Esw.uPanelGridLicencieOrganizacie
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridAktivacie As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents UPanelGridZiadosti As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
