Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyrobnyPrikaz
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabPolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabDoklady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPohyby = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUkoloveListky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabStavy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabBilancia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamka = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabUdalostiDokladu = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridVP = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridVyrobnyPrikaz()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.tabKomponentare = New ObneDor.Fw.Win.bXtraTabPage()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVP)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(687, 266, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(931, 513)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 257)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.tabPolozky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(921, 251)
        Me.BXtraTabControl1.TabIndex = 6
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPolozky, Me.tabDoklady, Me.tabPohyby, Me.tabUkoloveListky, Me.tabStavy, Me.tabBilancia, Me.BXtraTabPagePoznamka, Me.tabUdalostiDokladu, Me.tabKomponentare})
        Me.BXtraTabControl1.TabStop = False
        '
        'tabPolozky
        '
        Me.tabPolozky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.SkladTovar
        Me.tabPolozky.Name = "tabPolozky"
        Me.tabPolozky.PageVisibleByUser = True
        Me.tabPolozky.PageVisibleOnFirstStart = True
        Me.tabPolozky.RefreshPanelDataOnDeactivate = False
        Me.tabPolozky.Size = New System.Drawing.Size(919, 223)
        Me.tabPolozky.Text = "Výrobky"
        Me.tabPolozky.Visibility = True
        '
        'tabDoklady
        '
        Me.tabDoklady.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.faktury
        Me.tabDoklady.Name = "tabDoklady"
        Me.tabDoklady.PageVisibleByUser = True
        Me.tabDoklady.PageVisibleOnFirstStart = True
        Me.tabDoklady.RefreshPanelDataOnDeactivate = False
        Me.tabDoklady.Size = New System.Drawing.Size(919, 223)
        Me.tabDoklady.Text = "Doklady"
        Me.tabDoklady.Visibility = True
        '
        'tabPohyby
        '
        Me.tabPohyby.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pol
        Me.tabPohyby.Name = "tabPohyby"
        Me.tabPohyby.PageVisibleByUser = True
        Me.tabPohyby.PageVisibleOnFirstStart = True
        Me.tabPohyby.RefreshPanelDataOnDeactivate = False
        Me.tabPohyby.Size = New System.Drawing.Size(919, 223)
        Me.tabPohyby.Text = "Pohyby"
        Me.tabPohyby.Visibility = True
        '
        'tabUkoloveListky
        '
        Me.tabUkoloveListky.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.ukolovy_listok
        Me.tabUkoloveListky.Name = "tabUkoloveListky"
        Me.tabUkoloveListky.PageVisibleByUser = True
        Me.tabUkoloveListky.PageVisibleOnFirstStart = True
        Me.tabUkoloveListky.RefreshPanelDataOnDeactivate = False
        Me.tabUkoloveListky.Size = New System.Drawing.Size(919, 223)
        Me.tabUkoloveListky.Text = "Mzdové (úkolové) lístky"
        Me.tabUkoloveListky.Visibility = True
        '
        'tabStavy
        '
        Me.tabStavy.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.pivotgrid_16x16
        Me.tabStavy.Name = "tabStavy"
        Me.tabStavy.PageVisibleByUser = True
        Me.tabStavy.PageVisibleOnFirstStart = True
        Me.tabStavy.RefreshPanelDataOnDeactivate = False
        Me.tabStavy.Size = New System.Drawing.Size(919, 223)
        Me.tabStavy.Text = "Nedokončená výroba (stavy)"
        Me.tabStavy.Visibility = True
        '
        'tabBilancia
        '
        Me.tabBilancia.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.summary_16x16
        Me.tabBilancia.Name = "tabBilancia"
        Me.tabBilancia.PageVisibleByUser = True
        Me.tabBilancia.PageVisibleOnFirstStart = True
        Me.tabBilancia.RefreshPanelDataOnDeactivate = False
        Me.tabBilancia.Size = New System.Drawing.Size(919, 223)
        Me.tabBilancia.Text = "Bilancia"
        Me.tabBilancia.Visibility = True
        '
        'BXtraTabPagePoznamka
        '
        Me.BXtraTabPagePoznamka.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamka.Name = "BXtraTabPagePoznamka"
        Me.BXtraTabPagePoznamka.PageVisibleByUser = True
        Me.BXtraTabPagePoznamka.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamka.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamka.Size = New System.Drawing.Size(919, 223)
        Me.BXtraTabPagePoznamka.Text = "Poznámka"
        Me.BXtraTabPagePoznamka.Visibility = True
        '
        'tabUdalostiDokladu
        '
        Me.tabUdalostiDokladu.Name = "tabUdalostiDokladu"
        Me.tabUdalostiDokladu.PageVisibleByUser = True
        Me.tabUdalostiDokladu.PageVisibleOnFirstStart = True
        Me.tabUdalostiDokladu.RefreshPanelDataOnDeactivate = False
        Me.tabUdalostiDokladu.Size = New System.Drawing.Size(919, 223)
        Me.tabUdalostiDokladu.Text = "Udalosti výrobného príkazu"
        Me.tabUdalostiDokladu.Visibility = True
        '
        'UPanelGridVP
        '
        Me.UPanelGridVP.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVP.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVP.ChangeColumnsDict = Nothing
        Me.UPanelGridVP.DataObjectType = Nothing
        Me.UPanelGridVP.DataSource = Nothing
        Me.UPanelGridVP.DataTypeCollection = Nothing
        Me.UPanelGridVP.DC_Postfix = ""
        Me.UPanelGridVP.ExportImport = False
        Me.UPanelGridVP.filteringUIContext = Nothing
        Me.UPanelGridVP.FormatColumnsDict = Nothing
        Me.UPanelGridVP.GridID = Nothing
        Me.UPanelGridVP.GridStatusBar = 0
        Me.UPanelGridVP.IsLinqDatasource = False
        Me.UPanelGridVP.jePrezeraciMod = False
        Me.UPanelGridVP.KontrolovatChybneSumare = False
        Me.UPanelGridVP.LinqIFSource = Nothing
        Me.UPanelGridVP.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridVP.MaSumary = False
        Me.UPanelGridVP.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVP.Name = "UPanelGridVP"
        Me.UPanelGridVP.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVP.NechcemNacitavatPohlady = False
        Me.UPanelGridVP.NechcemSpravuFiltrov = False
        Me.UPanelGridVP.NedavatMesiacDoTextu = False
        Me.UPanelGridVP.NotSaveRestore = False
        Me.UPanelGridVP.oAplikaciaData = Nothing
        Me.UPanelGridVP.oAplikaciaWin = Nothing
        Me.UPanelGridVP.ObdobiePanelu = Nothing
        Me.UPanelGridVP.Oid = ""
        Me.UPanelGridVP.oStlpceHelper = Nothing
        Me.UPanelGridVP.ParentPanel = Nothing
        Me.UPanelGridVP.PivotForm = Nothing
        Me.UPanelGridVP.PomObjectType = Nothing
        Me.UPanelGridVP.PovolDragDropNaPaneli = False
        Me.UPanelGridVP.PriamaTlac = False
        Me.UPanelGridVP.QuickSearchEnabled = False
        Me.UPanelGridVP.RiadkovaEditacia = False
        Me.UPanelGridVP.RokVisible = True
        Me.UPanelGridVP.SchovavatTooBar = False
        Me.UPanelGridVP.SchovavatZalozku = False
        Me.UPanelGridVP.Size = New System.Drawing.Size(921, 232)
        Me.UPanelGridVP.SpravcaRozlozeni = Nothing
        Me.UPanelGridVP.StlpcePostFix = Nothing
        Me.UPanelGridVP.StlpcePostFixPivot = Nothing
        Me.UPanelGridVP.TabIndex = 4
        Me.UPanelGridVP.Uow = Nothing
        Me.UPanelGridVP.UseQuickSearch = True
        Me.UPanelGridVP.ZakazKopia = False
        Me.UPanelGridVP.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.SplitterItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(931, 513)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridVP
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(931, 242)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 242)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(931, 10)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 252)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(931, 261)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'tabKomponentare
        '
        Me.tabKomponentare.ImageOptions.Image = Global.ObneDor.My.Resources.Resources.treeview_16x16
        Me.tabKomponentare.Name = "tabKomponentare"
        Me.tabKomponentare.PageVisibleByUser = True
        Me.tabKomponentare.PageVisibleOnFirstStart = True
        Me.tabKomponentare.RefreshPanelDataOnDeactivate = False
        Me.tabKomponentare.Size = New System.Drawing.Size(919, 223)
        Me.tabKomponentare.Text = "Komponentáre na VP"
        Me.tabKomponentare.Visibility = True
        '
        'GridVyrobnyPrikaz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(931, 513)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridVyrobnyPrikaz"
        Me.Text = "Výrobné príkazy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridVP As Fenrevel.uPanelGridVyrobnyPrikaz
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabPolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabUkoloveListky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPohyby As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents tabStavy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabDoklady As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabBilancia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamka As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabUdalostiDokladu As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabKomponentare As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
