Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKmenN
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
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.TabControlPracovnePomery = New Fw.Win.bXtraTabControl()
        Me.tabMzdovePolozky = New Fw.Win.bXtraTabPage()
        Me.TabControlZamestnanci = New Fw.Win.bXtraTabControl()
        Me.tabPracovnePomery = New Fw.Win.bXtraTabPage()
        Me.tabAdresy = New Fw.Win.bXtraTabPage()
        Me.tabRodinniPrislusnici = New Fw.Win.bXtraTabPage()
        Me.tabZrazky = New Fw.Win.bXtraTabPage()
        Me.tabOsvedcenia = New Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New Fw.Win.bXtraTabPage()
        Me.UPanelGridKmenZamestnanci = New ObneDor.EcoSun.Win.Pam.uPanelGridKmen()
        Me.BLayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.LCMzdovePolozky = New Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.TabControlPracovnePomery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPracovnePomery.SuspendLayout()
        CType(Me.TabControlZamestnanci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlZamestnanci.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCMzdovePolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.TabControlPracovnePomery)
        Me.BLayoutControl1.Controls.Add(Me.TabControlZamestnanci)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKmenZamestnanci)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1118, 220, 650, 400)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(802, 528)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'TabControlPracovnePomery
        '
        Me.TabControlPracovnePomery.AllowDrop = True
        Me.TabControlPracovnePomery.Location = New System.Drawing.Point(445, 293)
        Me.TabControlPracovnePomery.Name = "TabControlPracovnePomery"
        Me.TabControlPracovnePomery.NoRestoreFromStorage = False
        Me.TabControlPracovnePomery.SelectedTabPage = Me.tabMzdovePolozky
        Me.TabControlPracovnePomery.Size = New System.Drawing.Size(345, 223)
        Me.TabControlPracovnePomery.TabIndex = 6
        Me.TabControlPracovnePomery.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabMzdovePolozky})
        Me.TabControlPracovnePomery.TabStop = False
        '
        'tabMzdovePolozky
        '
        Me.tabMzdovePolozky.ImageOptions.Image = My.Resources.Resources.Revenue_16x16
        Me.tabMzdovePolozky.Name = "tabMzdovePolozky"
        Me.tabMzdovePolozky.PageVisibleByUser = True
        Me.tabMzdovePolozky.PageVisibleOnFirstStart = True
        Me.tabMzdovePolozky.RefreshPanelDataOnDeactivate = False
        Me.tabMzdovePolozky.Size = New System.Drawing.Size(339, 192)
        Me.tabMzdovePolozky.Text = "Mzdové položky"
        Me.tabMzdovePolozky.Visibility = True
        '
        'TabControlZamestnanci
        '
        Me.TabControlZamestnanci.AllowDrop = True
        Me.TabControlZamestnanci.Location = New System.Drawing.Point(12, 293)
        Me.TabControlZamestnanci.Name = "TabControlZamestnanci"
        Me.TabControlZamestnanci.NoRestoreFromStorage = True
        Me.TabControlZamestnanci.SelectedTabPage = Me.tabPracovnePomery
        Me.TabControlZamestnanci.Size = New System.Drawing.Size(424, 223)
        Me.TabControlZamestnanci.TabIndex = 5
        Me.TabControlZamestnanci.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPracovnePomery, Me.tabAdresy, Me.tabRodinniPrislusnici, Me.tabZrazky, Me.tabOsvedcenia, Me.tabPrilohy})
        Me.TabControlZamestnanci.TabStop = False
        '
        'tabPracovnePomery
        '
        Me.tabPracovnePomery.ImageOptions.Image = My.Resources.Resources.factory_employee
        Me.tabPracovnePomery.Name = "tabPracovnePomery"
        Me.tabPracovnePomery.PageVisibleByUser = True
        Me.tabPracovnePomery.PageVisibleOnFirstStart = True
        Me.tabPracovnePomery.RefreshPanelDataOnDeactivate = False
        Me.tabPracovnePomery.Size = New System.Drawing.Size(418, 192)
        Me.tabPracovnePomery.Text = "Pracovné pomery"
        Me.tabPracovnePomery.Visibility = True
        '
        'tabAdresy
        '
        Me.tabAdresy.ImageOptions.Image = My.Resources.Resources.BO_Address
        Me.tabAdresy.Name = "tabAdresy"
        Me.tabAdresy.PageVisibleByUser = True
        Me.tabAdresy.PageVisibleOnFirstStart = True
        Me.tabAdresy.RefreshPanelDataOnDeactivate = False
        Me.tabAdresy.Size = New System.Drawing.Size(418, 192)
        Me.tabAdresy.Text = "Adresy"
        Me.tabAdresy.Visibility = True
        '
        'tabRodinniPrislusnici
        '
        Me.tabRodinniPrislusnici.ImageOptions.Image = My.Resources.Resources.customers
        Me.tabRodinniPrislusnici.Name = "tabRodinniPrislusnici"
        Me.tabRodinniPrislusnici.PageVisibleByUser = True
        Me.tabRodinniPrislusnici.PageVisibleOnFirstStart = True
        Me.tabRodinniPrislusnici.RefreshPanelDataOnDeactivate = False
        Me.tabRodinniPrislusnici.Size = New System.Drawing.Size(418, 192)
        Me.tabRodinniPrislusnici.Text = "Rodinní príslušníci"
        Me.tabRodinniPrislusnici.Visibility = True
        '
        'tabZrazky
        '
        Me.tabZrazky.ImageOptions.Image = My.Resources.Resources.Zrazky
        Me.tabZrazky.Name = "tabZrazky"
        Me.tabZrazky.PageVisibleByUser = True
        Me.tabZrazky.PageVisibleOnFirstStart = True
        Me.tabZrazky.RefreshPanelDataOnDeactivate = False
        Me.tabZrazky.Size = New System.Drawing.Size(418, 192)
        Me.tabZrazky.Text = "Zrážky"
        Me.tabZrazky.Visibility = True
        '
        'tabOsvedcenia
        '
        Me.tabOsvedcenia.ImageOptions.Image = My.Resources.Resources.BO_Contract
        Me.tabOsvedcenia.Name = "tabOsvedcenia"
        Me.tabOsvedcenia.PageVisibleByUser = True
        Me.tabOsvedcenia.PageVisibleOnFirstStart = True
        Me.tabOsvedcenia.RefreshPanelDataOnDeactivate = False
        Me.tabOsvedcenia.Size = New System.Drawing.Size(418, 192)
        Me.tabOsvedcenia.Text = "Osvedčenia"
        Me.tabOsvedcenia.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        Me.tabPrilohy.Size = New System.Drawing.Size(418, 192)
        Me.tabPrilohy.Text = "Prílohy"
        Me.tabPrilohy.Visibility = True
        '
        'UPanelGridKmenZamestnanci
        '
        Me.UPanelGridKmenZamestnanci.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKmenZamestnanci.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKmenZamestnanci.ChangeColumnsDict = Nothing
        Me.UPanelGridKmenZamestnanci.DataObjectType = Nothing
        Me.UPanelGridKmenZamestnanci.DataSource = Nothing
        Me.UPanelGridKmenZamestnanci.DataTypeCollection = Nothing
        Me.UPanelGridKmenZamestnanci.DC_Postfix = ""
        Me.UPanelGridKmenZamestnanci.filteringUIContext = Nothing
        Me.UPanelGridKmenZamestnanci.FormatColumnsDict = Nothing
        Me.UPanelGridKmenZamestnanci.GridID = Nothing
        Me.UPanelGridKmenZamestnanci.GridStatusBar = 0
        Me.UPanelGridKmenZamestnanci.IsLinqDatasource = False
        Me.UPanelGridKmenZamestnanci.jePrezeraciMod = False
        Me.UPanelGridKmenZamestnanci.LinqIFSource = Nothing
        Me.UPanelGridKmenZamestnanci.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridKmenZamestnanci.MaSumary = False
        Me.UPanelGridKmenZamestnanci.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKmenZamestnanci.Name = "UPanelGridKmenZamestnanci"
        Me.UPanelGridKmenZamestnanci.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKmenZamestnanci.NechcemNacitavatPohlady = False
        Me.UPanelGridKmenZamestnanci.NechcemSpravuFiltrov = False
        Me.UPanelGridKmenZamestnanci.NedavatMesiacDoTextu = False
        Me.UPanelGridKmenZamestnanci.NotSaveRestore = False
        Me.UPanelGridKmenZamestnanci.oAplikaciaData = Nothing
        Me.UPanelGridKmenZamestnanci.oAplikaciaWin = Nothing
        Me.UPanelGridKmenZamestnanci.ObdobiePanelu = Nothing
        Me.UPanelGridKmenZamestnanci.Oid = ""
        Me.UPanelGridKmenZamestnanci.oStlpceHelper = Nothing
        Me.UPanelGridKmenZamestnanci.ParentPanel = Nothing
        Me.UPanelGridKmenZamestnanci.PivotForm = Nothing
        Me.UPanelGridKmenZamestnanci.PomObjectType = Nothing
        Me.UPanelGridKmenZamestnanci.PovolDragDropNaPaneli = False
        Me.UPanelGridKmenZamestnanci.PriamaTlac = False
        Me.UPanelGridKmenZamestnanci.QuickSearchEnabled = False
        Me.UPanelGridKmenZamestnanci.RiadkovaEditacia = False
        Me.UPanelGridKmenZamestnanci.RokVisible = True
        Me.UPanelGridKmenZamestnanci.SchovavatTooBar = False
        Me.UPanelGridKmenZamestnanci.SchovavatZalozku = False
        Me.UPanelGridKmenZamestnanci.Size = New System.Drawing.Size(778, 272)
        Me.UPanelGridKmenZamestnanci.SpravcaRozlozeni = Nothing
        Me.UPanelGridKmenZamestnanci.StlpcePostFix = Nothing
        Me.UPanelGridKmenZamestnanci.StlpcePostFixPivot = Nothing
        Me.UPanelGridKmenZamestnanci.TabIndex = 4
        Me.UPanelGridKmenZamestnanci.Uow = Nothing
        Me.UPanelGridKmenZamestnanci.UseQuickSearch = True
        Me.UPanelGridKmenZamestnanci.ZakazKopia = True
        Me.UPanelGridKmenZamestnanci.ZobrazitBarNadpis = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.SplitterItem2, Me.LCMzdovePolozky, Me.SplitterItem1})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(802, 528)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridKmenZamestnanci
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(782, 276)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.TabControlZamestnanci
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 281)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(428, 227)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(428, 281)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 227)
        '
        'LCMzdovePolozky
        '
        Me.LCMzdovePolozky.Control = Me.TabControlPracovnePomery
        Me.LCMzdovePolozky.Location = New System.Drawing.Point(433, 281)
        Me.LCMzdovePolozky.Name = "LCMzdovePolozky"
        Me.LCMzdovePolozky.Size = New System.Drawing.Size(349, 227)
        Me.LCMzdovePolozky.TextSize = New System.Drawing.Size(0, 0)
        Me.LCMzdovePolozky.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 276)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(782, 5)
        '
        'GridKmenN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(802, 528)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKmenN"
        Me.Text = "Zamestnanci"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.TabControlPracovnePomery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPracovnePomery.ResumeLayout(False)
        CType(Me.TabControlZamestnanci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlZamestnanci.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCMzdovePolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridKmenZamestnanci As uPanelGridKmen
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabControlZamestnanci As Fw.Win.bXtraTabControl
    Friend WithEvents tabPracovnePomery As Fw.Win.bXtraTabPage
    Friend WithEvents tabAdresy As Fw.Win.bXtraTabPage
    Friend WithEvents tabRodinniPrislusnici As Fw.Win.bXtraTabPage
    Friend WithEvents tabZrazky As Fw.Win.bXtraTabPage
    Friend WithEvents tabOsvedcenia As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabControlPracovnePomery As Fw.Win.bXtraTabControl
    Friend WithEvents tabMzdovePolozky As Fw.Win.bXtraTabPage
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents LCMzdovePolozky As Fw.Win.bLayoutControlItem
End Class
End Namespace
