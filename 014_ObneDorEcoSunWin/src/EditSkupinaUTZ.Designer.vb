<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSkupinaUTZ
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSkupinaUTZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditSkupinaNazov = New ObneDor.Fw.Win.bMemoEdit()
        Me.UPanelGridCisDefPrehliadkyUTZ = New ObneDor.EcoSun.Win.uPanelGridCisDefPrehliadkyUTZ()
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDruhTlakovehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditSkupinaKod = New ObneDor.Fw.Win.bTextEdit()
        Me.BImageComboBoxEditDruhUtz = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEditSkupinaNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhTlakovehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSkupinaKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhUtz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 367)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(564, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditSkupinaNazov)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridCisDefPrehliadkyUTZ)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhZdvihaciehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhTlakovehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSkupinaKod)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhUtz)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(564, 336)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BMemoEditSkupinaNazov
        '
        Me.BMemoEditSkupinaNazov.Location = New System.Drawing.Point(79, 65)
        Me.BMemoEditSkupinaNazov.MenuManager = Me.BarManagerEdit
        Me.BMemoEditSkupinaNazov.Name = "BMemoEditSkupinaNazov"
        Me.BMemoEditSkupinaNazov.NoUpAndDown = False
        Me.BMemoEditSkupinaNazov.Size = New System.Drawing.Size(480, 61)
        Me.BMemoEditSkupinaNazov.StyleController = Me.BLayoutControl1
        Me.BMemoEditSkupinaNazov.TabIndex = 10
        '
        'UPanelGridCisDefPrehliadkyUTZ
        '
        Me.UPanelGridCisDefPrehliadkyUTZ.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridCisDefPrehliadkyUTZ.ChangeColumnsDict = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.DataObjectType = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.DataSource = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.DataTypeCollection = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.DC_Postfix = ""
        Me.UPanelGridCisDefPrehliadkyUTZ.filteringUIContext = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.FormatColumnsDict = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.GridID = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.GridStatusBar = CType(0, Byte)
        Me.UPanelGridCisDefPrehliadkyUTZ.IsLinqDatasource = False
        Me.UPanelGridCisDefPrehliadkyUTZ.jePrezeraciMod = False
        Me.UPanelGridCisDefPrehliadkyUTZ.LinqIFSource = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.Location = New System.Drawing.Point(5, 136)
        Me.UPanelGridCisDefPrehliadkyUTZ.MaSumary = False
        Me.UPanelGridCisDefPrehliadkyUTZ.Name = "UPanelGridCisDefPrehliadkyUTZ"
        Me.UPanelGridCisDefPrehliadkyUTZ.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.NechcemNacitavatPohlady = False
        Me.UPanelGridCisDefPrehliadkyUTZ.NechcemSpravuFiltrov = False
        Me.UPanelGridCisDefPrehliadkyUTZ.NotSaveRestore = False
        Me.UPanelGridCisDefPrehliadkyUTZ.oAplikaciaData = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.oAplikaciaWin = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.ObdobiePanelu = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.ParentPanel = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.PivotForm = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.PovolDragDropNaPaneli = False
        Me.UPanelGridCisDefPrehliadkyUTZ.PriamaTlac = False
        Me.UPanelGridCisDefPrehliadkyUTZ.QuickSearchEnabled = False
        Me.UPanelGridCisDefPrehliadkyUTZ.RiadkovaEditacia = False
        Me.UPanelGridCisDefPrehliadkyUTZ.RokVisible = False
        Me.UPanelGridCisDefPrehliadkyUTZ.SchovavatTooBar = False
        Me.UPanelGridCisDefPrehliadkyUTZ.SchovavatZalozku = False
        Me.UPanelGridCisDefPrehliadkyUTZ.Size = New System.Drawing.Size(554, 195)
        Me.UPanelGridCisDefPrehliadkyUTZ.TabIndex = 9
        Me.UPanelGridCisDefPrehliadkyUTZ.Uow = Nothing
        Me.UPanelGridCisDefPrehliadkyUTZ.UseQuickSearch = True
        Me.UPanelGridCisDefPrehliadkyUTZ.ZakazKopia = False
        '
        'BImageComboBoxEditDruhZdvihaciehoZariadenia
        '
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.EnterIndex = 0
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.EnterStop = False
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.Location = New System.Drawing.Point(347, 35)
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.Name = "BImageComboBoxEditDruhZdvihaciehoZariadenia"
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.NoUpAndDown = True
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.Size = New System.Drawing.Size(212, 20)
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.TabIndex = 8
        '
        'BImageComboBoxEditDruhTlakovehoZariadenia
        '
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.EnterIndex = 0
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.EnterStop = False
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.Location = New System.Drawing.Point(338, 5)
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.Name = "BImageComboBoxEditDruhTlakovehoZariadenia"
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.NoUpAndDown = True
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.Size = New System.Drawing.Size(221, 20)
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDruhTlakovehoZariadenia.TabIndex = 7
        '
        'BTextEditSkupinaKod
        '
        Me.BTextEditSkupinaKod.EnterIndex = 0
        Me.BTextEditSkupinaKod.EnterStop = False
        Me.BTextEditSkupinaKod.HodnotaAutomatickyPamatat = False
        Me.BTextEditSkupinaKod.Location = New System.Drawing.Point(79, 35)
        Me.BTextEditSkupinaKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditSkupinaKod.Name = "BTextEditSkupinaKod"
        Me.BTextEditSkupinaKod.NoUpAndDown = True
        Me.BTextEditSkupinaKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkupinaKod.Size = New System.Drawing.Size(119, 20)
        Me.BTextEditSkupinaKod.StyleController = Me.BLayoutControl1
        Me.BTextEditSkupinaKod.TabIndex = 5
        '
        'BImageComboBoxEditDruhUtz
        '
        Me.BImageComboBoxEditDruhUtz.EnterIndex = 0
        Me.BImageComboBoxEditDruhUtz.EnterStop = False
        Me.BImageComboBoxEditDruhUtz.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhUtz.Location = New System.Drawing.Point(79, 5)
        Me.BImageComboBoxEditDruhUtz.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhUtz.Name = "BImageComboBoxEditDruhUtz"
        Me.BImageComboBoxEditDruhUtz.NoUpAndDown = True
        Me.BImageComboBoxEditDruhUtz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhUtz.Size = New System.Drawing.Size(119, 20)
        Me.BImageComboBoxEditDruhUtz.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDruhUtz.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(564, 336)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditSkupinaKod
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(203, 30)
        Me.LayoutControlItem2.Text = "Kód skupiny"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BImageComboBoxEditDruhTlakovehoZariadenia
        Me.LayoutControlItem4.Location = New System.Drawing.Point(203, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(361, 30)
        Me.LayoutControlItem4.Text = "Druh tlakového zariadenia"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(125, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BImageComboBoxEditDruhUtz
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(203, 30)
        Me.LayoutControlItem1.Text = "Druh UTZ"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(69, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxEditDruhZdvihaciehoZariadenia
        Me.LayoutControlItem5.Location = New System.Drawing.Point(203, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(361, 30)
        Me.LayoutControlItem5.Text = "Druh zdvíhacieho zariadenia"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(134, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridCisDefPrehliadkyUTZ
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 131)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(564, 205)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BMemoEditSkupinaNazov
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(564, 71)
        Me.LayoutControlItem7.Text = "Názov skupiny"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(69, 13)
        '
        'EditSkupinaUTZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(564, 411)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditSkupinaUTZ"
        Me.Text = "Skupina UTZ"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEditSkupinaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhZdvihaciehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhTlakovehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSkupinaKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhUtz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditDruhUtz As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditSkupinaKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDruhZdvihaciehoZariadenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxEditDruhTlakovehoZariadenia As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridCisDefPrehliadkyUTZ As ObneDor.EcoSun.Win.uPanelGridCisDefPrehliadkyUTZ
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditSkupinaNazov As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
End Class
