Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VyrobaGenerovatPrijemHVCiastocne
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VyrobaGenerovatPrijemHVCiastocne))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditUzavrietVP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.PanelGridPolozky = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridGenerovatPrijemHVCiestocne()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonGenerovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUzavrietVP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.UPanelGridKomponenty = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKartaKomponent()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BTabbedGroupKomponenty = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditUzavrietVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUzavrietVP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroupKomponenty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridKomponenty)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditUzavrietVP)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControlMain.Controls.Add(Me.PanelGridPolozky)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonGenerovat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.LayoutVersion = "2"
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(836, 147, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(781, 497)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        Me.BLayoutControlMain.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckEditUzavrietVP
        '
        Me.BCheckEditUzavrietVP.EnterIndex = 0
        Me.BCheckEditUzavrietVP.EnterStop = False
        Me.BCheckEditUzavrietVP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUzavrietVP.Location = New System.Drawing.Point(211, 463)
        Me.BCheckEditUzavrietVP.Name = "BCheckEditUzavrietVP"
        Me.BCheckEditUzavrietVP.Properties.Caption = "Uzavrieť výrobný príkaz"
        Me.BCheckEditUzavrietVP.Size = New System.Drawing.Size(138, 20)
        Me.BCheckEditUzavrietVP.StyleController = Me.BLayoutControlMain
        Me.BCheckEditUzavrietVP.TabIndex = 8
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(101, 463)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(96, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatum.TabIndex = 7
        '
        'PanelGridPolozky
        '
        Me.PanelGridPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.PanelGridPolozky.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.PanelGridPolozky.ChangeColumnsDict = Nothing
        Me.PanelGridPolozky.DataObjectType = Nothing
        Me.PanelGridPolozky.DataSource = Nothing
        Me.PanelGridPolozky.DataTypeCollection = Nothing
        Me.PanelGridPolozky.DC_Postfix = ""
        Me.PanelGridPolozky.ExportImport = False
        Me.PanelGridPolozky.filteringUIContext = Nothing
        Me.PanelGridPolozky.FormatColumnsDict = Nothing
        Me.PanelGridPolozky.GridID = Nothing
        Me.PanelGridPolozky.GridStatusBar = 0
        Me.PanelGridPolozky.IsLinqDatasource = False
        Me.PanelGridPolozky.jePrezeraciMod = False
        Me.PanelGridPolozky.KontrolovatChybneSumare = False
        Me.PanelGridPolozky.LinqIFSource = Nothing
        Me.PanelGridPolozky.Location = New System.Drawing.Point(12, 12)
        Me.PanelGridPolozky.MaSumary = False
        Me.PanelGridPolozky.NahradnyTypPreTlacak = Nothing
        Me.PanelGridPolozky.Name = "PanelGridPolozky"
        Me.PanelGridPolozky.NazovPracovnehoPrvku = Nothing
        Me.PanelGridPolozky.NechcemNacitavatPohlady = False
        Me.PanelGridPolozky.NechcemSpravuFiltrov = False
        Me.PanelGridPolozky.NedavatMesiacDoTextu = False
        Me.PanelGridPolozky.NotSaveRestore = False
        Me.PanelGridPolozky.oAplikaciaData = Nothing
        Me.PanelGridPolozky.oAplikaciaWin = Nothing
        Me.PanelGridPolozky.ObdobiePanelu = Nothing
        Me.PanelGridPolozky.Oid = ""
        Me.PanelGridPolozky.oStlpceHelper = Nothing
        Me.PanelGridPolozky.ParentPanel = Nothing
        Me.PanelGridPolozky.PivotForm = Nothing
        Me.PanelGridPolozky.PomObjectType = Nothing
        Me.PanelGridPolozky.PovolDragDropNaPaneli = False
        Me.PanelGridPolozky.PriamaTlac = False
        Me.PanelGridPolozky.QuickSearchEnabled = False
        Me.PanelGridPolozky.RiadkovaEditacia = False
        Me.PanelGridPolozky.RokVisible = False
        Me.PanelGridPolozky.SchovavatTooBar = False
        Me.PanelGridPolozky.SchovavatZalozku = False
        Me.PanelGridPolozky.Size = New System.Drawing.Size(757, 249)
        Me.PanelGridPolozky.SpravcaRozlozeni = Nothing
        Me.PanelGridPolozky.StlpcePostFix = Nothing
        Me.PanelGridPolozky.StlpcePostFixPivot = Nothing
        Me.PanelGridPolozky.TabIndex = 6
        Me.PanelGridPolozky.Uow = Nothing
        Me.PanelGridPolozky.UseQuickSearch = True
        Me.PanelGridPolozky.ZakazKopia = False
        Me.PanelGridPolozky.ZobrazitBarNadpis = True
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(605, 463)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(164, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonGenerovat
        '
        Me.BSimpleButtonGenerovat.EnterIndex = 0
        Me.BSimpleButtonGenerovat.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovat.EnterStop = False
        Me.BSimpleButtonGenerovat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGenerovat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenerovat.Location = New System.Drawing.Point(437, 463)
        Me.BSimpleButtonGenerovat.Name = "BSimpleButtonGenerovat"
        Me.BSimpleButtonGenerovat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovat.Size = New System.Drawing.Size(164, 22)
        Me.BSimpleButtonGenerovat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonGenerovat.TabIndex = 4
        Me.BSimpleButtonGenerovat.Text = "Generovať"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.layUzavrietVP, Me.EmptySpaceItem1, Me.SplitterItem1, Me.BTabbedGroupKomponenty})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(781, 497)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(341, 451)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(84, 26)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.BSimpleButtonGenerovat
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(425, 451)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(168, 26)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(593, 451)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(168, 26)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.PanelGridPolozky
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(761, 253)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditDatum
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 451)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(189, 26)
        Me.BLayoutControlItem2.Text = "Dátum dokladov"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(77, 13)
        '
        'layUzavrietVP
        '
        Me.layUzavrietVP.Control = Me.BCheckEditUzavrietVP
        Me.layUzavrietVP.Location = New System.Drawing.Point(199, 451)
        Me.layUzavrietVP.Name = "layUzavrietVP"
        Me.layUzavrietVP.Size = New System.Drawing.Size(142, 26)
        Me.layUzavrietVP.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(189, 451)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'UPanelGridKomponenty
        '
        Me.UPanelGridKomponenty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKomponenty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKomponenty.ChangeColumnsDict = Nothing
        Me.UPanelGridKomponenty.DataObjectType = Nothing
        Me.UPanelGridKomponenty.DataSource = Nothing
        Me.UPanelGridKomponenty.DataTypeCollection = Nothing
        Me.UPanelGridKomponenty.DC_Postfix = ""
        Me.UPanelGridKomponenty.ExportImport = False
        Me.UPanelGridKomponenty.filteringUIContext = Nothing
        Me.UPanelGridKomponenty.FormatColumnsDict = Nothing
        Me.UPanelGridKomponenty.GridID = Nothing
        Me.UPanelGridKomponenty.GridStatusBar = 0
        Me.UPanelGridKomponenty.IsLinqDatasource = False
        Me.UPanelGridKomponenty.jePrezeraciMod = False
        Me.UPanelGridKomponenty.KontrolovatChybneSumare = False
        Me.UPanelGridKomponenty.LinqIFSource = Nothing
        Me.UPanelGridKomponenty.Location = New System.Drawing.Point(24, 310)
        Me.UPanelGridKomponenty.MaSumary = False
        Me.UPanelGridKomponenty.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKomponenty.Name = "UPanelGridKomponenty"
        Me.UPanelGridKomponenty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKomponenty.NechcemNacitavatPohlady = False
        Me.UPanelGridKomponenty.NechcemSpravuFiltrov = False
        Me.UPanelGridKomponenty.NedavatMesiacDoTextu = False
        Me.UPanelGridKomponenty.NotSaveRestore = False
        Me.UPanelGridKomponenty.oAplikaciaData = Nothing
        Me.UPanelGridKomponenty.oAplikaciaWin = Nothing
        Me.UPanelGridKomponenty.ObdobiePanelu = Nothing
        Me.UPanelGridKomponenty.Oid = ""
        Me.UPanelGridKomponenty.oStlpceHelper = Nothing
        Me.UPanelGridKomponenty.ParentPanel = Nothing
        Me.UPanelGridKomponenty.PivotForm = Nothing
        Me.UPanelGridKomponenty.PomObjectType = Nothing
        Me.UPanelGridKomponenty.PovolDragDropNaPaneli = False
        Me.UPanelGridKomponenty.PriamaTlac = False
        Me.UPanelGridKomponenty.QuickSearchEnabled = False
        Me.UPanelGridKomponenty.RiadkovaEditacia = False
        Me.UPanelGridKomponenty.RokVisible = False
        Me.UPanelGridKomponenty.SchovavatTooBar = False
        Me.UPanelGridKomponenty.SchovavatZalozku = False
        Me.UPanelGridKomponenty.Size = New System.Drawing.Size(733, 137)
        Me.UPanelGridKomponenty.SpravcaRozlozeni = Nothing
        Me.UPanelGridKomponenty.StlpcePostFix = Nothing
        Me.UPanelGridKomponenty.StlpcePostFixPivot = Nothing
        Me.UPanelGridKomponenty.TabIndex = 9
        Me.UPanelGridKomponenty.Uow = Nothing
        Me.UPanelGridKomponenty.UseQuickSearch = True
        Me.UPanelGridKomponenty.ZakazKopia = False
        Me.UPanelGridKomponenty.ZobrazitBarNadpis = True
        Me.UPanelGridKomponenty.NaVyrobnomPrikaze = True
        '
        'SplitterItem1
        '
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 253)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(761, 10)
        '
        'BTabbedGroupKomponenty
        '
        Me.BTabbedGroupKomponenty.Location = New System.Drawing.Point(0, 263)
        Me.BTabbedGroupKomponenty.Name = "BTabbedGroupKomponenty"
        Me.BTabbedGroupKomponenty.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroupKomponenty.Size = New System.Drawing.Size(761, 188)
        Me.BTabbedGroupKomponenty.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(737, 141)
        Me.BLayoutControlGroup1.Text = "Použité komponenty pri príjme HV"
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridKomponenty
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(737, 141)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'VyrobaGenerovatPrijemHVCiastocne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(781, 497)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "VyrobaGenerovatPrijemHVCiastocne"
        Me.Text = "Generovanie dokladov - príjem"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditUzavrietVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUzavrietVP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroupKomponenty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As bSimpleButton
    Friend WithEvents BSimpleButtonGenerovat As bSimpleButton
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOK As bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As bLayoutControlItem
    Friend WithEvents PanelGridPolozky As uPanelGridGenerovatPrijemHVCiestocne
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BCheckEditUzavrietVP As bCheckEdit
    Friend WithEvents layUzavrietVP As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UPanelGridKomponenty As uPanelGridKartaKomponent
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BTabbedGroupKomponenty As bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
End Class
End Namespace
