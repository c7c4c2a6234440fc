<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridMailing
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridMailing))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.SimpleButtonPrerusit = New DevExpress.XtraEditors.SimpleButton()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLabelControlOdosielanie = New ObneDor.Fw.Win.bLabelControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlProgres = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlPrerusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BackgroundWorkerMailing = New System.ComponentModel.BackgroundWorker()
        Me.UPanelGridPrilohy = New uPanelGridFileEcoSun()
        Me.UPanelGridPripravene = New ObneDor.EcoSun.Win.uPanelGridMailingZoznam()
        Me.UPanelGridOdoslane = New ObneDor.EcoSun.Win.uPanelGridMailingZoznam()
        Me.PanelGridMailing = New ObneDor.EcoSun.Win.uPanelGridMailing()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlProgres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlPrerusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.SimpleButtonPrerusit)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlOdosielanie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPripravene)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridOdoslane)
        Me.BLayoutControl1.Controls.Add(Me.PanelGridMailing)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'SimpleButtonPrerusit
        '
        resources.ApplyResources(Me.SimpleButtonPrerusit, "SimpleButtonPrerusit")
        Me.SimpleButtonPrerusit.Name = "SimpleButtonPrerusit"
        Me.SimpleButtonPrerusit.StyleController = Me.BLayoutControl1
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLabelControlOdosielanie
        '
        Me.BLabelControlOdosielanie.FontAutoSize = False
        resources.ApplyResources(Me.BLabelControlOdosielanie, "BLabelControlOdosielanie")
        Me.BLabelControlOdosielanie.Name = "BLabelControlOdosielanie"
        Me.BLabelControlOdosielanie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.TabbedControlGroup1, Me.LayoutControlProgres, Me.LayoutControlPrerusit})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(575, 505)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 282)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(573, 5)
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 287)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(573, 184)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(565, 151)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = CType(resources.GetObject("LayoutControlGroup3.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(565, 151)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(565, 151)
        '
        'LayoutControlProgres
        '
        Me.LayoutControlProgres.Control = Me.BLabelControlOdosielanie
        resources.ApplyResources(Me.LayoutControlProgres, "LayoutControlProgres")
        Me.LayoutControlProgres.Location = New System.Drawing.Point(62, 471)
        Me.LayoutControlProgres.Name = "LayoutControlItem4"
        Me.LayoutControlProgres.Size = New System.Drawing.Size(511, 32)
        Me.LayoutControlProgres.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 5, 0)
        Me.LayoutControlProgres.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlProgres.TextVisible = False
        '
        'LayoutControlPrerusit
        '
        Me.LayoutControlPrerusit.Control = Me.SimpleButtonPrerusit
        Me.LayoutControlPrerusit.Location = New System.Drawing.Point(0, 471)
        Me.LayoutControlPrerusit.MaxSize = New System.Drawing.Size(62, 32)
        Me.LayoutControlPrerusit.MinSize = New System.Drawing.Size(62, 32)
        Me.LayoutControlPrerusit.Name = "LayoutControlPrerusit"
        Me.LayoutControlPrerusit.Size = New System.Drawing.Size(62, 32)
        Me.LayoutControlPrerusit.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlPrerusit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlPrerusit.TextVisible = False
        Me.LayoutControlPrerusit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BackgroundWorkerMailing
        '
        Me.BackgroundWorkerMailing.WorkerReportsProgress = True
        Me.BackgroundWorkerMailing.WorkerSupportsCancellation = True
        '
        'UPanelGridPrilohy
        '
        Me.UPanelGridPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrilohy.DataSource = Nothing
        Me.UPanelGridPrilohy.DC_Postfix = ""
        Me.UPanelGridPrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrilohy, "UPanelGridPrilohy")
        Me.UPanelGridPrilohy.Name = "UPanelGridPrilohy"
        Me.UPanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridPrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridPrilohy.NotSaveRestore = False
        Me.UPanelGridPrilohy.oAplikaciaData = Nothing
        Me.UPanelGridPrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridPrilohy.ParentForm1 = Me
        Me.UPanelGridPrilohy.PivotForm = Nothing
        Me.UPanelGridPrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridPrilohy.PriamaTlac = False
        Me.UPanelGridPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridPrilohy.RiadkovaEditacia = False
        Me.UPanelGridPrilohy.RokVisible = False
        Me.UPanelGridPrilohy.SchovavatTooBar = False
        Me.UPanelGridPrilohy.SchovavatZalozku = False
        Me.UPanelGridPrilohy.Uow = Nothing
        '
        'UPanelGridPripravene
        '
        Me.UPanelGridPripravene.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPripravene.DataSource = Nothing
        Me.UPanelGridPripravene.DC_Postfix = ""
        Me.UPanelGridPripravene.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPripravene, "UPanelGridPripravene")
        Me.UPanelGridPripravene.Name = "UPanelGridPripravene"
        Me.UPanelGridPripravene.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPripravene.NechcemNacitavatPohlady = False
        Me.UPanelGridPripravene.NechcemSpravuFiltrov = False
        Me.UPanelGridPripravene.NotSaveRestore = False
        Me.UPanelGridPripravene.oAplikaciaData = Nothing
        Me.UPanelGridPripravene.oAplikaciaWin = Nothing
        Me.UPanelGridPripravene.PivotForm = Nothing
        Me.UPanelGridPripravene.PovolDragDropNaPaneli = False
        Me.UPanelGridPripravene.PriamaTlac = False
        Me.UPanelGridPripravene.RiadkovaEditacia = False
        Me.UPanelGridPripravene.RokVisible = False
        Me.UPanelGridPripravene.SchovavatTooBar = False
        Me.UPanelGridPripravene.SchovavatZalozku = False
        Me.UPanelGridPripravene.Uow = Nothing
        '
        'UPanelGridOdoslane
        '
        Me.UPanelGridOdoslane.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridOdoslane.DataSource = Nothing
        Me.UPanelGridOdoslane.DC_Postfix = ""
        Me.UPanelGridOdoslane.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridOdoslane, "UPanelGridOdoslane")
        Me.UPanelGridOdoslane.Name = "UPanelGridOdoslane"
        Me.UPanelGridOdoslane.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridOdoslane.NechcemNacitavatPohlady = False
        Me.UPanelGridOdoslane.NechcemSpravuFiltrov = False
        Me.UPanelGridOdoslane.NotSaveRestore = False
        Me.UPanelGridOdoslane.oAplikaciaData = Nothing
        Me.UPanelGridOdoslane.oAplikaciaWin = Nothing
        Me.UPanelGridOdoslane.PivotForm = Nothing
        Me.UPanelGridOdoslane.PovolDragDropNaPaneli = False
        Me.UPanelGridOdoslane.PriamaTlac = False
        Me.UPanelGridOdoslane.RiadkovaEditacia = False
        Me.UPanelGridOdoslane.RokVisible = False
        Me.UPanelGridOdoslane.SchovavatTooBar = False
        Me.UPanelGridOdoslane.SchovavatZalozku = False
        Me.UPanelGridOdoslane.Uow = Nothing
        '
        'PanelGridMailing
        '
        Me.PanelGridMailing.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridMailing.DataSource = Nothing
        Me.PanelGridMailing.DC_Postfix = ""
        Me.PanelGridMailing.LinqIFSource = Nothing
        resources.ApplyResources(Me.PanelGridMailing, "PanelGridMailing")
        Me.PanelGridMailing.Name = "PanelGridMailing"
        Me.PanelGridMailing.NazovPracovnehoPrvku = Nothing
        Me.PanelGridMailing.NechcemNacitavatPohlady = False
        Me.PanelGridMailing.NechcemSpravuFiltrov = False
        Me.PanelGridMailing.NotSaveRestore = False
        Me.PanelGridMailing.oAplikaciaData = Nothing
        Me.PanelGridMailing.oAplikaciaWin = Nothing
        Me.PanelGridMailing.PivotForm = Nothing
        Me.PanelGridMailing.PovolDragDropNaPaneli = False
        Me.PanelGridMailing.PriamaTlac = False
        Me.PanelGridMailing.RiadkovaEditacia = False
        Me.PanelGridMailing.RokVisible = False
        Me.PanelGridMailing.SchovavatTooBar = False
        Me.PanelGridMailing.SchovavatZalozku = False
        Me.PanelGridMailing.Uow = Nothing
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PanelGridMailing
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(573, 282)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridPripravene
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(565, 151)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridOdoslane
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(565, 151)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.UPanelGridPrilohy
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(565, 151)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'GridMailing
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridMailing"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlProgres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlPrerusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents PanelGridMailing As uPanelGridMailing
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridPripravene As uPanelGridMailingZoznam
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridOdoslane As uPanelGridMailingZoznam
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelControlOdosielanie As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlProgres As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BackgroundWorkerMailing As System.ComponentModel.BackgroundWorker
    Friend WithEvents UPanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleButtonPrerusit As DevExpress.XtraEditors.SimpleButton
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutControlPrerusit As ObneDor.Fw.Win.bLayoutControlItem
End Class
