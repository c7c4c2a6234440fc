<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKnihaJazdy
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
        Me.BXtraTabPageNaklady = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTankovanie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridKnihaJazdy1 = New uPanelGridKnihaJazdy()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKnihaJazdy1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(848, 88, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(575, 349)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = Global.DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(12, 205)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageNaklady
        Me.BXtraTabControl1.Size = New System.Drawing.Size(551, 132)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageNaklady, Me.BXtraTabPageTankovanie})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageNaklady
        '
        Me.BXtraTabPageNaklady.Name = "BXtraTabPageNaklady"
        Me.BXtraTabPageNaklady.PageVisibleByUser = True
        Me.BXtraTabPageNaklady.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNaklady.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageNaklady.Size = New System.Drawing.Size(549, 107)
        Me.BXtraTabPageNaklady.Text = "Náklady"
        Me.BXtraTabPageNaklady.Visibility = True
        '
        'BXtraTabPageTankovanie
        '
        Me.BXtraTabPageTankovanie.Name = "BXtraTabPageTankovanie"
        Me.BXtraTabPageTankovanie.PageVisibleByUser = True
        Me.BXtraTabPageTankovanie.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTankovanie.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTankovanie.Size = New System.Drawing.Size(549, 107)
        Me.BXtraTabPageTankovanie.Text = "Tankovanie"
        Me.BXtraTabPageTankovanie.Visibility = True
        '
        'UPanelGridKnihaJazdy1
        '
        Me.UPanelGridKnihaJazdy1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKnihaJazdy1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKnihaJazdy1.ChangeColumnsDict = Nothing
        Me.UPanelGridKnihaJazdy1.DataObjectType = Nothing
        Me.UPanelGridKnihaJazdy1.DataSource = Nothing
        Me.UPanelGridKnihaJazdy1.DataTypeCollection = Nothing
        Me.UPanelGridKnihaJazdy1.DC_Postfix = ""
        Me.UPanelGridKnihaJazdy1.ExportImport = False
        Me.UPanelGridKnihaJazdy1.filteringUIContext = Nothing
        Me.UPanelGridKnihaJazdy1.FormatColumnsDict = Nothing
        Me.UPanelGridKnihaJazdy1.GridID = Nothing
        Me.UPanelGridKnihaJazdy1.GridStatusBar = Nothing
        Me.UPanelGridKnihaJazdy1.IsLinqDatasource = False
        Me.UPanelGridKnihaJazdy1.jePrezeraciMod = False
        Me.UPanelGridKnihaJazdy1.KontrolovatChybneSumare = False
        Me.UPanelGridKnihaJazdy1.LinqIFSource = Nothing
        Me.UPanelGridKnihaJazdy1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridKnihaJazdy1.MaSumary = False
        Me.UPanelGridKnihaJazdy1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKnihaJazdy1.Name = "UPanelGridKnihaJazdy1"
        Me.UPanelGridKnihaJazdy1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKnihaJazdy1.NechcemNacitavatPohlady = False
        Me.UPanelGridKnihaJazdy1.NechcemSpravuFiltrov = False
        Me.UPanelGridKnihaJazdy1.NedavatMesiacDoTextu = False
        Me.UPanelGridKnihaJazdy1.NotSaveRestore = False
        Me.UPanelGridKnihaJazdy1.oAplikaciaData = Nothing
        Me.UPanelGridKnihaJazdy1.oAplikaciaWin = Nothing
        Me.UPanelGridKnihaJazdy1.ObdobiePanelu = Nothing
        Me.UPanelGridKnihaJazdy1.Oid = ""
        Me.UPanelGridKnihaJazdy1.oStlpceHelper = Nothing
        Me.UPanelGridKnihaJazdy1.ParentPanel = Nothing
        Me.UPanelGridKnihaJazdy1.PivotForm = Nothing
        Me.UPanelGridKnihaJazdy1.PomObjectType = Nothing
        Me.UPanelGridKnihaJazdy1.PovolDragDropNaPaneli = False
        Me.UPanelGridKnihaJazdy1.PriamaTlac = False
        Me.UPanelGridKnihaJazdy1.QuickSearchEnabled = False
        Me.UPanelGridKnihaJazdy1.RiadkovaEditacia = False
        Me.UPanelGridKnihaJazdy1.RokVisible = False
        Me.UPanelGridKnihaJazdy1.SchovavatTooBar = False
        Me.UPanelGridKnihaJazdy1.SchovavatZalozku = False
        Me.UPanelGridKnihaJazdy1.Size = New System.Drawing.Size(551, 179)
        Me.UPanelGridKnihaJazdy1.SpravcaRozlozeni = Nothing
        Me.UPanelGridKnihaJazdy1.StlpcePostFix = Nothing
        Me.UPanelGridKnihaJazdy1.StlpcePostFixPivot = Nothing
        Me.UPanelGridKnihaJazdy1.TabIndex = 4
        Me.UPanelGridKnihaJazdy1.Uow = Nothing
        Me.UPanelGridKnihaJazdy1.UseQuickSearch = True
        Me.UPanelGridKnihaJazdy1.ZakazKopia = False
        Me.UPanelGridKnihaJazdy1.ZobrazitBarNadpis = True
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = Global.DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.SplitterItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(575, 349)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridKnihaJazdy1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(555, 183)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 193)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(555, 136)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 183)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(555, 10)
        '
        'GridKnihaJazdy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(575, 349)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKnihaJazdy"
        Me.Text = "Kniha jazdy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageNaklady As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTankovanie As Fw.Win.bXtraTabPage
    Friend WithEvents UPanelGridKnihaJazdy1 As uPanelGridKnihaJazdy
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
End Class
