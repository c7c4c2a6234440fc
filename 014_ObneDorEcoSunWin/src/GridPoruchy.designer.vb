<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPoruchy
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
    Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
    Me.BXtraTabPageVykaz = New ObneDor.Fw.Win.bXtraTabPage()
    Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
    Me.UPanelGridAktivita = New ObneDor.Fw.Win.uPanelGrid()
    Me.uPanelGridPoruchy = New ObneDor.EcoSun.Win.uPanelGridPoruchy()
    Me.LayoutControlGroup6 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
    Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BXtraTabControl1.SuspendLayout()
    CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'RepositoryItemComboBoxVyber
    '
    Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
    Me.BLayoutControl1.Controls.Add(Me.UPanelGridAktivita)
    Me.BLayoutControl1.Controls.Add(Me.uPanelGridPoruchy)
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
    'BXtraTabControl1
    '
    Me.BXtraTabControl1.AllowDrop = True
    Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 271)
    Me.BXtraTabControl1.Name = "BXtraTabControl1"
    Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageVykaz
    Me.BXtraTabControl1.Size = New System.Drawing.Size(901, 273)
    Me.BXtraTabControl1.TabIndex = 4
    Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageVykaz, Me.BXtraTabPagePrilohy})
    '
    'BXtraTabPageVykaz
    '
    Me.BXtraTabPageVykaz.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.VykazPrace
    Me.BXtraTabPageVykaz.Name = "BXtraTabPageVykaz"
    Me.BXtraTabPageVykaz.Size = New System.Drawing.Size(895, 242)
    Me.BXtraTabPageVykaz.Text = "Výkaz prác"
    '
    'BXtraTabPagePrilohy
    '
    Me.BXtraTabPagePrilohy.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Paper_Clip
    Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
    Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(895, 242)
    Me.BXtraTabPagePrilohy.Text = "Prílohy"
    '
    'UPanelGridAktivita
    '
    Me.UPanelGridAktivita.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.UPanelGridAktivita.ChangeColumnsDict = Nothing
    Me.UPanelGridAktivita.DataSource = Nothing
    Me.UPanelGridAktivita.DC_Postfix = ""
    Me.UPanelGridAktivita.filteringUIContext = Nothing
    Me.UPanelGridAktivita.FormatColumnsDict = Nothing
    Me.UPanelGridAktivita.GridID = Nothing
    Me.UPanelGridAktivita.IsLinqDatasource = False
    Me.UPanelGridAktivita.LinqIFSource = Nothing
    Me.UPanelGridAktivita.Location = New System.Drawing.Point(0, 0)
    Me.UPanelGridAktivita.MaSumary = False
    Me.UPanelGridAktivita.Name = "UPanelGridAktivita"
    Me.UPanelGridAktivita.NazovPracovnehoPrvku = Nothing
    Me.UPanelGridAktivita.NechcemNacitavatPohlady = False
    Me.UPanelGridAktivita.NechcemSpravuFiltrov = False
    Me.UPanelGridAktivita.NotSaveRestore = False
    Me.UPanelGridAktivita.oAplikaciaData = Nothing
    Me.UPanelGridAktivita.oAplikaciaWin = Nothing
    Me.UPanelGridAktivita.ObdobiePanelu = Nothing
    Me.UPanelGridAktivita.PivotForm = Nothing
    Me.UPanelGridAktivita.PovolDragDropNaPaneli = False
    Me.UPanelGridAktivita.PriamaTlac = False
    Me.UPanelGridAktivita.RiadkovaEditacia = False
    Me.UPanelGridAktivita.RokVisible = False
    Me.UPanelGridAktivita.SchovavatTooBar = False
    Me.UPanelGridAktivita.SchovavatZalozku = False
    Me.UPanelGridAktivita.Size = New System.Drawing.Size(948, 415)
    Me.UPanelGridAktivita.TabIndex = 5
    Me.UPanelGridAktivita.Uow = Nothing
    '
    'uPanelGridPoruchy
    '
    Me.uPanelGridPoruchy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
    Me.uPanelGridPoruchy.ChangeColumnsDict = Nothing
    Me.uPanelGridPoruchy.DataSource = Nothing
    Me.uPanelGridPoruchy.DC_Postfix = ""
    Me.uPanelGridPoruchy.filteringUIContext = Nothing
    Me.uPanelGridPoruchy.FormatColumnsDict = Nothing
    Me.uPanelGridPoruchy.GridID = Nothing
    Me.uPanelGridPoruchy.IsLinqDatasource = False
    Me.uPanelGridPoruchy.LinqIFSource = Nothing
    Me.uPanelGridPoruchy.Location = New System.Drawing.Point(5, 5)
    Me.uPanelGridPoruchy.MaSumary = False
    Me.uPanelGridPoruchy.Name = "uPanelGridPoruchy"
    Me.uPanelGridPoruchy.NazovPracovnehoPrvku = Nothing
    Me.uPanelGridPoruchy.NechcemNacitavatPohlady = False
    Me.uPanelGridPoruchy.NechcemSpravuFiltrov = False
    Me.uPanelGridPoruchy.NotSaveRestore = False
    Me.uPanelGridPoruchy.oAplikaciaData = Nothing
    Me.uPanelGridPoruchy.oAplikaciaWin = Nothing
    Me.uPanelGridPoruchy.ObdobiePanelu = Nothing
    Me.uPanelGridPoruchy.PivotForm = Nothing
    Me.uPanelGridPoruchy.PovolDragDropNaPaneli = False
    Me.uPanelGridPoruchy.PriamaTlac = False
    Me.uPanelGridPoruchy.RiadkovaEditacia = False
    Me.uPanelGridPoruchy.RokVisible = False
    Me.uPanelGridPoruchy.SchovavatTooBar = False
    Me.uPanelGridPoruchy.SchovavatZalozku = True
    Me.uPanelGridPoruchy.Size = New System.Drawing.Size(901, 251)
    Me.uPanelGridPoruchy.TabIndex = 6
    Me.uPanelGridPoruchy.Uow = Nothing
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
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SplitterItem1, Me.LayoutControlItem7, Me.LayoutControlItem8})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(911, 549)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'SplitterItem1
    '
    Me.SplitterItem1.AllowHotTrack = True
    Me.SplitterItem1.Location = New System.Drawing.Point(0, 261)
    Me.SplitterItem1.Name = "SplitterItem1"
    Me.SplitterItem1.Size = New System.Drawing.Size(911, 5)
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.uPanelGridPoruchy
    Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(911, 261)
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem7.TextVisible = False
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.BXtraTabControl1
    Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 266)
    Me.LayoutControlItem8.Name = "LayoutControlItem8"
    Me.LayoutControlItem8.Size = New System.Drawing.Size(911, 283)
    Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem8.TextVisible = False
    '
    'GridPoruchy
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(911, 549)
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "GridPoruchy"
    Me.Text = "Poruchy a požiadavky"
    CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BXtraTabControl1.ResumeLayout(False)
    CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

	End Sub
	Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents uPanelGridPoruchy As ObneDor.EcoSun.Win.uPanelGridPoruchy
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridAktivita As Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BXtraTabControl1 As Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageVykaz As Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
End Class
