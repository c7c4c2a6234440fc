Imports ObneDor.Fw.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridCmmsZariadenie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridCmmsZariadenie))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridZariadenieCMMS = New uPanelGridZariadenieCMMS()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoruchy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePlanovanaUdrzba = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVykony = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVykaz = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePlanUdrzby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMaterial1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageSmennost1 = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridAktivita = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridZariadenieCMMS)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridAktivita)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup6})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(456, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(911, 549)
        Me.BLayoutControl1.TabIndex = 0
        '
        'UPanelGridZariadenieCMMS
        '
        Me.UPanelGridZariadenieCMMS.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZariadenieCMMS.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZariadenieCMMS.ChangeColumnsDict = Nothing
        Me.UPanelGridZariadenieCMMS.DataObjectType = Nothing
        Me.UPanelGridZariadenieCMMS.DataSource = Nothing
        Me.UPanelGridZariadenieCMMS.DataTypeCollection = Nothing
        Me.UPanelGridZariadenieCMMS.DC_Postfix = ""
        Me.UPanelGridZariadenieCMMS.filteringUIContext = Nothing
        Me.UPanelGridZariadenieCMMS.FormatColumnsDict = Nothing
        Me.UPanelGridZariadenieCMMS.GridID = Nothing
        Me.UPanelGridZariadenieCMMS.GridStatusBar = Nothing
        Me.UPanelGridZariadenieCMMS.IsLinqDatasource = False
        Me.UPanelGridZariadenieCMMS.jePrezeraciMod = False
        Me.UPanelGridZariadenieCMMS.LinqIFSource = Nothing
        Me.UPanelGridZariadenieCMMS.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridZariadenieCMMS.MaSumary = False
        Me.UPanelGridZariadenieCMMS.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZariadenieCMMS.Name = "UPanelGridZariadenieCMMS"
        Me.UPanelGridZariadenieCMMS.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZariadenieCMMS.NechcemNacitavatPohlady = False
        Me.UPanelGridZariadenieCMMS.NechcemSpravuFiltrov = False
        Me.UPanelGridZariadenieCMMS.NedavatMesiacDoTextu = False
        Me.UPanelGridZariadenieCMMS.NotSaveRestore = False
        Me.UPanelGridZariadenieCMMS.oAplikaciaData = Nothing
        Me.UPanelGridZariadenieCMMS.oAplikaciaWin = Nothing
        Me.UPanelGridZariadenieCMMS.ObdobiePanelu = Nothing
        Me.UPanelGridZariadenieCMMS.Oid = ""
        Me.UPanelGridZariadenieCMMS.oStlpceHelper = Nothing
        Me.UPanelGridZariadenieCMMS.ParentPanel = Nothing
        Me.UPanelGridZariadenieCMMS.PivotForm = Nothing
        Me.UPanelGridZariadenieCMMS.PomObjectType = Nothing
        Me.UPanelGridZariadenieCMMS.PovolDragDropNaPaneli = False
        Me.UPanelGridZariadenieCMMS.PriamaTlac = False
        Me.UPanelGridZariadenieCMMS.QuickSearchEnabled = False
        Me.UPanelGridZariadenieCMMS.RiadkovaEditacia = False
        Me.UPanelGridZariadenieCMMS.RokVisible = False
        Me.UPanelGridZariadenieCMMS.SchovavatTooBar = False
        Me.UPanelGridZariadenieCMMS.SchovavatZalozku = False
        Me.UPanelGridZariadenieCMMS.Size = New System.Drawing.Size(901, 291)
        Me.UPanelGridZariadenieCMMS.SpravcaRozlozeni = Nothing
        Me.UPanelGridZariadenieCMMS.StlpcePostFix = Nothing
        Me.UPanelGridZariadenieCMMS.StlpcePostFixPivot = Nothing
        Me.UPanelGridZariadenieCMMS.TabIndex = 6
        Me.UPanelGridZariadenieCMMS.Uow = Nothing
        Me.UPanelGridZariadenieCMMS.UseQuickSearch = True
        Me.UPanelGridZariadenieCMMS.ZakazKopia = False
        Me.UPanelGridZariadenieCMMS.ZobrazitBarNadpis = True
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 316)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePoznamka
        Me.BXtraTabControl1.Size = New System.Drawing.Size(901, 228)
        Me.BXtraTabControl1.TabIndex = 4
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePoruchy, Me.BXtraTabPagePlanovanaUdrzba, Me.BXtraTabPageVykony, Me.BXtraTabPagePoznamka, Me.BXtraTabPageVykaz, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePlanUdrzby, Me.BXtraTabPageMaterial1, Me.BXtraTabPageSmennost1})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamka.Size = New System.Drawing.Size(899, 200)
        Me.BXtraTabPagePoznamka.Text = "Poznámka"
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'BXtraTabPagePoruchy
        '
        Me.BXtraTabPagePoruchy.ImageOptions.Image = My.Resources.Resources.PoruchaCmms
        Me.BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        Me.BXtraTabPagePoruchy.PageVisibleByUser = True
        Me.BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoruchy.Size = New System.Drawing.Size(899, 200)
        Me.BXtraTabPagePoruchy.Text = "Poruchy a požiadavky"
        Me.BXtraTabPagePoruchy.Visibility = True
        '
        'BXtraTabPagePlanovanaUdrzba
        '
        Me.BXtraTabPagePlanovanaUdrzba.ImageOptions.Image = My.Resources.Resources.PlanUdrzba
        Me.BXtraTabPagePlanovanaUdrzba.Name = "BXtraTabPagePlanovanaUdrzba"
        Me.BXtraTabPagePlanovanaUdrzba.PageVisibleByUser = True
        Me.BXtraTabPagePlanovanaUdrzba.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePlanovanaUdrzba.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePlanovanaUdrzba.Size = New System.Drawing.Size(899, 200)
        Me.BXtraTabPagePlanovanaUdrzba.Text = "Plánovaná údržba"
        Me.BXtraTabPagePlanovanaUdrzba.Visibility = True
        '
        'BXtraTabPageVykony
        '
        Me.BXtraTabPageVykony.ImageOptions.Image = My.Resources.Resources.BO_Task1
        Me.BXtraTabPageVykony.Name = "BXtraTabPageVykony"
        Me.BXtraTabPageVykony.PageVisibleByUser = True
        Me.BXtraTabPageVykony.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykony.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageVykony.Size = New System.Drawing.Size(899, 200)
        Me.BXtraTabPageVykony.Text = "Všetky výkony"
        Me.BXtraTabPageVykony.Visibility = True
        '
        'BXtraTabPageVykaz
        '
        Me.BXtraTabPageVykaz.ImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.BXtraTabPageVykaz.Name = "BXtraTabPageVykaz"
        Me.BXtraTabPageVykaz.PageVisibleByUser = True
        Me.BXtraTabPageVykaz.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykaz.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageVykaz.Size = New System.Drawing.Size(899, 200)
        Me.BXtraTabPageVykaz.Text = "Výkaz prác"
        Me.BXtraTabPageVykaz.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(899, 200)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePlanUdrzby
        '
        Me.BXtraTabPagePlanUdrzby.ImageOptions.Image = My.Resources.Resources.Execute
        Me.BXtraTabPagePlanUdrzby.Name = "BXtraTabPagePlanUdrzby"
        Me.BXtraTabPagePlanUdrzby.PageVisibleByUser = True
        Me.BXtraTabPagePlanUdrzby.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePlanUdrzby.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePlanUdrzby.Size = New System.Drawing.Size(899, 200)
        Me.BXtraTabPagePlanUdrzby.Text = "Definícia periodickej údržby"
        Me.BXtraTabPagePlanUdrzby.Visibility = True
        '
        'BXtraTabPageMaterial1
        '
        Me.BXtraTabPageMaterial1.ImageOptions.Image = My.Resources.Resources.skladmenu
        Me.BXtraTabPageMaterial1.Name = "BXtraTabPageMaterial1"
        Me.BXtraTabPageMaterial1.PageVisibleByUser = True
        Me.BXtraTabPageMaterial1.PageVisibleOnFirstStart = False
        Me.BXtraTabPageMaterial1.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageMaterial1.Size = New System.Drawing.Size(899, 200)
        Me.BXtraTabPageMaterial1.Text = "Materiál"
        Me.BXtraTabPageMaterial1.Visibility = True
        '
        'BXtraTabPageSmennost1
        '
        Me.BXtraTabPageSmennost1.ImageOptions.Image = My.Resources.Resources.BO_Appointment
        Me.BXtraTabPageSmennost1.Name = "BXtraTabPageSmennost1"
        Me.BXtraTabPageSmennost1.PageVisibleByUser = True
        Me.BXtraTabPageSmennost1.PageVisibleOnFirstStart = False
        Me.BXtraTabPageSmennost1.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageSmennost1.Size = New System.Drawing.Size(899, 200)
        Me.BXtraTabPageSmennost1.Text = "Smennosť"
        Me.BXtraTabPageSmennost1.Visibility = True
        '
        'UPanelGridAktivita
        '
        Me.UPanelGridAktivita.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridAktivita.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridAktivita.ChangeColumnsDict = Nothing
        Me.UPanelGridAktivita.DataObjectType = Nothing
        Me.UPanelGridAktivita.DataSource = Nothing
        Me.UPanelGridAktivita.DataTypeCollection = Nothing
        Me.UPanelGridAktivita.DC_Postfix = ""
        Me.UPanelGridAktivita.filteringUIContext = Nothing
        Me.UPanelGridAktivita.FormatColumnsDict = Nothing
        Me.UPanelGridAktivita.GridID = Nothing
        Me.UPanelGridAktivita.GridStatusBar = Nothing
        Me.UPanelGridAktivita.IsLinqDatasource = False
        Me.UPanelGridAktivita.jePrezeraciMod = False
        Me.UPanelGridAktivita.LinqIFSource = Nothing
        Me.UPanelGridAktivita.Location = New System.Drawing.Point(0, 0)
        Me.UPanelGridAktivita.MaSumary = False
        Me.UPanelGridAktivita.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridAktivita.Name = "UPanelGridAktivita"
        Me.UPanelGridAktivita.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridAktivita.NechcemNacitavatPohlady = False
        Me.UPanelGridAktivita.NechcemSpravuFiltrov = False
        Me.UPanelGridAktivita.NedavatMesiacDoTextu = False
        Me.UPanelGridAktivita.NotSaveRestore = False
        Me.UPanelGridAktivita.oAplikaciaData = Nothing
        Me.UPanelGridAktivita.oAplikaciaWin = Nothing
        Me.UPanelGridAktivita.ObdobiePanelu = Nothing
        Me.UPanelGridAktivita.Oid = ""
        Me.UPanelGridAktivita.oStlpceHelper = Nothing
        Me.UPanelGridAktivita.ParentPanel = Nothing
        Me.UPanelGridAktivita.PivotForm = Nothing
        Me.UPanelGridAktivita.PomObjectType = Nothing
        Me.UPanelGridAktivita.PovolDragDropNaPaneli = False
        Me.UPanelGridAktivita.PriamaTlac = False
        Me.UPanelGridAktivita.QuickSearchEnabled = False
        Me.UPanelGridAktivita.RiadkovaEditacia = False
        Me.UPanelGridAktivita.RokVisible = False
        Me.UPanelGridAktivita.SchovavatTooBar = False
        Me.UPanelGridAktivita.SchovavatZalozku = False
        Me.UPanelGridAktivita.Size = New System.Drawing.Size(948, 415)
        Me.UPanelGridAktivita.SpravcaRozlozeni = Nothing
        Me.UPanelGridAktivita.StlpcePostFix = Nothing
        Me.UPanelGridAktivita.StlpcePostFixPivot = Nothing
        Me.UPanelGridAktivita.TabIndex = 5
        Me.UPanelGridAktivita.Uow = Nothing
        Me.UPanelGridAktivita.UseQuickSearch = True
        Me.UPanelGridAktivita.ZakazKopia = False
        Me.UPanelGridAktivita.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(816, 215)
        Me.LayoutControlGroup6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridAktivita
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(816, 215)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayoutControlItem8, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(911, 549)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 301)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(911, 10)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BXtraTabControl1
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 311)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(911, 238)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridZariadenieCMMS
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(911, 301)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'GridCmmsZariadenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 549)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridCmmsZariadenie.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridCmmsZariadenie"
        Me.Text = "Stroje a zariadenia"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents UPanelGridAktivita As uPanelGrid
    Friend WithEvents LayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As bXtraTabControl
    Friend WithEvents BXtraTabPagePoznamka As bXtraTabPage
    Friend WithEvents BXtraTabPageVykaz As bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As bXtraTabPage
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BXtraTabPagePoruchy As bXtraTabPage
    Friend WithEvents BXtraTabPagePlanovanaUdrzba As bXtraTabPage
    Friend WithEvents BXtraTabPageVykony As bXtraTabPage
    Friend WithEvents BXtraTabPagePlanUdrzby As bXtraTabPage
    Friend WithEvents BXtraTabPageMaterial1 As bXtraTabPage
    Friend WithEvents BXtraTabPageSmennost1 As bXtraTabPage
    Friend WithEvents UPanelGridZariadenieCMMS As uPanelGridZariadenieCMMS
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
