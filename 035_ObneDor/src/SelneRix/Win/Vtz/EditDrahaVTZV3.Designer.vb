Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDrahaVTZV3
    Inherits EditZariadenieBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDrahaVTZV3))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.SubFormZariadenieVTZ1 = New ObneDor.EcoSun.Win.Vtz.subFormZariadenieVTZV3()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPagePrehliadky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageNedostatky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoruchy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageHarmonogram = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePripojZariad = New ObneDor.Fw.Win.bXtraTabPage()
        Me.SubFormPripojeneZariadeniaV31 = New ObneDor.EcoSun.Win.Vtz.subFormPripojeneZariadeniaV3()
        Me.BXtraTabPageTechnickeParametre = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTechPar = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TechParamDrahaVTZV31 = New ObneDor.EcoSun.Win.Vtz.TechParamDrahaVTZV3()
        Me.BXtraTabPageObsluha = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageDokumentacia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePolozkyZariadenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePolozkyRozvadzaca = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageBezpecnostnePrislusenstvo = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMaterial = New ObneDor.Fw.Win.bXtraTabPage()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        Me.BXtraTabPagePripojZariad.SuspendLayout()
        Me.BXtraTabPageTechPar.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 659)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(1039, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.SubFormZariadenieVTZ1)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(882, 253, 867, 549))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(1039, 635)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'SubFormZariadenieVTZ1
        '
        Me.SubFormZariadenieVTZ1.Location = New System.Drawing.Point(5, 5)
        Me.SubFormZariadenieVTZ1.Name = "SubFormZariadenieVTZ1"
        Me.SubFormZariadenieVTZ1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 2)
        Me.SubFormZariadenieVTZ1.ParentPanel = Nothing
        Me.SubFormZariadenieVTZ1.Size = New System.Drawing.Size(1029, 254)
        Me.SubFormZariadenieVTZ1.TabIndex = 10
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 269)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPagePrehliadky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(1029, 361)
        Me.BXtraTabControl1.TabIndex = 9
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePrehliadky, Me.BXtraTabPageNedostatky, Me.BXtraTabPagePoruchy, Me.BXtraTabPageHarmonogram, Me.BXtraTabPagePripojZariad, Me.BXtraTabPageTechnickeParametre, Me.BXtraTabPageTechPar, Me.BXtraTabPageObsluha, Me.BXtraTabPagePoznamky, Me.BXtraTabPagePrilohy, Me.BXtraTabPageDokumentacia, Me.BXtraTabPagePolozkyZariadenia, Me.BXtraTabPagePolozkyRozvadzaca, Me.BXtraTabPageBezpecnostnePrislusenstvo, Me.BXtraTabPageMaterial})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPagePrehliadky
        '
        Me.BXtraTabPagePrehliadky.ImageOptions.Image = My.Resources.Resources.calendar_execute
        Me.BXtraTabPagePrehliadky.Name = "BXtraTabPagePrehliadky"
        Me.BXtraTabPagePrehliadky.PageVisibleByUser = True
        Me.BXtraTabPagePrehliadky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrehliadky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrehliadky.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPagePrehliadky.Text = "Prehliadky"
        Me.BXtraTabPagePrehliadky.Visibility = True
        '
        'BXtraTabPageNedostatky
        '
        Me.BXtraTabPageNedostatky.ImageOptions.Image = My.Resources.Resources.warning
        Me.BXtraTabPageNedostatky.Name = "BXtraTabPageNedostatky"
        Me.BXtraTabPageNedostatky.PageVisibleByUser = True
        Me.BXtraTabPageNedostatky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNedostatky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageNedostatky.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPageNedostatky.Text = "Nedostatky"
        Me.BXtraTabPageNedostatky.Visibility = True
        '
        'BXtraTabPagePoruchy
        '
        Me.BXtraTabPagePoruchy.ImageOptions.Image = My.Resources.Resources.Poruchy
        Me.BXtraTabPagePoruchy.Name = "BXtraTabPagePoruchy"
        Me.BXtraTabPagePoruchy.PageVisibleByUser = True
        Me.BXtraTabPagePoruchy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoruchy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoruchy.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPagePoruchy.Text = "Poruchy"
        Me.BXtraTabPagePoruchy.Visibility = True
        '
        'BXtraTabPageHarmonogram
        '
        Me.BXtraTabPageHarmonogram.ImageOptions.Image = My.Resources.Resources.Schedule
        Me.BXtraTabPageHarmonogram.Name = "BXtraTabPageHarmonogram"
        Me.BXtraTabPageHarmonogram.PageVisibleByUser = True
        Me.BXtraTabPageHarmonogram.PageVisibleOnFirstStart = True
        Me.BXtraTabPageHarmonogram.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageHarmonogram.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPageHarmonogram.Text = "Harmonogram prehliadok"
        Me.BXtraTabPageHarmonogram.Visibility = True
        '
        'BXtraTabPagePripojZariad
        '
        Me.BXtraTabPagePripojZariad.Controls.Add(Me.SubFormPripojeneZariadeniaV31)
        Me.BXtraTabPagePripojZariad.ImageOptions.Image = My.Resources.Resources.VTZ_PolozkyZariadenia
        Me.BXtraTabPagePripojZariad.Name = "BXtraTabPagePripojZariad"
        Me.BXtraTabPagePripojZariad.PageVisibleByUser = True
        Me.BXtraTabPagePripojZariad.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePripojZariad.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePripojZariad.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPagePripojZariad.Text = "Pripojené zariadenia"
        Me.BXtraTabPagePripojZariad.Visibility = True
        '
        'SubFormPripojeneZariadeniaV31
        '
        Me.SubFormPripojeneZariadeniaV31.Location = New System.Drawing.Point(-1, 3)
        Me.SubFormPripojeneZariadeniaV31.Name = "SubFormPripojeneZariadeniaV31"
        Me.SubFormPripojeneZariadeniaV31.Padding = New System.Windows.Forms.Padding(10)
        Me.SubFormPripojeneZariadeniaV31.ParentPanel = Nothing
        Me.SubFormPripojeneZariadeniaV31.Size = New System.Drawing.Size(770, 132)
        Me.SubFormPripojeneZariadeniaV31.TabIndex = 7
        '
        'BXtraTabPageTechnickeParametre
        '
        Me.BXtraTabPageTechnickeParametre.ImageOptions.Image = My.Resources.Resources.options
        Me.BXtraTabPageTechnickeParametre.Name = "BXtraTabPageTechnickeParametre"
        Me.BXtraTabPageTechnickeParametre.PageVisibleByUser = True
        Me.BXtraTabPageTechnickeParametre.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTechnickeParametre.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTechnickeParametre.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPageTechnickeParametre.Text = "Zoznam parametrov"
        Me.BXtraTabPageTechnickeParametre.Visibility = True
        '
        'BXtraTabPageTechPar
        '
        Me.BXtraTabPageTechPar.Controls.Add(Me.TechParamDrahaVTZV31)
        Me.BXtraTabPageTechPar.ImageOptions.Image = My.Resources.Resources.options
        Me.BXtraTabPageTechPar.Name = "BXtraTabPageTechPar"
        Me.BXtraTabPageTechPar.PageVisibleByUser = True
        Me.BXtraTabPageTechPar.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTechPar.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTechPar.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPageTechPar.Text = "Technické parametre"
        Me.BXtraTabPageTechPar.Visibility = True
        '
        'TechParamDrahaVTZV31
        '
        Me.TechParamDrahaVTZV31.Location = New System.Drawing.Point(-1, 3)
        Me.TechParamDrahaVTZV31.Name = "TechParamDrahaVTZV31"
        Me.TechParamDrahaVTZV31.ParentPanel = Nothing
        Me.TechParamDrahaVTZV31.Size = New System.Drawing.Size(1025, 366)
        Me.TechParamDrahaVTZV31.TabIndex = 11
        '
        'BXtraTabPageObsluha
        '
        Me.BXtraTabPageObsluha.ImageOptions.Image = My.Resources.Resources.Members
        Me.BXtraTabPageObsluha.Name = "BXtraTabPageObsluha"
        Me.BXtraTabPageObsluha.PageVisibleByUser = True
        Me.BXtraTabPageObsluha.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObsluha.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageObsluha.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPageObsluha.Text = "Obsluha zariadenia"
        Me.BXtraTabPageObsluha.Visibility = True
        '
        'BXtraTabPagePoznamky
        '
        Me.BXtraTabPagePoznamky.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPageDokumentacia
        '
        Me.BXtraTabPageDokumentacia.ImageOptions.Image = My.Resources.Resources.Attachment
        Me.BXtraTabPageDokumentacia.Name = "BXtraTabPageDokumentacia"
        Me.BXtraTabPageDokumentacia.PageVisibleByUser = True
        Me.BXtraTabPageDokumentacia.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDokumentacia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageDokumentacia.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPageDokumentacia.Text = "Technická dokumentácia"
        Me.BXtraTabPageDokumentacia.Visibility = True
        '
        'BXtraTabPagePolozkyZariadenia
        '
        Me.BXtraTabPagePolozkyZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product_Group
        Me.BXtraTabPagePolozkyZariadenia.Name = "BXtraTabPagePolozkyZariadenia"
        Me.BXtraTabPagePolozkyZariadenia.PageVisibleByUser = True
        Me.BXtraTabPagePolozkyZariadenia.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozkyZariadenia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePolozkyZariadenia.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPagePolozkyZariadenia.Text = "Položky zariadenia"
        Me.BXtraTabPagePolozkyZariadenia.Visibility = True
        '
        'BXtraTabPagePolozkyRozvadzaca
        '
        Me.BXtraTabPagePolozkyRozvadzaca.ImageOptions.Image = My.Resources.Resources.PolozkyRozvadzaca
        Me.BXtraTabPagePolozkyRozvadzaca.Name = "BXtraTabPagePolozkyRozvadzaca"
        Me.BXtraTabPagePolozkyRozvadzaca.PageVisibleByUser = True
        Me.BXtraTabPagePolozkyRozvadzaca.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozkyRozvadzaca.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePolozkyRozvadzaca.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPagePolozkyRozvadzaca.Text = "Položky rozvádzača"
        Me.BXtraTabPagePolozkyRozvadzaca.Visibility = True
        '
        'BXtraTabPageBezpecnostnePrislusenstvo
        '
        Me.BXtraTabPageBezpecnostnePrislusenstvo.ImageOptions.Image = My.Resources.Resources.BezpecPrislus
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Name = "BXtraTabPageBezpecnostnePrislusenstvo"
        Me.BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleByUser = True
        Me.BXtraTabPageBezpecnostnePrislusenstvo.PageVisibleOnFirstStart = True
        Me.BXtraTabPageBezpecnostnePrislusenstvo.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Text = "Bezpečnostné príslušenstvo"
        Me.BXtraTabPageBezpecnostnePrislusenstvo.Visibility = True
        '
        'BXtraTabPageMaterial
        '
        Me.BXtraTabPageMaterial.ImageOptions.Image = CType(resources.GetObject("BXtraTabPageMaterial.ImageOptions.Image"), System.Drawing.Image)
        Me.BXtraTabPageMaterial.Name = "BXtraTabPageMaterial"
        Me.BXtraTabPageMaterial.PageVisibleByUser = True
        Me.BXtraTabPageMaterial.PageVisibleOnFirstStart = True
        Me.BXtraTabPageMaterial.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageMaterial.Size = New System.Drawing.Size(1027, 381)
        Me.BXtraTabPageMaterial.Text = "Materiál"
        Me.BXtraTabPageMaterial.Visibility = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1039, 635)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BXtraTabControl1
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(1039, 371)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.SubFormZariadenieVTZ1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(1039, 264)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EditDrahaVTZV3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1039, 703)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDrahaVTZV3"
        Me.Text = "Evidenčná karta pre žeriavovú dráhu VTZ"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        Me.BXtraTabPagePripojZariad.ResumeLayout(False)
        Me.BXtraTabPageTechPar.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPagePrehliadky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoruchy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageHarmonogram As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePolozkyZariadenia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePolozkyRozvadzaca As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageDokumentacia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageObsluha As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageMaterial As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageBezpecnostnePrislusenstvo As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTechnickeParametre As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTechPar As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePripojZariad As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TechParamDrahaVTZV31 As ObneDor.EcoSun.Win.Vtz.TechParamDrahaVTZV3
    Friend WithEvents SubFormPripojeneZariadeniaV31 As ObneDor.EcoSun.Win.Vtz.subFormPripojeneZariadeniaV3
    Friend WithEvents BXtraTabPageNedostatky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents SubFormZariadenieVTZ1 As ObneDor.EcoSun.Win.Vtz.subFormZariadenieVTZV3
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
