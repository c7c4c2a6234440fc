<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridPlanovanieUdrzby
    Inherits ObneDor.Fw.Win.bXtraForm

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
        components = New ComponentModel.Container()
        RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        BXtraTabPageVykaz = New ObneDor.Fw.Win.bXtraTabPage()
        BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        UPanelGridAktivita = New ObneDor.Fw.Win.uPanelGrid()
        uPanelGridPoruchy = New ObneDor.EcoSun.Win.uPanelGridPlanovanieUdrzby()
        LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
        LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(RepositoryItemComboBoxVyber, ComponentModel.ISupportInitialize).BeginInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(BXtraTabControl1, ComponentModel.ISupportInitialize).BeginInit()
        BXtraTabControl1.SuspendLayout()
        CType(LayoutControlGroup6, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).BeginInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem7, ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItem8, ComponentModel.ISupportInitialize).BeginInit()
        MyBase.SuspendLayout()
        ' 
        ' RepositoryItemComboBoxVyber
        ' 
        RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BXtraTabControl1)
        BLayoutControl1.Controls.Add(UPanelGridAktivita)
        BLayoutControl1.Controls.Add(uPanelGridPoruchy)
        BLayoutControl1.Dock = DockStyle.Fill
        BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlGroup6})
        BLayoutControl1.Location = New Point(0, 0)
        BLayoutControl1.Name = "BLayoutControl1"
        BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New Rectangle(456, 324, 250, 350)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        BLayoutControl1.Root = LayoutControlGroup1
        BLayoutControl1.Size = New Size(911, 549)
        BLayoutControl1.TabIndex = 0
        ' 
        ' BXtraTabControl1
        ' 
        BXtraTabControl1.AllowDrop = True
        BXtraTabControl1.Location = New Point(5, 271)
        BXtraTabControl1.Name = "BXtraTabControl1"
        BXtraTabControl1.SelectedTabPage = BXtraTabPageVykaz
        BXtraTabControl1.Size = New Size(901, 273)
        BXtraTabControl1.TabIndex = 4
        BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {BXtraTabPageVykaz, BXtraTabPagePrilohy})
        ' 
        ' BXtraTabPageVykaz
        ' 
        BXtraTabPageVykaz.Image = My.Resources.Resources.VykazPrace
        BXtraTabPageVykaz.Name = "BXtraTabPageVykaz"
        BXtraTabPageVykaz.Size = New Size(895, 242)
        BXtraTabPageVykaz.Text = "Výkaz prác"
        ' 
        ' BXtraTabPagePrilohy
        ' 
        BXtraTabPagePrilohy.Image = My.Resources.Resources.Paper_Clip
        BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        BXtraTabPagePrilohy.Size = New Size(895, 242)
        BXtraTabPagePrilohy.Text = "Prílohy"
        ' 
        ' UPanelGridAktivita
        ' 
        UPanelGridAktivita.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        UPanelGridAktivita.ChangeColumnsDict = Nothing
        UPanelGridAktivita.DataSource = Nothing
        UPanelGridAktivita.DC_Postfix = ""
        UPanelGridAktivita.filteringUIContext = Nothing
        UPanelGridAktivita.FormatColumnsDict = Nothing
        UPanelGridAktivita.GridID = Nothing
        UPanelGridAktivita.IsLinqDatasource = False
        UPanelGridAktivita.LinqIFSource = Nothing
        UPanelGridAktivita.Location = New Point(0, 0)
        UPanelGridAktivita.MaSumary = False
        UPanelGridAktivita.Name = "UPanelGridAktivita"
        UPanelGridAktivita.NazovPracovnehoPrvku = Nothing
        UPanelGridAktivita.NechcemNacitavatPohlady = False
        UPanelGridAktivita.NechcemSpravuFiltrov = False
        UPanelGridAktivita.NotSaveRestore = False
        UPanelGridAktivita.oAplikaciaData = Nothing
        UPanelGridAktivita.oAplikaciaWin = Nothing
        UPanelGridAktivita.ObdobiePanelu = Nothing
        UPanelGridAktivita.PivotForm = Nothing
        UPanelGridAktivita.PovolDragDropNaPaneli = False
        UPanelGridAktivita.PriamaTlac = False
        UPanelGridAktivita.RiadkovaEditacia = False
        UPanelGridAktivita.RokVisible = False
        UPanelGridAktivita.SchovavatTooBar = False
        UPanelGridAktivita.SchovavatZalozku = False
        UPanelGridAktivita.Size = New Size(948, 415)
        UPanelGridAktivita.TabIndex = 5
        UPanelGridAktivita.Uow = Nothing
        ' 
        ' uPanelGridPoruchy
        ' 
        uPanelGridPoruchy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
        uPanelGridPoruchy.ChangeColumnsDict = Nothing
        uPanelGridPoruchy.DataSource = Nothing
        uPanelGridPoruchy.DC_Postfix = ""
        uPanelGridPoruchy.filteringUIContext = Nothing
        uPanelGridPoruchy.FormatColumnsDict = Nothing
        uPanelGridPoruchy.GridID = Nothing
        uPanelGridPoruchy.IsLinqDatasource = False
        uPanelGridPoruchy.LinqIFSource = Nothing
        uPanelGridPoruchy.Location = New Point(5, 5)
        uPanelGridPoruchy.MaSumary = False
        uPanelGridPoruchy.Name = "uPanelGridPoruchy"
        uPanelGridPoruchy.NazovPracovnehoPrvku = Nothing
        uPanelGridPoruchy.NechcemNacitavatPohlady = False
        uPanelGridPoruchy.NechcemSpravuFiltrov = False
        uPanelGridPoruchy.NotSaveRestore = False
        uPanelGridPoruchy.oAplikaciaData = Nothing
        uPanelGridPoruchy.oAplikaciaWin = Nothing
        uPanelGridPoruchy.ObdobiePanelu = Nothing
        uPanelGridPoruchy.PivotForm = Nothing
        uPanelGridPoruchy.PovolDragDropNaPaneli = False
        uPanelGridPoruchy.PriamaTlac = False
        uPanelGridPoruchy.RiadkovaEditacia = False
        uPanelGridPoruchy.RokVisible = False
        uPanelGridPoruchy.SchovavatTooBar = False
        uPanelGridPoruchy.SchovavatZalozku = True
        uPanelGridPoruchy.Size = New Size(901, 251)
        uPanelGridPoruchy.TabIndex = 6
        uPanelGridPoruchy.Uow = Nothing
        ' 
        ' LayoutControlGroup6
        ' 
        LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItem3})
        LayoutControlGroup6.Location = New Point(0, 0)
        LayoutControlGroup6.Name = "LayoutControlGroup6"
        LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup6.Size = New Size(816, 215)
        LayoutControlGroup6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ' 
        ' LayoutControlItem3
        ' 
        LayoutControlItem3.Control = UPanelGridAktivita
        LayoutControlItem3.Location = New Point(0, 0)
        LayoutControlItem3.Name = "LayoutControlItem3"
        LayoutControlItem3.Size = New Size(816, 215)
        LayoutControlItem3.TextSize = New Size(0, 0)
        LayoutControlItem3.TextVisible = False
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        LayoutControlGroup1.GroupBordersVisible = False
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {SplitterItem1, LayoutControlItem7, LayoutControlItem8})
        LayoutControlGroup1.Location = New Point(0, 0)
        LayoutControlGroup1.Name = "Root"
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        LayoutControlGroup1.Size = New Size(911, 549)
        LayoutControlGroup1.TextVisible = False
        ' 
        ' SplitterItem1
        ' 
        SplitterItem1.AllowHotTrack = True
        SplitterItem1.Location = New Point(0, 261)
        SplitterItem1.Name = "SplitterItem1"
        SplitterItem1.Size = New Size(911, 5)
        ' 
        ' LayoutControlItem7
        ' 
        LayoutControlItem7.Control = uPanelGridPoruchy
        LayoutControlItem7.Location = New Point(0, 0)
        LayoutControlItem7.Name = "LayoutControlItem7"
        LayoutControlItem7.Size = New Size(911, 261)
        LayoutControlItem7.TextSize = New Size(0, 0)
        LayoutControlItem7.TextVisible = False
        ' 
        ' LayoutControlItem8
        ' 
        LayoutControlItem8.Control = BXtraTabControl1
        LayoutControlItem8.Location = New Point(0, 266)
        LayoutControlItem8.Name = "LayoutControlItem8"
        LayoutControlItem8.Size = New Size(911, 283)
        LayoutControlItem8.TextSize = New Size(0, 0)
        LayoutControlItem8.TextVisible = False
        ' 
        ' GridPlanovanieUdrzby
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(911, 549)
        Controls.Add(BLayoutControl1)
        Name = "GridPlanovanieUdrzby"
        Text = "Plánovaná údržba"
        CType(RepositoryItemComboBoxVyber, ComponentModel.ISupportInitialize).EndInit()
        CType(BLayoutControl1, ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(BXtraTabControl1, ComponentModel.ISupportInitialize).EndInit()
        BXtraTabControl1.ResumeLayout(False)
        CType(LayoutControlGroup6, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem3, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlGroup1, ComponentModel.ISupportInitialize).EndInit()
        CType(SplitterItem1, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem7, ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItem8, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents uPanelGridPoruchy As uPanelGridPlanovanieUdrzby
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridAktivita As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageVykaz As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
End Class
