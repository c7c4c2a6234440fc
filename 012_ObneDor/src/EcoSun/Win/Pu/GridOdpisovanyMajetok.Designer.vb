Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridOdpisovanyMajetok
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Iniciačná hodnota pre návrhár Windows Form
    Private components As System.ComponentModel.IContainer

    'Poznámka: následujúca procedúra je vyžadovaná Návrhárom zostáv
    'Môže sa modifikovať pomocou Návrhára zostáv.  
    'Neodstraòujte ju alebo neupravujte pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridOdpisovanyMajetok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl
        Me.tabPoznamka = New ObneDor.Fw.Win.bXtraTabPage
        Me.tabPohyby = New ObneDor.Fw.Win.bXtraTabPage
        Me.tabOdpisyRocne = New ObneDor.Fw.Win.bXtraTabPage
        Me.tabOdpisyMesacne = New ObneDor.Fw.Win.bXtraTabPage
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage
        Me.UPanelGridMajetok = New ObneDor.EcoSun.Win.Pu.uPanelGridOdpisovanyMajetok
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridMajetok)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(380, 408, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPoznamka
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPohyby, Me.tabOdpisyRocne, Me.tabOdpisyMesacne, Me.tabPoznamka, Me.tabPrilohy})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPoznamka
        '
        Me.tabPoznamka.ImageOptions.Image = CType(resources.GetObject("tabPoznamka.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoznamka, "tabPoznamka")
        Me.tabPoznamka.Visibility = True
        '
        'tabPohyby
        '
        Me.tabPohyby.ImageOptions.Image = My.Resources.Resources.insertsectionbreakcontinuous_16x16
        Me.tabPohyby.Name = "tabPohyby"
        Me.tabPohyby.PageVisibleByUser = True
        Me.tabPohyby.PageVisibleOnFirstStart = True
        Me.tabPohyby.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPohyby, "tabPohyby")
        Me.tabPohyby.Visibility = True
        '
        'tabOdpisyRocne
        '
        Me.tabOdpisyRocne.ImageOptions.Image = My.Resources.Resources.hidedetail_16x16
        Me.tabOdpisyRocne.Name = "tabOdpisyRocne"
        Me.tabOdpisyRocne.PageVisibleByUser = True
        Me.tabOdpisyRocne.PageVisibleOnFirstStart = True
        Me.tabOdpisyRocne.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOdpisyRocne, "tabOdpisyRocne")
        Me.tabOdpisyRocne.Visibility = True
        '
        'tabOdpisyMesacne
        '
        Me.tabOdpisyMesacne.ImageOptions.Image = My.Resources.Resources.collapsefieldpivottable_16x16
        Me.tabOdpisyMesacne.Name = "tabOdpisyMesacne"
        Me.tabOdpisyMesacne.PageVisibleByUser = True
        Me.tabOdpisyMesacne.PageVisibleOnFirstStart = True
        Me.tabOdpisyMesacne.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOdpisyMesacne, "tabOdpisyMesacne")
        Me.tabOdpisyMesacne.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.ImageOptions.Image = CType(resources.GetObject("tabPrilohy.ImageOptions.Image"), System.Drawing.Image)
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        '
        'UPanelGridMajetok
        '
        Me.UPanelGridMajetok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridMajetok.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridMajetok.ChangeColumnsDict = Nothing
        Me.UPanelGridMajetok.DataObjectType = Nothing
        Me.UPanelGridMajetok.DataSource = Nothing
        Me.UPanelGridMajetok.DataTypeCollection = Nothing
        Me.UPanelGridMajetok.DC_Postfix = ""
        Me.UPanelGridMajetok.filteringUIContext = Nothing
        Me.UPanelGridMajetok.FormatColumnsDict = Nothing
        Me.UPanelGridMajetok.GridID = Nothing
        Me.UPanelGridMajetok.GridStatusBar = 0
        Me.UPanelGridMajetok.IsLinqDatasource = False
        Me.UPanelGridMajetok.jePrezeraciMod = False
        Me.UPanelGridMajetok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridMajetok, "UPanelGridMajetok")
        Me.UPanelGridMajetok.MaSumary = False
        Me.UPanelGridMajetok.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridMajetok.Name = "UPanelGridMajetok"
        Me.UPanelGridMajetok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridMajetok.NechcemNacitavatPohlady = False
        Me.UPanelGridMajetok.NechcemSpravuFiltrov = False
        Me.UPanelGridMajetok.NedavatMesiacDoTextu = False
        Me.UPanelGridMajetok.NotSaveRestore = False
        Me.UPanelGridMajetok.oAplikaciaData = Nothing
        Me.UPanelGridMajetok.oAplikaciaWin = Nothing
        Me.UPanelGridMajetok.ObdobiePanelu = Nothing
        Me.UPanelGridMajetok.Oid = ""
        Me.UPanelGridMajetok.oStlpceHelper = Nothing
        Me.UPanelGridMajetok.ParentPanel = Nothing
        Me.UPanelGridMajetok.PivotForm = Nothing
        Me.UPanelGridMajetok.PomObjectType = Nothing
        Me.UPanelGridMajetok.PovolDragDropNaPaneli = False
        Me.UPanelGridMajetok.PriamaTlac = False
        Me.UPanelGridMajetok.QuickSearchEnabled = False
        Me.UPanelGridMajetok.RiadkovaEditacia = False
        Me.UPanelGridMajetok.RokVisible = False
        Me.UPanelGridMajetok.SchovavatTooBar = False
        Me.UPanelGridMajetok.SchovavatZalozku = True
        Me.UPanelGridMajetok.SpravcaRozlozeni = Nothing
        Me.UPanelGridMajetok.StlpcePostFix = Nothing
        Me.UPanelGridMajetok.StlpcePostFixPivot = Nothing
        Me.UPanelGridMajetok.Uow = Nothing
        Me.UPanelGridMajetok.UseQuickSearch = True
        Me.UPanelGridMajetok.ZakazKopia = False
        Me.UPanelGridMajetok.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem3, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(836, 611)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.UPanelGridMajetok
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(836, 389)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 394)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(836, 217)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 389)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(836, 5)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridOdpisovanyMajetok
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("GridOdpisovanyMajetok.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridOdpisovanyMajetok"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents UPanelGridMajetok As uPanelGridOdpisovanyMajetok
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents tabPoznamka As Fw.Win.bXtraTabPage
    Friend WithEvents tabPohyby As Fw.Win.bXtraTabPage
    Friend WithEvents tabOdpisyRocne As Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents tabOdpisyMesacne As Fw.Win.bXtraTabPage

End Class
End Namespace
