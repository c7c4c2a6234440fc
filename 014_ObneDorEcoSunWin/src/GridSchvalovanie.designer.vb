<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSchvalovanie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridSchvalovanie))
        Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemSearchLookupEditEnterVyber19 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber110 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber111 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber112 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber113 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber114 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber115 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.BRepositoryItemSearchLookupEditEnterVyber116 = New ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1()
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.PdfViewer1 = New DevExpress.XtraPdfViewer.PdfViewer()
        Me.UPanelGridPrilohy = New uPanelGridFileEcoSun()
        Me.UPanelGridUloha1 = New ObneDor.EcoSun.Win.uPanelGridUloha()
        Me.UPanelGridLikvidacnyList1 = New ObneDor.EcoSun.Win.uPanelGridLikvidacnyList()
        Me.UPanelGridSchvalovanie1 = New ObneDor.EcoSun.Win.uPanelGridSchvalovanie()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber110, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber112, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber113, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber114, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber115, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber116, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BRepositoryItemCalcEdit2
        '
        Me.BRepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemCalcEdit2.Name = "BRepositoryItemCalcEdit2"
        '
        'BRepositoryItemSearchLookupEditEnterVyber19
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber19.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber19.Name = "BRepositoryItemSearchLookupEditEnterVyber19"
        Me.BRepositoryItemSearchLookupEditEnterVyber19.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber110
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber110.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber110.Name = "BRepositoryItemSearchLookupEditEnterVyber110"
        Me.BRepositoryItemSearchLookupEditEnterVyber110.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber111
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber111.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber111.Name = "BRepositoryItemSearchLookupEditEnterVyber111"
        Me.BRepositoryItemSearchLookupEditEnterVyber111.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber112
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber112.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber112.Name = "BRepositoryItemSearchLookupEditEnterVyber112"
        Me.BRepositoryItemSearchLookupEditEnterVyber112.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber113
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber113.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber113.Name = "BRepositoryItemSearchLookupEditEnterVyber113"
        Me.BRepositoryItemSearchLookupEditEnterVyber113.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber114
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber114.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber114.Name = "BRepositoryItemSearchLookupEditEnterVyber114"
        Me.BRepositoryItemSearchLookupEditEnterVyber114.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber115
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber115.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber115.Name = "BRepositoryItemSearchLookupEditEnterVyber115"
        Me.BRepositoryItemSearchLookupEditEnterVyber115.UseSeparator = False
        '
        'BRepositoryItemSearchLookupEditEnterVyber116
        '
        Me.BRepositoryItemSearchLookupEditEnterVyber116.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemSearchLookupEditEnterVyber116.Name = "BRepositoryItemSearchLookupEditEnterVyber116"
        Me.BRepositoryItemSearchLookupEditEnterVyber116.UseSeparator = False
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.AutoHeight = False
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {"Voľné", "Všetky"})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.PdfViewer1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUloha1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridLikvidacnyList1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridSchvalovanie1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(421, 363, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 562)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'PdfViewer1
        '
        Me.PdfViewer1.Location = New System.Drawing.Point(7, 315)
        Me.PdfViewer1.Name = "PdfViewer1"
        Me.PdfViewer1.Size = New System.Drawing.Size(766, 236)
        Me.PdfViewer1.TabIndex = 10
        '
        'UPanelGridPrilohy
        '
        Me.UPanelGridPrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrilohy.DataSource = Nothing
        Me.UPanelGridPrilohy.Location = New System.Drawing.Point(7, 315)
        Me.UPanelGridPrilohy.Name = "UPanelGridPrilohy"
        Me.UPanelGridPrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridPrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridPrilohy.NotSaveRestore = False
        Me.UPanelGridPrilohy.oAplikaciaData = Nothing
        Me.UPanelGridPrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridPrilohy.ParentForm1 = Me
        Me.UPanelGridPrilohy.PivotForm = Nothing
        Me.UPanelGridPrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridPrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridPrilohy.RiadkovaEditacia = False
        Me.UPanelGridPrilohy.RokVisible = False
        Me.UPanelGridPrilohy.SchovavatTooBar = False
        Me.UPanelGridPrilohy.SchovavatZalozku = False
        Me.UPanelGridPrilohy.Size = New System.Drawing.Size(766, 236)
        Me.UPanelGridPrilohy.TabIndex = 9
        Me.UPanelGridPrilohy.Uow = Nothing
        '
        'UPanelGridUloha1
        '
        Me.UPanelGridUloha1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUloha1.DataSource = Nothing
        Me.UPanelGridUloha1.Location = New System.Drawing.Point(7, 315)
        Me.UPanelGridUloha1.Name = "UPanelGridUloha1"
        Me.UPanelGridUloha1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUloha1.NechcemNacitavatPohlady = False
        Me.UPanelGridUloha1.NechcemSpravuFiltrov = False
        Me.UPanelGridUloha1.NotSaveRestore = False
        Me.UPanelGridUloha1.oAplikaciaData = Nothing
        Me.UPanelGridUloha1.oAplikaciaWin = Nothing
        Me.UPanelGridUloha1.PivotForm = Nothing
        Me.UPanelGridUloha1.PovolDragDropNaPaneli = False
        Me.UPanelGridUloha1.RiadkovaEditacia = False
        Me.UPanelGridUloha1.RokVisible = False
        Me.UPanelGridUloha1.SchovavatTooBar = False
        Me.UPanelGridUloha1.SchovavatZalozku = True
        Me.UPanelGridUloha1.Size = New System.Drawing.Size(766, 236)
        Me.UPanelGridUloha1.TabIndex = 8
        Me.UPanelGridUloha1.Typ = ObneDor.EcoSun.Data.eTypPripadu.Schvaľovanie
        Me.UPanelGridUloha1.Uow = Nothing
        '
        'UPanelGridLikvidacnyList1
        '
        Me.UPanelGridLikvidacnyList1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridLikvidacnyList1.DataSource = Nothing
        Me.UPanelGridLikvidacnyList1.Location = New System.Drawing.Point(7, 315)
        Me.UPanelGridLikvidacnyList1.Name = "UPanelGridLikvidacnyList1"
        Me.UPanelGridLikvidacnyList1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridLikvidacnyList1.NechcemNacitavatPohlady = False
        Me.UPanelGridLikvidacnyList1.NechcemSpravuFiltrov = False
        Me.UPanelGridLikvidacnyList1.NotSaveRestore = False
        Me.UPanelGridLikvidacnyList1.oAplikaciaData = Nothing
        Me.UPanelGridLikvidacnyList1.oAplikaciaWin = Nothing
        Me.UPanelGridLikvidacnyList1.PivotForm = Nothing
        Me.UPanelGridLikvidacnyList1.PovolDragDropNaPaneli = False
        Me.UPanelGridLikvidacnyList1.repositoryCalcEdit = Me.BRepositoryItemCalcEdit2
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditAuto = Me.BRepositoryItemSearchLookupEditEnterVyber19
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditCStroja = Me.BRepositoryItemSearchLookupEditEnterVyber110
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditInvCislo = Me.BRepositoryItemSearchLookupEditEnterVyber111
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditKoop = Me.BRepositoryItemSearchLookupEditEnterVyber112
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditStredisko = Me.BRepositoryItemSearchLookupEditEnterVyber113
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditTelefon = Me.BRepositoryItemSearchLookupEditEnterVyber114
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditUcet = Me.BRepositoryItemSearchLookupEditEnterVyber115
        Me.UPanelGridLikvidacnyList1.repositoryLookUpEditZakazka = Me.BRepositoryItemSearchLookupEditEnterVyber116
        Me.UPanelGridLikvidacnyList1.RiadkovaEditacia = True
        Me.UPanelGridLikvidacnyList1.RokVisible = False
        Me.UPanelGridLikvidacnyList1.SchovavatTooBar = False
        Me.UPanelGridLikvidacnyList1.SchovavatZalozku = False
        Me.UPanelGridLikvidacnyList1.Size = New System.Drawing.Size(766, 236)
        Me.UPanelGridLikvidacnyList1.TabIndex = 6
        Me.UPanelGridLikvidacnyList1.Uow = Nothing
        '
        'UPanelGridSchvalovanie1
        '
        Me.UPanelGridSchvalovanie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSchvalovanie1.DataSource = Nothing
        Me.UPanelGridSchvalovanie1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridSchvalovanie1.Name = "UPanelGridSchvalovanie1"
        Me.UPanelGridSchvalovanie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSchvalovanie1.NechcemNacitavatPohlady = False
        Me.UPanelGridSchvalovanie1.NechcemSpravuFiltrov = False
        Me.UPanelGridSchvalovanie1.NotSaveRestore = False
        Me.UPanelGridSchvalovanie1.oAplikaciaData = Nothing
        Me.UPanelGridSchvalovanie1.oAplikaciaWin = Nothing
        Me.UPanelGridSchvalovanie1.PivotForm = Nothing
        Me.UPanelGridSchvalovanie1.PovolDragDropNaPaneli = False
        Me.UPanelGridSchvalovanie1.RiadkovaEditacia = False
        Me.UPanelGridSchvalovanie1.RokVisible = False
        Me.UPanelGridSchvalovanie1.SchovavatTooBar = False
        Me.UPanelGridSchvalovanie1.SchovavatZalozku = False
        Me.UPanelGridSchvalovanie1.Size = New System.Drawing.Size(774, 268)
        Me.UPanelGridSchvalovanie1.TabIndex = 4
        Me.UPanelGridSchvalovanie1.Typ = ObneDor.EcoSun.Data.eTypPripadu.Schvaľovanie
        Me.UPanelGridSchvalovanie1.Uow = Nothing
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.TabbedControlGroup1, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 562)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridSchvalovanie1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 278)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 283)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.SelectedTabPageIndex = 2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(784, 279)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup3, Me.LayoutControlGroup2, Me.LayoutControlGroup5})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.document_check
        Me.LayoutControlGroup2.CustomizationFormText = "Schvaľovacie úlohy"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(776, 246)
        Me.LayoutControlGroup2.Text = resources.GetString("LayoutControlGroup2.Text")
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelGridUloha1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(776, 246)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = My.Resources.Resources.Paper_Clip
        Me.LayoutControlGroup4.CustomizationFormText = "Prílohy"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(776, 246)
        Me.LayoutControlGroup4.Text = resources.GetString("LayoutControlGroup4.Text")
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridPrilohy
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(776, 246)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.document_export
        Me.LayoutControlGroup3.CustomizationFormText = "Likvidačné listy"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(776, 246)
        Me.LayoutControlGroup3.Text = resources.GetString("LayoutControlGroup3.Text")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridLikvidacnyList1
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(776, 246)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = My.Resources.Resources.adobepdf
        Me.LayoutControlGroup5.CustomizationFormText = "PDF náhľad"
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(776, 246)
        Me.LayoutControlGroup5.Text = resources.GetString("LayoutControlGroup5.Text")
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.PdfViewer1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(776, 246)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 278)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'GridSchvalovanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GridSchvalovanie"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber112, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber115, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemSearchLookupEditEnterVyber116, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridSchvalovanie1 As uPanelGridSchvalovanie
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridLikvidacnyList1 As uPanelGridLikvidacnyList
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridUloha1 As uPanelGridUloha
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents UPanelGridPrilohy As uPanelGridFileEcoSun
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents PdfViewer1 As DevExpress.XtraPdfViewer.PdfViewer
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRepositoryItemCalcEdit2 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber19 As ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber110 As ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber111 As ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber112 As ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber113 As ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber114 As ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber115 As ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents BRepositoryItemSearchLookupEditEnterVyber116 As ObneDor.Fw.Win.bRepositoryItemSearchLookupEditEnterVyber1
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
