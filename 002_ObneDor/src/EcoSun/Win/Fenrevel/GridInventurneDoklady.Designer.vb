Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridInventurneDoklady
    Inherits bXtraFormEcoSun

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim VyberSkladuHelper1 As ObneDor.EcoSun.Win.Fenrevel.VyberSkladuHelper = New ObneDor.EcoSun.Win.Fenrevel.VyberSkladuHelper()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.XtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabPageTexty = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridID = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridInvDoklad()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridID)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(430, 284, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(854, 535)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AllowDrop = True
        Me.XtraTabControl1.Location = New System.Drawing.Point(5, 274)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.NoRestoreFromStorage = False
        Me.XtraTabControl1.SelectedTabPage = Me.TabPagePolozky
        Me.XtraTabControl1.Size = New System.Drawing.Size(844, 256)
        Me.XtraTabControl1.TabIndex = 25
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPagePolozky, Me.TabPagePoznamka, Me.TabPagePrilohy, Me.TabPageTexty})
        Me.XtraTabControl1.TabStop = False
        '
        'TabPagePolozky
        '
        Me.TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        Me.TabPagePolozky.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPagePolozky.Name = "TabPagePolozky"
        Me.TabPagePolozky.PageVisibleByUser = True
        Me.TabPagePolozky.PageVisibleOnFirstStart = True
        Me.TabPagePolozky.RefreshPanelDataOnDeactivate = False
        Me.TabPagePolozky.Size = New System.Drawing.Size(838, 225)
        Me.TabPagePolozky.Text = "Položky"
        Me.TabPagePolozky.Visibility = True
        '
        'TabPagePoznamka
        '
        Me.TabPagePoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.TabPagePoznamka.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPagePoznamka.Name = "TabPagePoznamka"
        Me.TabPagePoznamka.PageVisibleByUser = True
        Me.TabPagePoznamka.PageVisibleOnFirstStart = True
        Me.TabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.TabPagePoznamka.Size = New System.Drawing.Size(838, 225)
        Me.TabPagePoznamka.Text = "Poznámka"
        Me.TabPagePoznamka.Visibility = True
        '
        'TabPagePrilohy
        '
        Me.TabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.TabPagePrilohy.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPagePrilohy.Name = "TabPagePrilohy"
        Me.TabPagePrilohy.PageVisibleByUser = True
        Me.TabPagePrilohy.PageVisibleOnFirstStart = True
        Me.TabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.TabPagePrilohy.Size = New System.Drawing.Size(838, 225)
        Me.TabPagePrilohy.Text = "Prílohy"
        Me.TabPagePrilohy.Visibility = True
        '
        'TabPageTexty
        '
        Me.TabPageTexty.ImageOptions.Image = My.Resources.Resources.richtext_16x16
        Me.TabPageTexty.ImageOptions.Padding = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabPageTexty.Name = "TabPageTexty"
        Me.TabPageTexty.PageVisibleByUser = True
        Me.TabPageTexty.PageVisibleOnFirstStart = True
        Me.TabPageTexty.RefreshPanelDataOnDeactivate = False
        Me.TabPageTexty.Size = New System.Drawing.Size(838, 225)
        Me.TabPageTexty.Text = "Texty"
        Me.TabPageTexty.Visibility = True
        '
        'UPanelGridID
        '
        Me.UPanelGridID.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridID.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridID.ChangeColumnsDict = Nothing
        Me.UPanelGridID.DataObjectType = Nothing
        Me.UPanelGridID.DataSource = Nothing
        Me.UPanelGridID.DataTypeCollection = Nothing
        Me.UPanelGridID.DC_Postfix = ""
        Me.UPanelGridID.filteringUIContext = Nothing
        Me.UPanelGridID.FormatColumnsDict = Nothing
        Me.UPanelGridID.GridID = Nothing
        Me.UPanelGridID.GridStatusBar = ObneDor.Fw.Win.GridStatusBar.Nic
        Me.UPanelGridID.IsLinqDatasource = False
        Me.UPanelGridID.jePrezeraciMod = False
        Me.UPanelGridID.LinqIFSource = Nothing
        Me.UPanelGridID.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridID.MaSumary = False
        Me.UPanelGridID.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridID.Name = "UPanelGridID"
        Me.UPanelGridID.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridID.NechcemNacitavatPohlady = False
        Me.UPanelGridID.NechcemSpravuFiltrov = False
        Me.UPanelGridID.NotSaveRestore = False
        Me.UPanelGridID.oAplikaciaData = Nothing
        Me.UPanelGridID.oAplikaciaWin = Nothing
        Me.UPanelGridID.ObdobiePanelu = Nothing
        Me.UPanelGridID.Oid = ""
        Me.UPanelGridID.ParentPanel = Nothing
        Me.UPanelGridID.PivotForm = Nothing
        Me.UPanelGridID.PomObjectType = Nothing
        VyberSkladuHelper1.MamNacitane = False
        VyberSkladuHelper1.VybranySkladOid = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridID.PomObjPreGridInvDoklady = VyberSkladuHelper1
        Me.UPanelGridID.PovolDragDropNaPaneli = False
        Me.UPanelGridID.PriamaTlac = False
        Me.UPanelGridID.QuickSearchEnabled = False
        Me.UPanelGridID.RiadkovaEditacia = False
        Me.UPanelGridID.RokVisible = False
        Me.UPanelGridID.SchovavatTooBar = False
        Me.UPanelGridID.SchovavatZalozku = False
        Me.UPanelGridID.Size = New System.Drawing.Size(844, 254)
        Me.UPanelGridID.SpravcaRozlozeni = Nothing
        Me.UPanelGridID.StlpcePostFix = Nothing
        Me.UPanelGridID.StlpcePostFixPivot = Nothing
        Me.UPanelGridID.TabIndex = 4
        Me.UPanelGridID.Uow = Nothing
        Me.UPanelGridID.UseQuickSearch = False
        Me.UPanelGridID.ZakazKopia = False
        Me.UPanelGridID.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(854, 535)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridID
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(854, 264)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 264)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(854, 5)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.XtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 269)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(854, 266)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'GridInventurneDoklady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(854, 535)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridInventurneDoklady"
        Me.RokVisible = True
        Me.Text = "Inventúrne doklady"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridID As ObneDor.EcoSun.Win.Fenrevel.uPanelGridInvDoklad
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents XtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPageTexty As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
