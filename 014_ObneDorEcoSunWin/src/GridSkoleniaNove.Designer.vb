Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSkoleniaNove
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSkoleniaNove))
        Me.components = New System.ComponentModel.Container()
        Me.BLayoutControlSkolenia = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControlZalozky = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageUcastnici = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridNoveSkolenia = New ObneDor.EcoSun.Win.uPanelGridSkoleniaNove()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemSkolenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZalozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BLayoutControlSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlSkolenia.SuspendLayout()
        CType(Me.BXtraTabControlZalozky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControlZalozky.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSkolenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZalozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlSkolenia
        '
        Me.BLayoutControlSkolenia.Controls.Add(Me.BXtraTabControlZalozky)
        Me.BLayoutControlSkolenia.Controls.Add(Me.UPanelGridNoveSkolenia)
        Me.BLayoutControlSkolenia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlSkolenia.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlSkolenia.Name = "BLayoutControlSkolenia"
        Me.BLayoutControlSkolenia.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(866, 252, 650, 400)
        Me.BLayoutControlSkolenia.Root = Me.Root
        Me.BLayoutControlSkolenia.Size = New System.Drawing.Size(811, 500)
        Me.BLayoutControlSkolenia.TabIndex = 0
        Me.BLayoutControlSkolenia.Text = "BLayoutControl1"
        '
        'BXtraTabControlZalozky
        '
        Me.BXtraTabControlZalozky.AllowDrop = True
        Me.BXtraTabControlZalozky.Location = New System.Drawing.Point(7, 228)
        Me.BXtraTabControlZalozky.Name = "BXtraTabControlZalozky"
        Me.BXtraTabControlZalozky.NoRestoreFromStorage = False
        Me.BXtraTabControlZalozky.SelectedTabPage = Me.BXtraTabPageUcastnici
        Me.BXtraTabControlZalozky.Size = New System.Drawing.Size(797, 265)
        Me.BXtraTabControlZalozky.TabIndex = 5
        Me.BXtraTabControlZalozky.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageUcastnici, Me.BXtraTabPagePoznamka, Me.BXtraTabPagePrilohy})
        Me.BXtraTabControlZalozky.TabStop = False
        '
        'BXtraTabPageUcastnici
        '
        Me.BXtraTabPageUcastnici.ImageOptions.Image = My.Resources.Resources.proforma_employee
        Me.BXtraTabPageUcastnici.Name = "BXtraTabPageUcastnici"
        Me.BXtraTabPageUcastnici.PageVisibleByUser = True
        Me.BXtraTabPageUcastnici.PageVisibleOnFirstStart = True
        Me.BXtraTabPageUcastnici.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageUcastnici.Size = New System.Drawing.Size(795, 237)
        Me.BXtraTabPageUcastnici.Text = resources.GetString("BXtraTabPageUcastnici.Text")
        Me.BXtraTabPageUcastnici.Visibility = True
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamka.Size = New System.Drawing.Size(795, 213)
        Me.BXtraTabPagePoznamka.Text = resources.GetString("BXtraTabPagePoznamka.Text")
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Attachment1
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(795, 213)
        Me.BXtraTabPagePrilohy.Text = resources.GetString("BXtraTabPagePrilohy.Text")
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'UPanelGridNoveSkolenia
        '
        Me.UPanelGridNoveSkolenia.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridNoveSkolenia.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridNoveSkolenia.ChangeColumnsDict = Nothing
        Me.UPanelGridNoveSkolenia.DataObjectType = Nothing
        Me.UPanelGridNoveSkolenia.DataSource = Nothing
        Me.UPanelGridNoveSkolenia.DataTypeCollection = Nothing
        Me.UPanelGridNoveSkolenia.DC_Postfix = ""
        Me.UPanelGridNoveSkolenia.filteringUIContext = Nothing
        Me.UPanelGridNoveSkolenia.FormatColumnsDict = Nothing
        Me.UPanelGridNoveSkolenia.GridID = Nothing
        Me.UPanelGridNoveSkolenia.GridStatusBar = 0
        Me.UPanelGridNoveSkolenia.IsLinqDatasource = False
        Me.UPanelGridNoveSkolenia.jePrezeraciMod = False
        Me.UPanelGridNoveSkolenia.LinqIFSource = Nothing
        Me.UPanelGridNoveSkolenia.Location = New System.Drawing.Point(7, 7)
        Me.UPanelGridNoveSkolenia.MaSumary = False
        Me.UPanelGridNoveSkolenia.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridNoveSkolenia.Name = "UPanelGridNoveSkolenia"
        Me.UPanelGridNoveSkolenia.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridNoveSkolenia.NechcemNacitavatPohlady = False
        Me.UPanelGridNoveSkolenia.NechcemSpravuFiltrov = False
        Me.UPanelGridNoveSkolenia.NedavatMesiacDoTextu = False
        Me.UPanelGridNoveSkolenia.NotSaveRestore = False
        Me.UPanelGridNoveSkolenia.oAplikaciaData = Nothing
        Me.UPanelGridNoveSkolenia.oAplikaciaWin = Nothing
        Me.UPanelGridNoveSkolenia.ObdobiePanelu = Nothing
        Me.UPanelGridNoveSkolenia.Oid = ""
        Me.UPanelGridNoveSkolenia.oStlpceHelper = Nothing
        Me.UPanelGridNoveSkolenia.ParentPanel = Nothing
        Me.UPanelGridNoveSkolenia.PivotForm = Nothing
        Me.UPanelGridNoveSkolenia.PomObjectType = Nothing
        Me.UPanelGridNoveSkolenia.PovolDragDropNaPaneli = False
        Me.UPanelGridNoveSkolenia.PriamaTlac = False
        Me.UPanelGridNoveSkolenia.QuickSearchEnabled = False
        Me.UPanelGridNoveSkolenia.RiadkovaEditacia = False
        Me.UPanelGridNoveSkolenia.RokVisible = False
        Me.UPanelGridNoveSkolenia.SchovavatTooBar = False
        Me.UPanelGridNoveSkolenia.SchovavatZalozku = False
        Me.UPanelGridNoveSkolenia.Size = New System.Drawing.Size(797, 207)
        Me.UPanelGridNoveSkolenia.SpravcaRozlozeni = Nothing
        Me.UPanelGridNoveSkolenia.StlpcePostFix = Nothing
        Me.UPanelGridNoveSkolenia.StlpcePostFixPivot = Nothing
        Me.UPanelGridNoveSkolenia.TabIndex = 4
        Me.UPanelGridNoveSkolenia.Uow = Nothing
        Me.UPanelGridNoveSkolenia.UseQuickSearch = True
        Me.UPanelGridNoveSkolenia.ZakazKopia = False
        Me.UPanelGridNoveSkolenia.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemSkolenia, Me.BLayoutControlItemZalozky, Me.SplitterItem1})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.Root.Size = New System.Drawing.Size(811, 500)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemSkolenia
        '
        Me.BLayoutControlItemSkolenia.Control = Me.UPanelGridNoveSkolenia
        Me.BLayoutControlItemSkolenia.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemSkolenia.Name = "BLayoutControlItemSkolenia"
        Me.BLayoutControlItemSkolenia.Size = New System.Drawing.Size(801, 211)
        Me.BLayoutControlItemSkolenia.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemSkolenia.TextVisible = False
        '
        'BLayoutControlItemZalozky
        '
        Me.BLayoutControlItemZalozky.Control = Me.BXtraTabControlZalozky
        Me.BLayoutControlItemZalozky.Location = New System.Drawing.Point(0, 221)
        Me.BLayoutControlItemZalozky.Name = "BLayoutControlItemZalozky"
        Me.BLayoutControlItemZalozky.Size = New System.Drawing.Size(801, 269)
        Me.BLayoutControlItemZalozky.Text = resources.GetString("BLayoutControlItemZalozky.Text")
        Me.BLayoutControlItemZalozky.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZalozky.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 211)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(801, 10)
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridSkoleniaNove
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(811, 500)
        Me.Controls.Add(Me.BLayoutControlSkolenia)
        Me.Name = "GridSkoleniaNove"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControlSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlSkolenia.ResumeLayout(False)
        CType(Me.BXtraTabControlZalozky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControlZalozky.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSkolenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZalozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlSkolenia As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents UPanelGridNoveSkolenia As uPanelGridSkoleniaNove
    Friend WithEvents BLayoutControlItemSkolenia As bLayoutControlItem
    Friend WithEvents BXtraTabControlZalozky As bXtraTabControl
    Friend WithEvents BXtraTabPagePoznamka As bXtraTabPage
    Friend WithEvents BLayoutControlItemZalozky As bLayoutControlItem
    Friend WithEvents BXtraTabPageUcastnici As bXtraTabPage
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BXtraTabPagePrilohy As bXtraTabPage
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
