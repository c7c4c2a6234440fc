Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridPracovnyPomerN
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
        Me.TabControlPracovnyPomer = New ObneDor.Fw.Win.bXtraTabControl()
        Me.tabMzdovePolozky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabOdmenovanie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabNepritomnost = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabOdchylky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabDDS = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabELDP = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabRLFO = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPrilohy = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabInfoKartaObcanaEU = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabInfoKartaObcana3Krajin = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabNemoc = New ObneDor.Fw.Win.bXtraTabPage()
        Me.tabPriemery = New ObneDor.Fw.Win.bXtraTabPage()
        Me.TabUvazokNaHS = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridPracovnyPomer1 = New ObneDor.EcoSun.Win.Pam.uPanelGridPracovnyPomer()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.TabControlPracovnyPomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPracovnyPomer.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.TabControlPracovnyPomer)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridPracovnyPomer1)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1047, 296, 650, 400))
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(905, 576)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'TabControlPracovnyPomer
        '
        Me.TabControlPracovnyPomer.AllowDrop = True
        Me.TabControlPracovnyPomer.Location = New System.Drawing.Point(12, 334)
        Me.TabControlPracovnyPomer.Name = "TabControlPracovnyPomer"
        Me.TabControlPracovnyPomer.NoRestoreFromStorage = False
        Me.TabControlPracovnyPomer.SelectedTabPage = Me.tabMzdovePolozky
        Me.TabControlPracovnyPomer.Size = New System.Drawing.Size(881, 230)
        Me.TabControlPracovnyPomer.TabIndex = 5
        Me.TabControlPracovnyPomer.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabMzdovePolozky, Me.TabOdmenovanie, Me.tabNepritomnost, Me.tabOdchylky, Me.tabDDS, Me.tabELDP, Me.tabRLFO, Me.tabPrilohy, Me.tabInfoKartaObcanaEU, Me.tabInfoKartaObcana3Krajin, Me.tabNemoc, Me.tabPriemery, Me.TabUvazokNaHS})
        Me.TabControlPracovnyPomer.TabStop = False
        Me.TabControlPracovnyPomer.Visible = False
        '
        'tabMzdovePolozky
        '
        Me.tabMzdovePolozky.Name = "tabMzdovePolozky"
        Me.tabMzdovePolozky.PageVisibleByUser = True
        Me.tabMzdovePolozky.PageVisibleOnFirstStart = True
        Me.tabMzdovePolozky.RefreshPanelDataOnDeactivate = False
        Me.tabMzdovePolozky.Size = New System.Drawing.Size(879, 205)
        Me.tabMzdovePolozky.Text = "Mzdové položky"
        Me.tabMzdovePolozky.Visibility = True
        '
        'TabOdmenovanie
        '
        Me.TabOdmenovanie.Name = "TabOdmenovanie"
        Me.TabOdmenovanie.PageVisibleByUser = True
        Me.TabOdmenovanie.PageVisibleOnFirstStart = True
        Me.TabOdmenovanie.RefreshPanelDataOnDeactivate = False
        Me.TabOdmenovanie.Size = New System.Drawing.Size(879, 209)
        Me.TabOdmenovanie.Text = "Odmeňovanie"
        Me.TabOdmenovanie.Visibility = True
        '
        'tabNepritomnost
        '
        Me.tabNepritomnost.Name = "tabNepritomnost"
        Me.tabNepritomnost.PageVisibleByUser = True
        Me.tabNepritomnost.PageVisibleOnFirstStart = True
        Me.tabNepritomnost.RefreshPanelDataOnDeactivate = False
        Me.tabNepritomnost.Size = New System.Drawing.Size(879, 209)
        Me.tabNepritomnost.Text = "Neprítomnosť"
        Me.tabNepritomnost.Visibility = True
        '
        'tabOdchylky
        '
        Me.tabOdchylky.Name = "tabOdchylky"
        Me.tabOdchylky.PageVisibleByUser = True
        Me.tabOdchylky.PageVisibleOnFirstStart = True
        Me.tabOdchylky.RefreshPanelDataOnDeactivate = False
        Me.tabOdchylky.Size = New System.Drawing.Size(879, 209)
        Me.tabOdchylky.Text = "Odchýlky"
        Me.tabOdchylky.Visibility = True
        '
        'tabDDS
        '
        Me.tabDDS.Name = "tabDDS"
        Me.tabDDS.PageVisibleByUser = True
        Me.tabDDS.PageVisibleOnFirstStart = True
        Me.tabDDS.RefreshPanelDataOnDeactivate = False
        Me.tabDDS.Size = New System.Drawing.Size(879, 209)
        Me.tabDDS.Text = "DDS"
        Me.tabDDS.Visibility = True
        '
        'tabELDP
        '
        Me.tabELDP.Name = "tabELDP"
        Me.tabELDP.PageVisibleByUser = True
        Me.tabELDP.PageVisibleOnFirstStart = True
        Me.tabELDP.RefreshPanelDataOnDeactivate = False
        Me.tabELDP.Size = New System.Drawing.Size(879, 209)
        Me.tabELDP.Text = "Evid. listy dôch. poistenia"
        Me.tabELDP.Visibility = True
        '
        'tabRLFO
        '
        Me.tabRLFO.Name = "tabRLFO"
        Me.tabRLFO.PageVisibleByUser = True
        Me.tabRLFO.PageVisibleOnFirstStart = True
        Me.tabRLFO.RefreshPanelDataOnDeactivate = False
        Me.tabRLFO.Size = New System.Drawing.Size(879, 209)
        Me.tabRLFO.Text = "Registračné listy FO"
        Me.tabRLFO.Visibility = True
        '
        'tabPrilohy
        '
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        Me.tabPrilohy.Size = New System.Drawing.Size(879, 209)
        Me.tabPrilohy.Text = "Prílohy"
        Me.tabPrilohy.Visibility = True
        '
        'tabInfoKartaObcanaEU
        '
        Me.tabInfoKartaObcanaEU.Name = "tabInfoKartaObcanaEU"
        Me.tabInfoKartaObcanaEU.PageVisibleByUser = True
        Me.tabInfoKartaObcanaEU.PageVisibleOnFirstStart = True
        Me.tabInfoKartaObcanaEU.RefreshPanelDataOnDeactivate = False
        Me.tabInfoKartaObcanaEU.Size = New System.Drawing.Size(879, 209)
        Me.tabInfoKartaObcanaEU.Text = "Informačná karta občana EÚ"
        Me.tabInfoKartaObcanaEU.Visibility = True
        '
        'tabInfoKartaObcana3Krajin
        '
        Me.tabInfoKartaObcana3Krajin.Name = "tabInfoKartaObcana3Krajin"
        Me.tabInfoKartaObcana3Krajin.PageVisibleByUser = True
        Me.tabInfoKartaObcana3Krajin.PageVisibleOnFirstStart = True
        Me.tabInfoKartaObcana3Krajin.RefreshPanelDataOnDeactivate = False
        Me.tabInfoKartaObcana3Krajin.Size = New System.Drawing.Size(879, 209)
        Me.tabInfoKartaObcana3Krajin.Text = "Informačná karta občana 3 krajín"
        Me.tabInfoKartaObcana3Krajin.Visibility = True
        '
        'tabNemoc
        '
        Me.tabNemoc.Name = "tabNemoc"
        Me.tabNemoc.PageVisibleByUser = True
        Me.tabNemoc.PageVisibleOnFirstStart = True
        Me.tabNemoc.RefreshPanelDataOnDeactivate = False
        Me.tabNemoc.Size = New System.Drawing.Size(879, 209)
        Me.tabNemoc.Text = "Nemoc"
        Me.tabNemoc.Visibility = True
        '
        'tabPriemery
        '
        Me.tabPriemery.Name = "tabPriemery"
        Me.tabPriemery.PageVisibleByUser = True
        Me.tabPriemery.PageVisibleOnFirstStart = True
        Me.tabPriemery.RefreshPanelDataOnDeactivate = False
        Me.tabPriemery.Size = New System.Drawing.Size(879, 209)
        Me.tabPriemery.Text = "Priemer na náhradu"
        Me.tabPriemery.Visibility = False
        '
        'TabUvazokNaHS
        '
        Me.TabUvazokNaHS.Name = "TabUvazokNaHS"
        Me.TabUvazokNaHS.PageVisibleByUser = True
        Me.TabUvazokNaHS.PageVisibleOnFirstStart = True
        Me.TabUvazokNaHS.RefreshPanelDataOnDeactivate = False
        Me.TabUvazokNaHS.Size = New System.Drawing.Size(879, 209)
        Me.TabUvazokNaHS.Text = "Rozdelenie úväzku na HS"
        Me.TabUvazokNaHS.Visibility = True
        '
        'UPanelGridPracovnyPomer1
        '
        Me.UPanelGridPracovnyPomer1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPracovnyPomer1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPracovnyPomer1.ChangeColumnsDict = Nothing
        Me.UPanelGridPracovnyPomer1.DataObjectType = Nothing
        Me.UPanelGridPracovnyPomer1.DataSource = Nothing
        Me.UPanelGridPracovnyPomer1.DataTypeCollection = Nothing
        Me.UPanelGridPracovnyPomer1.DC_Postfix = ""
        Me.UPanelGridPracovnyPomer1.ExportImport = False
        Me.UPanelGridPracovnyPomer1.filteringUIContext = Nothing
        Me.UPanelGridPracovnyPomer1.FormatColumnsDict = Nothing
        Me.UPanelGridPracovnyPomer1.GridID = Nothing
        Me.UPanelGridPracovnyPomer1.GridStatusBar = 0
        Me.UPanelGridPracovnyPomer1.IsLinqDatasource = False
        Me.UPanelGridPracovnyPomer1.jePrezeraciMod = False
        Me.UPanelGridPracovnyPomer1.KontrolovatChybneSumare = False
        Me.UPanelGridPracovnyPomer1.LinqIFSource = Nothing
        Me.UPanelGridPracovnyPomer1.Location = New System.Drawing.Point(12, 12)
        Me.UPanelGridPracovnyPomer1.MaSumary = False
        Me.UPanelGridPracovnyPomer1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPracovnyPomer1.Name = "UPanelGridPracovnyPomer1"
        Me.UPanelGridPracovnyPomer1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPracovnyPomer1.NechcemNacitavatPohlady = False
        Me.UPanelGridPracovnyPomer1.NechcemSpravuFiltrov = False
        Me.UPanelGridPracovnyPomer1.NedavatMesiacDoTextu = False
        Me.UPanelGridPracovnyPomer1.NotSaveRestore = False
        Me.UPanelGridPracovnyPomer1.oAplikaciaData = Nothing
        Me.UPanelGridPracovnyPomer1.oAplikaciaWin = Nothing
        Me.UPanelGridPracovnyPomer1.ObdobiePanelu = Nothing
        Me.UPanelGridPracovnyPomer1.Oid = ""
        Me.UPanelGridPracovnyPomer1.oStlpceHelper = Nothing
        Me.UPanelGridPracovnyPomer1.ParentPanel = Nothing
        Me.UPanelGridPracovnyPomer1.PivotForm = Nothing
        Me.UPanelGridPracovnyPomer1.PomObjectType = Nothing
        Me.UPanelGridPracovnyPomer1.PovolDragDropNaPaneli = False
        Me.UPanelGridPracovnyPomer1.PriamaTlac = False
        Me.UPanelGridPracovnyPomer1.QuickSearchEnabled = False
        Me.UPanelGridPracovnyPomer1.RiadkovaEditacia = False
        Me.UPanelGridPracovnyPomer1.RokVisible = True
        Me.UPanelGridPracovnyPomer1.SchovavatTooBar = False
        Me.UPanelGridPracovnyPomer1.SchovavatZalozku = False
        Me.UPanelGridPracovnyPomer1.Size = New System.Drawing.Size(881, 308)
        Me.UPanelGridPracovnyPomer1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPracovnyPomer1.StlpcePostFix = Nothing
        Me.UPanelGridPracovnyPomer1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPracovnyPomer1.TabIndex = 4
        Me.UPanelGridPracovnyPomer1.Uow = Nothing
        Me.UPanelGridPracovnyPomer1.UseQuickSearch = True
        Me.UPanelGridPracovnyPomer1.ZakazKopia = False
        Me.UPanelGridPracovnyPomer1.ZobrazitBarNadpis = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.SplitterItem1})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(905, 576)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridPracovnyPomer1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(885, 312)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.TabControlPracovnyPomer
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 322)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(885, 234)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 312)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(885, 10)
        '
        'GridPracovnyPomerN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(905, 576)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPracovnyPomerN"
        Me.Text = "Pracovné pomery"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.TabControlPracovnyPomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPracovnyPomer.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents TabControlPracovnyPomer As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents tabMzdovePolozky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabNepritomnost As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabOdchylky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabDDS As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabELDP As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabRLFO As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPrilohy As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents UPanelGridPracovnyPomer1 As ObneDor.EcoSun.Win.Pam.uPanelGridPracovnyPomer
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents tabInfoKartaObcanaEU As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabInfoKartaObcana3Krajin As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabNemoc As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents tabPriemery As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabUvazokNaHS As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabOdmenovanie As ObneDor.Fw.Win.bXtraTabPage
End Class
End Namespace
