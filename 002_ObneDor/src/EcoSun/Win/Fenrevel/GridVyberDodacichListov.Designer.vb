Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridVyberDodacichListov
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
        components = New System.ComponentModel.Container()
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        UPanelGridDodacieListy = New uPanelGridVyberDL()
        BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        TabPagePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        BLayoutControl2 = New ObneDor.Fw.Win.bLayoutControl()
        BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        UPanelGridPolDodacieListy = New uPanelGridPol()
        BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(Root, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BXtraTabControl1, ComponentModel.ISupportInitialize).BeginInit()
        BXtraTabControl1.SuspendLayout()
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).BeginInit()
        TabPagePolozky.SuspendLayout()
        CType(BLayoutControl2, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl2.SuspendLayout()
        CType(BLayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BXtraTabControl1)
        BLayoutControl1.Controls.Add(UPanelGridDodacieListy)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(844, 90, 650, 400)
        BLayoutControl1.Root = Root
        BLayoutControl1.Size = New Size(634, 541)
        BLayoutControl1.TabIndex = 0
        BLayoutControl1.Text = "BLayoutControl1"
        ' 
        ' Root
        ' 
        Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Root.GroupBordersVisible = False
        Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem1, SplitterItem1, BLayoutControlItem2})
        Root.Name = "Root"
        Root.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Root.Size = New Size(634, 541)
        Root.TextVisible = False
        ' 
        ' UPanelGridDodacieListy
        ' 
        UPanelGridDodacieListy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridDodacieListy.BarBackgroundColor = Color.Transparent
        UPanelGridDodacieListy.ChangeColumnsDict = Nothing
        UPanelGridDodacieListy.DataObjectType = Nothing
        UPanelGridDodacieListy.DataSource = Nothing
        UPanelGridDodacieListy.DataTypeCollection = Nothing
        UPanelGridDodacieListy.DC_Postfix = ""
        UPanelGridDodacieListy.filteringUIContext = Nothing
        UPanelGridDodacieListy.FormatColumnsDict = Nothing
        UPanelGridDodacieListy.GridID = Nothing
        UPanelGridDodacieListy.GridStatusBar = Nothing
        UPanelGridDodacieListy.IsLinqDatasource = False
        UPanelGridDodacieListy.jePrezeraciMod = False
        UPanelGridDodacieListy.LinqIFSource = Nothing
        UPanelGridDodacieListy.Location = New Point(5, 5)
        UPanelGridDodacieListy.MaSumary = False
        UPanelGridDodacieListy.NahradnyTypPreTlacak = Nothing
        UPanelGridDodacieListy.Name = "UPanelGridDodacieListy"
        UPanelGridDodacieListy.NazovPracovnehoPrvku = Nothing
        UPanelGridDodacieListy.NechcemNacitavatPohlady = False
        UPanelGridDodacieListy.NechcemSpravuFiltrov = False
        UPanelGridDodacieListy.NedavatMesiacDoTextu = False
        UPanelGridDodacieListy.NotSaveRestore = False
        UPanelGridDodacieListy.oAplikaciaData = Nothing
        UPanelGridDodacieListy.oAplikaciaWin = Nothing
        UPanelGridDodacieListy.ObdobiePanelu = Nothing
        UPanelGridDodacieListy.Oid = ""
        UPanelGridDodacieListy.oStlpceHelper = Nothing
        UPanelGridDodacieListy.ParentPanel = Nothing
        UPanelGridDodacieListy.PivotForm = Nothing
        UPanelGridDodacieListy.PomObjectType = Nothing
        UPanelGridDodacieListy.PovolDragDropNaPaneli = False
        UPanelGridDodacieListy.PriamaTlac = False
        UPanelGridDodacieListy.QuickSearchEnabled = False
        UPanelGridDodacieListy.RiadkovaEditacia = False
        UPanelGridDodacieListy.RokVisible = False
        UPanelGridDodacieListy.SchovavatTooBar = False
        UPanelGridDodacieListy.SchovavatZalozku = False
        UPanelGridDodacieListy.Size = New Size(624, 244)
        UPanelGridDodacieListy.SpravcaRozlozeni = Nothing
        UPanelGridDodacieListy.StlpcePostFix = Nothing
        UPanelGridDodacieListy.StlpcePostFixPivot = Nothing
        UPanelGridDodacieListy.TabIndex = 4
        UPanelGridDodacieListy.Uow = Nothing
        UPanelGridDodacieListy.UseQuickSearch = True
        UPanelGridDodacieListy.ZakazKopia = False
        UPanelGridDodacieListy.ZobrazitBarNadpis = True
        ' 
        ' BLayoutControlItem1
        ' 
        BLayoutControlItem1.Control = UPanelGridDodacieListy
        BLayoutControlItem1.Location = New Point(0, 0)
        BLayoutControlItem1.Name = "BLayoutControlItem1"
        BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        BLayoutControlItem1.Size = New Size(634, 254)
        BLayoutControlItem1.TextSize = New Size(0, 0)
        BLayoutControlItem1.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.Location = New Point(0, 254)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(634, 5)
        ' 
        ' BXtraTabControl1
        ' 
        BXtraTabControl1.AllowDrop = True
        BXtraTabControl1.Location = New Point(0, 259)
        BXtraTabControl1.Name = "BXtraTabControl1"
        BXtraTabControl1.NoRestoreFromStorage = False
        BXtraTabControl1.SelectedTabPage = TabPagePolozky
        BXtraTabControl1.Size = New Size(634, 282)
        BXtraTabControl1.TabIndex = 5
        BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {TabPagePolozky})
        BXtraTabControl1.TabStop = False
        ' 
        ' BLayoutControlItem2
        ' 
        BLayoutControlItem2.Control = BXtraTabControl1
        BLayoutControlItem2.Location = New Point(0, 259)
        BLayoutControlItem2.Name = "BLayoutControlItem2"
        BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        BLayoutControlItem2.Size = New Size(634, 282)
        BLayoutControlItem2.TextSize = New Size(0, 0)
        BLayoutControlItem2.TextVisible = False
        ' 
        ' TabPagePolozky
        ' 
        TabPagePolozky.Controls.Add(BLayoutControl2)
        TabPagePolozky.ImageOptions.Image = My.Resources.Resources.pol
        TabPagePolozky.Name = "TabPagePolozky"
        TabPagePolozky.PageVisibleByUser = True
        TabPagePolozky.PageVisibleOnFirstStart = True
        TabPagePolozky.RefreshPanelDataOnDeactivate = False
        TabPagePolozky.Size = New Size(628, 251)
        TabPagePolozky.Text = "Položky"
        TabPagePolozky.Visibility = True
        ' 
        ' BLayoutControl2
        ' 
        BLayoutControl2.Controls.Add(UPanelGridPolDodacieListy)
        BLayoutControl2.Dock = DockStyle.Fill
        BLayoutControl2.Location = New Point(0, 0)
        BLayoutControl2.Name = "BLayoutControl2"
        BLayoutControl2.Root = BLayoutControlGroup1
        BLayoutControl2.Size = New Size(628, 251)
        BLayoutControl2.TabIndex = 0
        BLayoutControl2.Text = "BLayoutControl2"
        ' 
        ' BLayoutControlGroup1
        ' 
        BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        BLayoutControlGroup1.GroupBordersVisible = False
        BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {BLayoutControlItem3})
        BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        BLayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        BLayoutControlGroup1.Size = New Size(628, 251)
        BLayoutControlGroup1.TextVisible = False
        ' 
        ' UPanelGridPolDodacieListy
        ' 
        UPanelGridPolDodacieListy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridPolDodacieListy.BarBackgroundColor = Color.Transparent
        UPanelGridPolDodacieListy.ChangeColumnsDict = Nothing
        UPanelGridPolDodacieListy.DataObjectType = Nothing
        UPanelGridPolDodacieListy.DataSource = Nothing
        UPanelGridPolDodacieListy.DataTypeCollection = Nothing
        UPanelGridPolDodacieListy.DC_Postfix = ""
        UPanelGridPolDodacieListy.filteringUIContext = Nothing
        UPanelGridPolDodacieListy.FormatColumnsDict = Nothing
        UPanelGridPolDodacieListy.GridID = Nothing
        UPanelGridPolDodacieListy.GridStatusBar = Nothing
        UPanelGridPolDodacieListy.IsLinqDatasource = False
        UPanelGridPolDodacieListy.jePrezeraciMod = False
        UPanelGridPolDodacieListy.LinqIFSource = Nothing
        UPanelGridPolDodacieListy.Location = New Point(5, 5)
        UPanelGridPolDodacieListy.Margin = New Padding(3, 4, 3, 4)
        UPanelGridPolDodacieListy.MaSumary = False
        UPanelGridPolDodacieListy.NahradnyTypPreTlacak = Nothing
        UPanelGridPolDodacieListy.Name = "UPanelGridPolDodacieListy"
        UPanelGridPolDodacieListy.NazovPracovnehoPrvku = Nothing
        UPanelGridPolDodacieListy.NechcemNacitavatPohlady = False
        UPanelGridPolDodacieListy.NechcemSpravuFiltrov = False
        UPanelGridPolDodacieListy.NedavatMesiacDoTextu = False
        UPanelGridPolDodacieListy.NotSaveRestore = False
        UPanelGridPolDodacieListy.oAplikaciaData = Nothing
        UPanelGridPolDodacieListy.oAplikaciaWin = Nothing
        UPanelGridPolDodacieListy.ObdobiePanelu = Nothing
        UPanelGridPolDodacieListy.Oid = ""
        UPanelGridPolDodacieListy.oStlpceHelper = Nothing
        UPanelGridPolDodacieListy.ParentPanel = Nothing
        UPanelGridPolDodacieListy.PivotForm = Nothing
        UPanelGridPolDodacieListy.PomObjectType = Nothing
        UPanelGridPolDodacieListy.PovolDragDropNaPaneli = False
        UPanelGridPolDodacieListy.PriamaTlac = False
        UPanelGridPolDodacieListy.QuickSearchEnabled = False
        UPanelGridPolDodacieListy.RiadkovaEditacia = False
        UPanelGridPolDodacieListy.RokVisible = False
        UPanelGridPolDodacieListy.SchovavatTooBar = False
        UPanelGridPolDodacieListy.SchovavatZalozku = False
        UPanelGridPolDodacieListy.Size = New Size(618, 241)
        UPanelGridPolDodacieListy.SpravcaRozlozeni = Nothing
        UPanelGridPolDodacieListy.StlpcePostFix = Nothing
        UPanelGridPolDodacieListy.StlpcePostFixPivot = Nothing
        UPanelGridPolDodacieListy.TabIndex = 4
        UPanelGridPolDodacieListy.Uow = Nothing
        UPanelGridPolDodacieListy.UseQuickSearch = True
        UPanelGridPolDodacieListy.ZakazKopia = False
        UPanelGridPolDodacieListy.ZobrazitBarNadpis = True
        ' 
        ' BLayoutControlItem3
        ' 
        BLayoutControlItem3.Control = UPanelGridPolDodacieListy
        BLayoutControlItem3.Location = New Point(0, 0)
        BLayoutControlItem3.Name = "BLayoutControlItem3"
        BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        BLayoutControlItem3.Size = New Size(628, 251)
        BLayoutControlItem3.TextSize = New Size(0, 0)
        BLayoutControlItem3.TextVisible = False
        ' 
        ' GridVyberDodacichListov
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(634, 541)
        Controls.Add(BLayoutControl1)
        Name = "GridVyberDodacichListov"
        Text = "Výber dodacích listov"
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(Root, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(BXtraTabControl1, ComponentModel.ISupportInitialize).EndInit()
        BXtraTabControl1.ResumeLayout(False)
        CType(BLayoutControlItem2, ComponentModel.ISupportInitialize).EndInit()
        TabPagePolozky.ResumeLayout(False)
        CType(BLayoutControl2, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl2.ResumeLayout(False)
        CType(BLayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDodacieListy As uPanelGridVyberDL
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents TabPagePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControl2 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridPolDodacieListy As uPanelGridPol
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
