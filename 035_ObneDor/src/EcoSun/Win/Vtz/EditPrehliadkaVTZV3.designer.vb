Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPrehliadkaVTZV3
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPrehliadkaVTZV3))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl2 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageVykonaniePrehliadky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageOdstranenieNedostatkov = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageReviznaSprava = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageFakturacia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageVykonyPrac = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageVykazPrac = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePolozkyZariadenia = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageNedostatky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMerania = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageMeraniaRozvadzac = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKontroly = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePoznamky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.SubFormPrehliadka1 = New subFormPrehliadkaV3()
        Me.LayoutControlGroupPrehliadka = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl2.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroupPrehliadka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 617)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(684, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl2)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.SubFormPrehliadka1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(739, 393, 450, 400)
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroupPrehliadka
        Me.BLayoutControl1.Size = New System.Drawing.Size(684, 593)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BXtraTabControl2
        '
        Me.BXtraTabControl2.AllowDrop = True
        Me.BXtraTabControl2.Location = New System.Drawing.Point(5, 162)
        Me.BXtraTabControl2.Name = "BXtraTabControl2"
        Me.BXtraTabControl2.NoRestoreFromStorage = False
        Me.BXtraTabControl2.SelectedTabPage = Me.BXtraTabPageVykonaniePrehliadky
        Me.BXtraTabControl2.Size = New System.Drawing.Size(674, 206)
        Me.BXtraTabControl2.TabIndex = 7
        Me.BXtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageVykonaniePrehliadky, Me.BXtraTabPageOdstranenieNedostatkov, Me.BXtraTabPageReviznaSprava, Me.BXtraTabPageFakturacia, Me.BXtraTabPageVykonyPrac})
        Me.BXtraTabControl2.TabStop = False
        '
        'BXtraTabPageVykonaniePrehliadky
        '
        Me.BXtraTabPageVykonaniePrehliadky.Name = "BXtraTabPageVykonaniePrehliadky"
        Me.BXtraTabPageVykonaniePrehliadky.PageVisibleByUser = True
        Me.BXtraTabPageVykonaniePrehliadky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykonaniePrehliadky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageVykonaniePrehliadky.Size = New System.Drawing.Size(672, 181)
        Me.BXtraTabPageVykonaniePrehliadky.Text = "Vykonanie prehliadky"
        Me.BXtraTabPageVykonaniePrehliadky.Visibility = True
        '
        'BXtraTabPageOdstranenieNedostatkov
        '
        Me.BXtraTabPageOdstranenieNedostatkov.Name = "BXtraTabPageOdstranenieNedostatkov"
        Me.BXtraTabPageOdstranenieNedostatkov.PageVisibleByUser = True
        Me.BXtraTabPageOdstranenieNedostatkov.PageVisibleOnFirstStart = True
        Me.BXtraTabPageOdstranenieNedostatkov.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageOdstranenieNedostatkov.Size = New System.Drawing.Size(672, 179)
        Me.BXtraTabPageOdstranenieNedostatkov.Text = "Odstránenie nedostatkov"
        Me.BXtraTabPageOdstranenieNedostatkov.Visibility = True
        '
        'BXtraTabPageReviznaSprava
        '
        Me.BXtraTabPageReviznaSprava.Name = "BXtraTabPageReviznaSprava"
        Me.BXtraTabPageReviznaSprava.PageVisibleByUser = True
        Me.BXtraTabPageReviznaSprava.PageVisibleOnFirstStart = True
        Me.BXtraTabPageReviznaSprava.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageReviznaSprava.Size = New System.Drawing.Size(672, 179)
        Me.BXtraTabPageReviznaSprava.Text = "Revízna správa"
        Me.BXtraTabPageReviznaSprava.Visibility = True
        '
        'BXtraTabPageFakturacia
        '
        Me.BXtraTabPageFakturacia.Name = "BXtraTabPageFakturacia"
        Me.BXtraTabPageFakturacia.PageVisibleByUser = True
        Me.BXtraTabPageFakturacia.PageVisibleOnFirstStart = True
        Me.BXtraTabPageFakturacia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageFakturacia.Size = New System.Drawing.Size(672, 179)
        Me.BXtraTabPageFakturacia.Text = "Fakturácia"
        Me.BXtraTabPageFakturacia.Visibility = True
        '
        'BXtraTabPageVykonyPrac
        '
        Me.BXtraTabPageVykonyPrac.Name = "BXtraTabPageVykonyPrac"
        Me.BXtraTabPageVykonyPrac.PageVisibleByUser = True
        Me.BXtraTabPageVykonyPrac.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykonyPrac.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageVykonyPrac.Size = New System.Drawing.Size(672, 179)
        Me.BXtraTabPageVykonyPrac.Text = "Výkony prác"
        Me.BXtraTabPageVykonyPrac.Visibility = True
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 388)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageVykazPrac
        Me.BXtraTabControl1.Size = New System.Drawing.Size(674, 200)
        Me.BXtraTabControl1.TabIndex = 6
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPagePolozkyZariadenia, Me.BXtraTabPageVykazPrac, Me.BXtraTabPageNedostatky, Me.BXtraTabPageMerania, Me.BXtraTabPageMeraniaRozvadzac, Me.BXtraTabPageKontroly, Me.BXtraTabPagePrilohy, Me.BXtraTabPagePoznamky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageVykazPrac
        '
        Me.BXtraTabPageVykazPrac.ImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.BXtraTabPageVykazPrac.Name = "BXtraTabPageVykazPrac"
        Me.BXtraTabPageVykazPrac.PageVisibleByUser = True
        Me.BXtraTabPageVykazPrac.PageVisibleOnFirstStart = True
        Me.BXtraTabPageVykazPrac.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageVykazPrac.Size = New System.Drawing.Size(672, 172)
        Me.BXtraTabPageVykazPrac.Text = "Výkaz prác"
        Me.BXtraTabPageVykazPrac.Visibility = True
        '
        'BXtraTabPagePolozkyZariadenia
        '
        Me.BXtraTabPagePolozkyZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product_Group
        Me.BXtraTabPagePolozkyZariadenia.Name = "BXtraTabPagePolozkyZariadenia"
        Me.BXtraTabPagePolozkyZariadenia.PageVisibleByUser = True
        Me.BXtraTabPagePolozkyZariadenia.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolozkyZariadenia.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePolozkyZariadenia.Size = New System.Drawing.Size(672, 169)
        Me.BXtraTabPagePolozkyZariadenia.Text = "Položky zariadenia"
        Me.BXtraTabPagePolozkyZariadenia.Visibility = True
        '
        'BXtraTabPageNedostatky
        '
        Me.BXtraTabPageNedostatky.ImageOptions.Image = My.Resources.Resources.warning
        Me.BXtraTabPageNedostatky.Name = "BXtraTabPageNedostatky"
        Me.BXtraTabPageNedostatky.PageVisibleByUser = True
        Me.BXtraTabPageNedostatky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageNedostatky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageNedostatky.Size = New System.Drawing.Size(672, 169)
        Me.BXtraTabPageNedostatky.Text = "Nedostatky"
        Me.BXtraTabPageNedostatky.Visibility = True
        '
        'BXtraTabPageMerania
        '
        Me.BXtraTabPageMerania.ImageOptions.Image = My.Resources.Resources.tool_ruler2
        Me.BXtraTabPageMerania.Name = "BXtraTabPageMerania"
        Me.BXtraTabPageMerania.PageVisibleByUser = True
        Me.BXtraTabPageMerania.PageVisibleOnFirstStart = True
        Me.BXtraTabPageMerania.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageMerania.Size = New System.Drawing.Size(672, 169)
        Me.BXtraTabPageMerania.Text = "Merania"
        Me.BXtraTabPageMerania.Visibility = True
        '
        'BXtraTabPageMeraniaRozvadzac
        '
        Me.BXtraTabPageMeraniaRozvadzac.ImageOptions.Image = My.Resources.Resources.tool_ruler2
        Me.BXtraTabPageMeraniaRozvadzac.Name = "BXtraTabPageMeraniaRozvadzac"
        Me.BXtraTabPageMeraniaRozvadzac.PageVisibleByUser = True
        Me.BXtraTabPageMeraniaRozvadzac.PageVisibleOnFirstStart = True
        Me.BXtraTabPageMeraniaRozvadzac.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageMeraniaRozvadzac.Size = New System.Drawing.Size(672, 169)
        Me.BXtraTabPageMeraniaRozvadzac.Text = "Merania na položkách rozvádzača"
        Me.BXtraTabPageMeraniaRozvadzac.Visibility = True
        '
        'BXtraTabPageKontroly
        '
        Me.BXtraTabPageKontroly.ImageOptions.Image = My.Resources.Resources.Task_Mark_Completed
        Me.BXtraTabPageKontroly.Name = "BXtraTabPageKontroly"
        Me.BXtraTabPageKontroly.PageVisibleByUser = True
        Me.BXtraTabPageKontroly.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKontroly.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageKontroly.Size = New System.Drawing.Size(672, 169)
        Me.BXtraTabPageKontroly.Text = "Kontroly"
        Me.BXtraTabPageKontroly.Visibility = True
        '
        'BXtraTabPagePrilohy
        '
        Me.BXtraTabPagePrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.BXtraTabPagePrilohy.Name = "BXtraTabPagePrilohy"
        Me.BXtraTabPagePrilohy.PageVisibleByUser = True
        Me.BXtraTabPagePrilohy.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePrilohy.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePrilohy.Size = New System.Drawing.Size(672, 169)
        Me.BXtraTabPagePrilohy.Text = "Prílohy"
        Me.BXtraTabPagePrilohy.Visibility = True
        '
        'BXtraTabPagePoznamky
        '
        Me.BXtraTabPagePoznamky.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.BXtraTabPagePoznamky.Name = "BXtraTabPagePoznamky"
        Me.BXtraTabPagePoznamky.PageVisibleByUser = True
        Me.BXtraTabPagePoznamky.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePoznamky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePoznamky.Size = New System.Drawing.Size(672, 169)
        Me.BXtraTabPagePoznamky.Text = "Poznámky"
        Me.BXtraTabPagePoznamky.Visibility = True
        '
        'SubFormPrehliadka1
        '
        Me.SubFormPrehliadka1.Location = New System.Drawing.Point(0, 0)
        Me.SubFormPrehliadka1.Name = "SubFormPrehliadka1"
        Me.SubFormPrehliadka1.Padding = New System.Windows.Forms.Padding(10, 10, 10, 2)
        Me.SubFormPrehliadka1.ParentPanel = Nothing
        Me.SubFormPrehliadka1.Size = New System.Drawing.Size(684, 157)
        Me.SubFormPrehliadka1.TabIndex = 4
        '
        'LayoutControlGroupPrehliadka
        '
        Me.LayoutControlGroupPrehliadka.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupPrehliadka.GroupBordersVisible = False
        Me.LayoutControlGroupPrehliadka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.SplitterItem1})
        Me.LayoutControlGroupPrehliadka.Name = "Root"
        Me.LayoutControlGroupPrehliadka.Size = New System.Drawing.Size(684, 593)
        Me.LayoutControlGroupPrehliadka.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.SubFormPrehliadka1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(1, 1)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(684, 157)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 383)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(684, 210)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BXtraTabControl2
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 157)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(684, 216)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 373)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(684, 10)
        '
        'EditPrehliadkaVTZV3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(684, 661)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPrehliadkaVTZV3"
        Me.Text = "Prehliadka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl2.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroupPrehliadka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupPrehliadka As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SubFormPrehliadka1 As subFormPrehliadkaV3
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageVykazPrac As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageNedostatky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageMerania As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageMeraniaRozvadzac As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageKontroly As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPagePoznamky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl2 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageVykonaniePrehliadky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageOdstranenieNedostatkov As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageReviznaSprava As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageFakturacia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVykonyPrac As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePolozkyZariadenia As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem

End Class
End Namespace
