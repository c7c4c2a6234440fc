Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridObjektyUTZ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridObjektyUTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageDopravne = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageElektricke = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPagePlynove = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageTlakove = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageZdvihacie = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BXtraTabPageKontajnery = New ObneDor.Fw.Win.bXtraTabPage()
        Me.UPanelGridObjekt = New ObneDor.Fw.Win.uPanelGrid()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridObjekt)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(839, 337, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(784, 561)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(5, 288)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageDopravne
        Me.BXtraTabControl1.Size = New System.Drawing.Size(774, 268)
        Me.BXtraTabControl1.TabIndex = 5
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageDopravne, Me.BXtraTabPageElektricke, Me.BXtraTabPagePlynove, Me.BXtraTabPageTlakove, Me.BXtraTabPageZdvihacie, Me.BXtraTabPageKontajnery})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageDopravne
        '
        Me.BXtraTabPageDopravne.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Product
        Me.BXtraTabPageDopravne.Name = "BXtraTabPageDopravne"
        Me.BXtraTabPageDopravne.PageVisibleByUser = True
        Me.BXtraTabPageDopravne.PageVisibleOnFirstStart = True
        Me.BXtraTabPageDopravne.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageDopravne.Size = New System.Drawing.Size(768, 237)
        Me.BXtraTabPageDopravne.Text = "Dopravné UTZ"
        Me.BXtraTabPageDopravne.Visibility = True
        '
        'BXtraTabPageElektricke
        '
        Me.BXtraTabPageElektricke.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Product
        Me.BXtraTabPageElektricke.Name = "BXtraTabPageElektricke"
        Me.BXtraTabPageElektricke.PageVisibleByUser = True
        Me.BXtraTabPageElektricke.PageVisibleOnFirstStart = True
        Me.BXtraTabPageElektricke.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageElektricke.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageElektricke.Text = "Elektrické UTZ"
        Me.BXtraTabPageElektricke.Visibility = True
        '
        'BXtraTabPagePlynove
        '
        Me.BXtraTabPagePlynove.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Product
        Me.BXtraTabPagePlynove.Name = "BXtraTabPagePlynove"
        Me.BXtraTabPagePlynove.PageVisibleByUser = True
        Me.BXtraTabPagePlynove.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePlynove.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPagePlynove.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPagePlynove.Text = "Plynové UTZ"
        Me.BXtraTabPagePlynove.Visibility = True
        '
        'BXtraTabPageTlakove
        '
        Me.BXtraTabPageTlakove.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Product
        Me.BXtraTabPageTlakove.Name = "BXtraTabPageTlakove"
        Me.BXtraTabPageTlakove.PageVisibleByUser = True
        Me.BXtraTabPageTlakove.PageVisibleOnFirstStart = True
        Me.BXtraTabPageTlakove.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageTlakove.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageTlakove.Text = "Tlakové UTZ"
        Me.BXtraTabPageTlakove.Visibility = True
        '
        'BXtraTabPageZdvihacie
        '
        Me.BXtraTabPageZdvihacie.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Product
        Me.BXtraTabPageZdvihacie.Name = "BXtraTabPageZdvihacie"
        Me.BXtraTabPageZdvihacie.PageVisibleByUser = True
        Me.BXtraTabPageZdvihacie.PageVisibleOnFirstStart = True
        Me.BXtraTabPageZdvihacie.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageZdvihacie.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageZdvihacie.Text = "Zdvíhacie UTZ"
        Me.BXtraTabPageZdvihacie.Visibility = True
        '
        'BXtraTabPageKontajnery
        '
        Me.BXtraTabPageKontajnery.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Product
        Me.BXtraTabPageKontajnery.Name = "BXtraTabPageKontajnery"
        Me.BXtraTabPageKontajnery.PageVisibleByUser = True
        Me.BXtraTabPageKontajnery.PageVisibleOnFirstStart = True
        Me.BXtraTabPageKontajnery.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageKontajnery.Size = New System.Drawing.Size(768, 240)
        Me.BXtraTabPageKontajnery.Text = "Kontajnery"
        Me.BXtraTabPageKontajnery.Visibility = True
        '
        'UPanelGridObjekt
        '
        Me.UPanelGridObjekt.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridObjekt.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridObjekt.ChangeColumnsDict = Nothing
        Me.UPanelGridObjekt.DataObjectType = Nothing
        Me.UPanelGridObjekt.DataSource = Nothing
        Me.UPanelGridObjekt.DataTypeCollection = Nothing
        Me.UPanelGridObjekt.DC_Postfix = ""
        Me.UPanelGridObjekt.filteringUIContext = Nothing
        Me.UPanelGridObjekt.FormatColumnsDict = Nothing
        Me.UPanelGridObjekt.GridID = Nothing
        Me.UPanelGridObjekt.GridStatusBar = 0
        Me.UPanelGridObjekt.IsLinqDatasource = False
        Me.UPanelGridObjekt.jePrezeraciMod = False
        Me.UPanelGridObjekt.LinqIFSource = Nothing
        Me.UPanelGridObjekt.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridObjekt.MaSumary = False
        Me.UPanelGridObjekt.Name = "UPanelGridObjekt"
        Me.UPanelGridObjekt.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObjekt.NechcemNacitavatPohlady = False
        Me.UPanelGridObjekt.NechcemSpravuFiltrov = False
        Me.UPanelGridObjekt.NotSaveRestore = False
        Me.UPanelGridObjekt.oAplikaciaData = Nothing
        Me.UPanelGridObjekt.oAplikaciaWin = Nothing
        Me.UPanelGridObjekt.ObdobiePanelu = Nothing
        Me.UPanelGridObjekt.ParentPanel = Nothing
        Me.UPanelGridObjekt.PivotForm = Nothing
        Me.UPanelGridObjekt.PovolDragDropNaPaneli = False
        Me.UPanelGridObjekt.PriamaTlac = False
        Me.UPanelGridObjekt.QuickSearchEnabled = False
        Me.UPanelGridObjekt.RiadkovaEditacia = False
        Me.UPanelGridObjekt.RokVisible = False
        Me.UPanelGridObjekt.SchovavatTooBar = False
        Me.UPanelGridObjekt.SchovavatZalozku = False
        Me.UPanelGridObjekt.Size = New System.Drawing.Size(774, 268)
        Me.UPanelGridObjekt.SpravcaRozlozeni = Nothing
        Me.UPanelGridObjekt.StlpcePostFix = Nothing
        Me.UPanelGridObjekt.StlpcePostFixPivot = Nothing
        Me.UPanelGridObjekt.TabIndex = 4
        Me.UPanelGridObjekt.Uow = Nothing
        Me.UPanelGridObjekt.UseQuickSearch = True
        Me.UPanelGridObjekt.ZakazKopia = False
        Me.UPanelGridObjekt.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 561)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridObjekt
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 278)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BXtraTabControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 283)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(784, 278)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Inverted = True
        Me.SplitterItem1.IsCollapsible = DevExpress.Utils.DefaultBoolean.[True]
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 278)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(784, 5)
        '
        'GridObjektyUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GridObjektyUTZ"
        Me.Text = "Objekty UTZ"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridObjekt As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageDopravne As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageElektricke As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPagePlynove As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageTlakove As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageZdvihacie As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageKontajnery As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
End Class
End Namespace
