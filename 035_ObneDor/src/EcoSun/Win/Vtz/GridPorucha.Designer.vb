Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPorucha
    Inherits Fw.Win.bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPorucha))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.XtraTabPage1 = New bXtraTabPage()
        Me.UPanelGridPraca = New ObneDor.SelneRix.Win.uPanelGridPraca()
        Me.XtraTabPage2 = New bXtraTabPage()
        Me.UPanelGridFileEcoSunPrilohy = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.XtraTabPage3 = New bXtraTabPage()
        Me.UPanelGridFileEcoSunObrazky = New ObneDor.SelneRix.Win.uPanelGridFileSelneRix()
        Me.XtraTabPage4 = New bXtraTabPage()
        Me.RtFpanelPoznamky = New ObneDor.Fw.Win.RTFpanel()
        Me.UPanelGridPorucha = New ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPorucha)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BXtraTabControl1
        '
        resources.ApplyResources(Me.BXtraTabControl1, "BXtraTabControl1")
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.UPanelGridPraca)
        Me.XtraTabPage1.Image = My.Resources.Resources.VykazPrace
        Me.XtraTabPage1.Name = "XtraTabPage1"
        resources.ApplyResources(Me.XtraTabPage1, "XtraTabPage1")
        '
        'UPanelGridPraca
        '
        Me.UPanelGridPraca.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPraca.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPraca, "UPanelGridPraca")
        Me.UPanelGridPraca.Name = "UPanelGridPraca"
        Me.UPanelGridPraca.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPraca.NechcemNacitavatPohlady = False
        Me.UPanelGridPraca.NotSaveRestore = False
        Me.UPanelGridPraca.oAplikaciaData = Nothing
        Me.UPanelGridPraca.oAplikaciaWin = Nothing
        Me.UPanelGridPraca.PivotForm = Nothing
        Me.UPanelGridPraca.RokVisible = False
        Me.UPanelGridPraca.SchovavatTooBar = False
        Me.UPanelGridPraca.SchovavatZalozku = True
        Me.UPanelGridPraca.Uow = Nothing
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.UPanelGridFileEcoSunPrilohy)
        Me.XtraTabPage2.Image = CType(resources.GetObject("XtraTabPage2.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        resources.ApplyResources(Me.XtraTabPage2, "XtraTabPage2")
        '
        'UPanelGridFileEcoSunPrilohy
        '
        Me.UPanelGridFileEcoSunPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileEcoSunPrilohy.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileEcoSunPrilohy, "UPanelGridFileEcoSunPrilohy")
        Me.UPanelGridFileEcoSunPrilohy.Name = "UPanelGridFileEcoSunPrilohy"
        Me.UPanelGridFileEcoSunPrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileEcoSunPrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFileEcoSunPrilohy.NotSaveRestore = False
        Me.UPanelGridFileEcoSunPrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFileEcoSunPrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFileEcoSunPrilohy.ParentForm1 = Me
        Me.UPanelGridFileEcoSunPrilohy.PivotForm = Nothing
        Me.UPanelGridFileEcoSunPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileEcoSunPrilohy.RokVisible = False
        Me.UPanelGridFileEcoSunPrilohy.SchovavatTooBar = False
        Me.UPanelGridFileEcoSunPrilohy.SchovavatZalozku = False
        Me.UPanelGridFileEcoSunPrilohy.Uow = Nothing
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1"), resources.GetString("RepositoryItemComboBoxVyber.Items2"), resources.GetString("RepositoryItemComboBoxVyber.Items3")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.UPanelGridFileEcoSunObrazky)
        Me.XtraTabPage3.Image = My.Resources.Resources.picture
        Me.XtraTabPage3.Name = "XtraTabPage3"
        resources.ApplyResources(Me.XtraTabPage3, "XtraTabPage3")
        '
        'UPanelGridFileEcoSunObrazky
        '
        Me.UPanelGridFileEcoSunObrazky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFileEcoSunObrazky.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridFileEcoSunObrazky, "UPanelGridFileEcoSunObrazky")
        Me.UPanelGridFileEcoSunObrazky.Name = "UPanelGridFileEcoSunObrazky"
        Me.UPanelGridFileEcoSunObrazky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFileEcoSunObrazky.NechcemNacitavatPohlady = False
        Me.UPanelGridFileEcoSunObrazky.NotSaveRestore = False
        Me.UPanelGridFileEcoSunObrazky.oAplikaciaData = Nothing
        Me.UPanelGridFileEcoSunObrazky.oAplikaciaWin = Nothing
        Me.UPanelGridFileEcoSunObrazky.ParentForm1 = Me
        Me.UPanelGridFileEcoSunObrazky.PivotForm = Nothing
        Me.UPanelGridFileEcoSunObrazky.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFileEcoSunObrazky.RokVisible = False
        Me.UPanelGridFileEcoSunObrazky.SchovavatTooBar = False
        Me.UPanelGridFileEcoSunObrazky.SchovavatZalozku = False
        Me.UPanelGridFileEcoSunObrazky.Uow = Nothing
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.RtFpanelPoznamky)
        Me.XtraTabPage4.Image = CType(resources.GetObject("XtraTabPage4.Image"), System.Drawing.Image)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        resources.ApplyResources(Me.XtraTabPage4, "XtraTabPage4")
        '
        'RtFpanelPoznamky
        '
        resources.ApplyResources(Me.RtFpanelPoznamky, "RtFpanelPoznamky")
        Me.RtFpanelPoznamky.Name = "RtFpanelPoznamky"
        '
        'UPanelGridPorucha
        '
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.DataSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(856, 526)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(856, 318)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 318)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(856, 208)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'GridPorucha
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPorucha"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridPorucha As ObneDor.EcoSun.Win.Vtz.uPanelGridPorucha
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As bXtraTabControl
    Friend WithEvents XtraTabPage1 As bXtraTabPage
    Friend WithEvents XtraTabPage2 As bXtraTabPage
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents XtraTabPage3 As bXtraTabPage
    Friend WithEvents XtraTabPage4 As bXtraTabPage
    Friend WithEvents UPanelGridPraca As uPanelGridPraca
    Friend WithEvents UPanelGridFileEcoSunPrilohy As uPanelGridFileEcoSun
    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RtFpanelPoznamky As RTFpanel
    Friend WithEvents UPanelGridFileEcoSunObrazky As uPanelGridFileEcoSun
End Class
End Namespace
