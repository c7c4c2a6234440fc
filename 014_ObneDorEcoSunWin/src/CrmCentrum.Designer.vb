Partial Class CrmCentrum
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CrmCentrum))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridProjektyMoje = New ObneDor.EcoSun.Win.uPanelGridProjekt()
        Me.UPanelGridUlohyZadane = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.UPanelGridUlohyMoje = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.PdfViewer1 = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.LayoutPDFViewer = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPDFViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.PdfViewer1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridProjektyMoje)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUlohyZadane)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUlohyMoje)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutPDFViewer})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(737, 46, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelGridProjektyMoje
        '
        Me.UPanelGridProjektyMoje.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridProjektyMoje.DataSource = Nothing
        Me.UPanelGridProjektyMoje.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridProjektyMoje, "UPanelGridProjektyMoje")
        Me.UPanelGridProjektyMoje.Name = "UPanelGridProjektyMoje"
        Me.UPanelGridProjektyMoje.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridProjektyMoje.NechcemNacitavatPohlady = False
        Me.UPanelGridProjektyMoje.NechcemSpravuFiltrov = False
        Me.UPanelGridProjektyMoje.NotSaveRestore = False
        Me.UPanelGridProjektyMoje.oAplikaciaData = Nothing
        Me.UPanelGridProjektyMoje.oAplikaciaWin = Nothing
        Me.UPanelGridProjektyMoje.PivotForm = Nothing
        Me.UPanelGridProjektyMoje.PovolDragDropNaPaneli = False
        Me.UPanelGridProjektyMoje.RiadkovaEditacia = False
        Me.UPanelGridProjektyMoje.RokVisible = False
        Me.UPanelGridProjektyMoje.SchovavatTooBar = False
        Me.UPanelGridProjektyMoje.SchovavatZalozku = True
        Me.UPanelGridProjektyMoje.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.UPanelGridProjektyMoje.Uow = Nothing
        '
        'UPanelGridUlohyZadane
        '
        Me.UPanelGridUlohyZadane.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUlohyZadane.DataSource = Nothing
        Me.UPanelGridUlohyZadane.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUlohyZadane, "UPanelGridUlohyZadane")
        Me.UPanelGridUlohyZadane.Name = "UPanelGridUlohyZadane"
        Me.UPanelGridUlohyZadane.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUlohyZadane.NechcemNacitavatPohlady = False
        Me.UPanelGridUlohyZadane.NechcemSpravuFiltrov = False
        Me.UPanelGridUlohyZadane.NotSaveRestore = False
        Me.UPanelGridUlohyZadane.oAplikaciaData = Nothing
        Me.UPanelGridUlohyZadane.oAplikaciaWin = Nothing
        Me.UPanelGridUlohyZadane.PivotForm = Nothing
        Me.UPanelGridUlohyZadane.PovolDragDropNaPaneli = False
        Me.UPanelGridUlohyZadane.RiadkovaEditacia = False
        Me.UPanelGridUlohyZadane.RokVisible = False
        Me.UPanelGridUlohyZadane.SchovavatTooBar = False
        Me.UPanelGridUlohyZadane.SchovavatZalozku = True
        Me.UPanelGridUlohyZadane.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.UPanelGridUlohyZadane.Uow = Nothing
        '
        'UPanelGridUlohyMoje
        '
        Me.UPanelGridUlohyMoje.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUlohyMoje.DataSource = Nothing
        Me.UPanelGridUlohyMoje.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUlohyMoje, "UPanelGridUlohyMoje")
        Me.UPanelGridUlohyMoje.Name = "UPanelGridUlohyMoje"
        Me.UPanelGridUlohyMoje.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUlohyMoje.NechcemNacitavatPohlady = False
        Me.UPanelGridUlohyMoje.NechcemSpravuFiltrov = False
        Me.UPanelGridUlohyMoje.NotSaveRestore = False
        Me.UPanelGridUlohyMoje.oAplikaciaData = Nothing
        Me.UPanelGridUlohyMoje.oAplikaciaWin = Nothing
        Me.UPanelGridUlohyMoje.PivotForm = Nothing
        Me.UPanelGridUlohyMoje.PovolDragDropNaPaneli = False
        Me.UPanelGridUlohyMoje.RiadkovaEditacia = False
        Me.UPanelGridUlohyMoje.RokVisible = False
        Me.UPanelGridUlohyMoje.SchovavatTooBar = False
        Me.UPanelGridUlohyMoje.SchovavatZalozku = True
        Me.UPanelGridUlohyMoje.Typ = CType(0, ObneDor.EcoSun.Data.eTypPripadu)
        Me.UPanelGridUlohyMoje.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(799, 533)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.SplitterItem1, Me.SplitterItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(799, 533)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridUlohyMoje
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(793, 229)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 234)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(383, 268)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridProjektyMoje
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(377, 237)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(388, 234)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(405, 268)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridUlohyZadane
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(399, 237)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 229)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(793, 5)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem2, "SplitterItem2")
        Me.SplitterItem2.Location = New System.Drawing.Point(383, 234)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 268)
        '
        'PdfViewer1
        '
        resources.ApplyResources(Me.PdfViewer1, "PdfViewer1")
        Me.PdfViewer1.Name = "PdfViewer1"
        '
        'LayoutPDFViewer
        '
        Me.LayoutPDFViewer.Control = Me.PdfViewer1
        resources.ApplyResources(Me.LayoutPDFViewer, "LayoutPDFViewer")
        Me.LayoutPDFViewer.Location = New System.Drawing.Point(574, 229)
        Me.LayoutPDFViewer.Name = "LayoutPDFViewer"
        Me.LayoutPDFViewer.Size = New System.Drawing.Size(219, 273)
        Me.LayoutPDFViewer.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutPDFViewer.TextVisible = False
        '
        'CrmCentrum
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "CrmCentrum"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPDFViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridUlohyMoje As uPanelGridUloha
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridUlohyZadane As uPanelGridUloha
    Friend WithEvents UPanelGridProjektyMoje As uPanelGridProjekt
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As Fw.Win.bSplitterItem
    Friend WithEvents PdfViewer1 As DevExpress.XtraPdfViewer.PdfViewer
    Friend WithEvents LayoutPDFViewer As Fw.Win.bLayoutControlItem
End Class
