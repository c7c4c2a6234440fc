Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditRozvozy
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
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabel1Info = New ObneDor.Fw.Win.bLabel()
        Me.BSimpleButtonNovyRozvoz = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridTrasa = New ObneDor.Fw.Win.uPanelGrid()
        Me.BSimpleButtonUloz = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditDatDokl = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditAdresaDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloDokladu = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonPridel = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelMapaBing1 = New ObneDor.Fw.Win.uPanelMapaAzure()
        Me.UPanelGridRozvozy1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridRozvozy()
        Me.BTextEditHmotDokl = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditObjDokl = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditOdberatel = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup7 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpMapa = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.grpTrasa = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.TabbedControlGroup2 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimer1 = New ObneDor.Fw.Win.bTimer()
        Me.grpDoklady = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.UPanelGridDoklady = New ObneDor.Fw.Win.uPanelGrid()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditDatDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatDokl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresaDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHmotDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOdberatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpTrasa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridDoklady)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1Info)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonNovyRozvoz)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTrasa)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUloz)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDatDokl)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAdresaDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPridel)
        Me.BLayoutControl1.Controls.Add(Me.UPanelMapaBing1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridRozvozy1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHmotDokl)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjDokl)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOdberatel)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(841, 308, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(866, 579)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.Location = New System.Drawing.Point(509, 59)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(51, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 25
        Me.BSimpleButton2.Text = "Mapa"
        '
        'BLabel1Info
        '
        Me.BLabel1Info.Location = New System.Drawing.Point(281, 91)
        Me.BLabel1Info.Name = "BLabel1Info"
        Me.BLabel1Info.Size = New System.Drawing.Size(476, 22)
        Me.BLabel1Info.TabIndex = 24
        Me.BLabel1Info.Text = "."
        Me.BLabel1Info.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BSimpleButtonNovyRozvoz
        '
        Me.BSimpleButtonNovyRozvoz.EnterIndex = 0
        Me.BSimpleButtonNovyRozvoz.EnterMoveNextControl = False
        Me.BSimpleButtonNovyRozvoz.EnterStop = False
        Me.BSimpleButtonNovyRozvoz.ImageOptions.Image = My.Resources.Resources.delivery_new
        Me.BSimpleButtonNovyRozvoz.Location = New System.Drawing.Point(147, 91)
        Me.BSimpleButtonNovyRozvoz.Name = "BSimpleButtonNovyRozvoz"
        Me.BSimpleButtonNovyRozvoz.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNovyRozvoz.Size = New System.Drawing.Size(124, 22)
        Me.BSimpleButtonNovyRozvoz.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonNovyRozvoz.TabIndex = 23
        Me.BSimpleButtonNovyRozvoz.Text = "Nový rozvoz pre DL"
        '
        'UPanelGridTrasa
        '
        Me.UPanelGridTrasa.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTrasa.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridTrasa.ChangeColumnsDict = Nothing
        Me.UPanelGridTrasa.DataObjectType = Nothing
        Me.UPanelGridTrasa.DataSource = Nothing
        Me.UPanelGridTrasa.DataTypeCollection = Nothing
        Me.UPanelGridTrasa.DC_Postfix = ""
        Me.UPanelGridTrasa.ExportImport = False
        Me.UPanelGridTrasa.filteringUIContext = Nothing
        Me.UPanelGridTrasa.FormatColumnsDict = Nothing
        Me.UPanelGridTrasa.GridID = Nothing
        Me.UPanelGridTrasa.GridStatusBar = Global.ObneDor.Fw.Win.eGridStatusBar.Hidden
        Me.UPanelGridTrasa.IsLinqDatasource = False
        Me.UPanelGridTrasa.jePrezeraciMod = False
        Me.UPanelGridTrasa.KontrolovatChybneSumare = False
        Me.UPanelGridTrasa.LinqIFSource = Nothing
        Me.UPanelGridTrasa.Location = New System.Drawing.Point(7, 312)
        Me.UPanelGridTrasa.MaSumary = False
        Me.UPanelGridTrasa.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridTrasa.Name = "UPanelGridTrasa"
        Me.UPanelGridTrasa.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTrasa.NechcemNacitavatPohlady = False
        Me.UPanelGridTrasa.NechcemSpravuFiltrov = False
        Me.UPanelGridTrasa.NedavatMesiacDoTextu = False
        Me.UPanelGridTrasa.NotSaveRestore = False
        Me.UPanelGridTrasa.oAplikaciaData = Nothing
        Me.UPanelGridTrasa.oAplikaciaWin = Nothing
        Me.UPanelGridTrasa.ObdobiePanelu = Nothing
        Me.UPanelGridTrasa.Oid = ""
        Me.UPanelGridTrasa.oStlpceHelper = Nothing
        Me.UPanelGridTrasa.ParentPanel = Nothing
        Me.UPanelGridTrasa.PivotForm = Nothing
        Me.UPanelGridTrasa.PomObjectType = Nothing
        Me.UPanelGridTrasa.PovolDragDropNaPaneli = False
        Me.UPanelGridTrasa.PriamaTlac = False
        Me.UPanelGridTrasa.QuickSearchEnabled = False
        Me.UPanelGridTrasa.RiadkovaEditacia = False
        Me.UPanelGridTrasa.RokVisible = False
        Me.UPanelGridTrasa.SchovavatTooBar = False
        Me.UPanelGridTrasa.SchovavatZalozku = False
        Me.UPanelGridTrasa.Size = New System.Drawing.Size(852, 260)
        Me.UPanelGridTrasa.SpravcaRozlozeni = Nothing
        Me.UPanelGridTrasa.StlpcePostFix = Nothing
        Me.UPanelGridTrasa.StlpcePostFixPivot = Nothing
        Me.UPanelGridTrasa.TabIndex = 22
        Me.UPanelGridTrasa.Uow = Nothing
        Me.UPanelGridTrasa.UseQuickSearch = True
        Me.UPanelGridTrasa.ZakazKopia = False
        Me.UPanelGridTrasa.ZobrazitBarNadpis = True
        '
        'BSimpleButtonUloz
        '
        Me.BSimpleButtonUloz.EnterIndex = 0
        Me.BSimpleButtonUloz.EnterMoveNextControl = False
        Me.BSimpleButtonUloz.EnterStop = False
        Me.BSimpleButtonUloz.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonUloz.Location = New System.Drawing.Point(767, 91)
        Me.BSimpleButtonUloz.Name = "BSimpleButtonUloz"
        Me.BSimpleButtonUloz.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUloz.Size = New System.Drawing.Size(91, 22)
        Me.BSimpleButtonUloz.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonUloz.TabIndex = 13
        Me.BSimpleButtonUloz.Text = "Koniec"
        '
        'BTextEditDatDokl
        '
        Me.BTextEditDatDokl.EditValue = New Date(2015, 9, 14, 0, 0, 0, 0)
        Me.BTextEditDatDokl.EnterIndex = 0
        Me.BTextEditDatDokl.EnterStop = False
        Me.BTextEditDatDokl.HodnotaAutomatickyPamatat = False
        Me.BTextEditDatDokl.Location = New System.Drawing.Point(47, 29)
        Me.BTextEditDatDokl.Name = "BTextEditDatDokl"
        Me.BTextEditDatDokl.NoUpAndDown = True
        Me.BTextEditDatDokl.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BTextEditDatDokl.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BTextEditDatDokl.Properties.ReadOnly = True
        Me.BTextEditDatDokl.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BTextEditDatDokl.Size = New System.Drawing.Size(75, 20)
        Me.BTextEditDatDokl.StyleController = Me.BLayoutControl1
        Me.BTextEditDatDokl.TabIndex = 10
        '
        'BTextEditAdresaDokladu
        '
        Me.BTextEditAdresaDokladu.EnterIndex = 0
        Me.BTextEditAdresaDokladu.EnterStop = False
        Me.BTextEditAdresaDokladu.HodnotaAutomatickyPamatat = False
        Me.BTextEditAdresaDokladu.Location = New System.Drawing.Point(47, 59)
        Me.BTextEditAdresaDokladu.Name = "BTextEditAdresaDokladu"
        Me.BTextEditAdresaDokladu.NoUpAndDown = True
        Me.BTextEditAdresaDokladu.Properties.ReadOnly = True
        Me.BTextEditAdresaDokladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresaDokladu.Size = New System.Drawing.Size(387, 20)
        Me.BTextEditAdresaDokladu.StyleController = Me.BLayoutControl1
        Me.BTextEditAdresaDokladu.TabIndex = 9
        '
        'BTextEditCisloDokladu
        '
        Me.BTextEditCisloDokladu.EnterIndex = 0
        Me.BTextEditCisloDokladu.EnterStop = False
        Me.BTextEditCisloDokladu.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloDokladu.Location = New System.Drawing.Point(174, 29)
        Me.BTextEditCisloDokladu.Name = "BTextEditCisloDokladu"
        Me.BTextEditCisloDokladu.NoUpAndDown = True
        Me.BTextEditCisloDokladu.Properties.ReadOnly = True
        Me.BTextEditCisloDokladu.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloDokladu.Size = New System.Drawing.Size(75, 20)
        Me.BTextEditCisloDokladu.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloDokladu.TabIndex = 8
        '
        'BSimpleButtonPridel
        '
        Me.BSimpleButtonPridel.EnterIndex = 0
        Me.BSimpleButtonPridel.EnterMoveNextControl = False
        Me.BSimpleButtonPridel.EnterStop = False
        Me.BSimpleButtonPridel.ImageOptions.Image = My.Resources.Resources.delivery_add
        Me.BSimpleButtonPridel.Location = New System.Drawing.Point(8, 91)
        Me.BSimpleButtonPridel.Name = "BSimpleButtonPridel"
        Me.BSimpleButtonPridel.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPridel.Size = New System.Drawing.Size(129, 22)
        Me.BSimpleButtonPridel.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPridel.TabIndex = 6
        Me.BSimpleButtonPridel.Text = "Priradiť DL k rozvozu"
        '
        'UPanelMapaBing1
        '
        Me.UPanelMapaBing1.Location = New System.Drawing.Point(7, 312)
        Me.UPanelMapaBing1.MapaTyp = Global.ObneDor.Fw.Base.eTypMapa.MapaTak
        Me.UPanelMapaBing1.Name = "UPanelMapaBing1"
        Me.UPanelMapaBing1.NazovPracovnehoPrvku = Nothing
        Me.UPanelMapaBing1.oAplikaciaData = Nothing
        Me.UPanelMapaBing1.oAplikaciaWin = Nothing
        Me.UPanelMapaBing1.ReadOnly = False
        Me.UPanelMapaBing1.ReadOnlyPushPins = True
        Me.UPanelMapaBing1.Size = New System.Drawing.Size(852, 260)
        Me.UPanelMapaBing1.TabIndex = 5
        Me.UPanelMapaBing1.TrasaDatumCasZaciatok = New Date(2015, 9, 14, 15, 16, 49, 153)
        Me.UPanelMapaBing1.VypnutyZoomFitRefresh = True
        Me.UPanelMapaBing1.VypocetDopravaTyp = Global.ObneDor.Fw.Base.eTypVypocetDoprava.Preddef
        Me.UPanelMapaBing1.VypocetOptimalizaciaTyp = Global.ObneDor.Fw.Base.eTypVypocetOptimalizacia.Preddef
        Me.UPanelMapaBing1.ZobrazitPlanovanieTrasy = True
        '
        'UPanelGridRozvozy1
        '
        Me.UPanelGridRozvozy1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRozvozy1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRozvozy1.ChangeColumnsDict = Nothing
        Me.UPanelGridRozvozy1.DataObjectType = Nothing
        Me.UPanelGridRozvozy1.DataSource = Nothing
        Me.UPanelGridRozvozy1.DataTypeCollection = Nothing
        Me.UPanelGridRozvozy1.DC_Postfix = "Rozvozy"
        Me.UPanelGridRozvozy1.ExportImport = False
        Me.UPanelGridRozvozy1.filteringUIContext = Nothing
        Me.UPanelGridRozvozy1.FormatColumnsDict = Nothing
        Me.UPanelGridRozvozy1.GridID = Nothing
        Me.UPanelGridRozvozy1.GridStatusBar = Global.ObneDor.Fw.Win.eGridStatusBar.Hidden
        Me.UPanelGridRozvozy1.IsLinqDatasource = False
        Me.UPanelGridRozvozy1.jePrezeraciMod = False
        Me.UPanelGridRozvozy1.KontrolovatChybneSumare = False
        Me.UPanelGridRozvozy1.LinqIFSource = Nothing
        Me.UPanelGridRozvozy1.Location = New System.Drawing.Point(7, 154)
        Me.UPanelGridRozvozy1.MaSumary = False
        Me.UPanelGridRozvozy1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRozvozy1.Name = "UPanelGridRozvozy1"
        Me.UPanelGridRozvozy1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRozvozy1.NechcemNacitavatPohlady = False
        Me.UPanelGridRozvozy1.NechcemSpravuFiltrov = False
        Me.UPanelGridRozvozy1.NedavatMesiacDoTextu = False
        Me.UPanelGridRozvozy1.NotSaveRestore = False
        Me.UPanelGridRozvozy1.oAplikaciaData = Nothing
        Me.UPanelGridRozvozy1.oAplikaciaWin = Nothing
        Me.UPanelGridRozvozy1.ObdobiePanelu = Nothing
        Me.UPanelGridRozvozy1.Oid = ""
        Me.UPanelGridRozvozy1.oStlpceHelper = Nothing
        Me.UPanelGridRozvozy1.ParentPanel = Nothing
        Me.UPanelGridRozvozy1.PivotForm = Nothing
        Me.UPanelGridRozvozy1.PomObjectType = Nothing
        Me.UPanelGridRozvozy1.PovolDragDropNaPaneli = False
        Me.UPanelGridRozvozy1.PriamaTlac = False
        Me.UPanelGridRozvozy1.QuickSearchEnabled = False
        Me.UPanelGridRozvozy1.RiadkovaEditacia = False
        Me.UPanelGridRozvozy1.RokVisible = False
        Me.UPanelGridRozvozy1.SchovavatTooBar = False
        Me.UPanelGridRozvozy1.SchovavatZalozku = False
        Me.UPanelGridRozvozy1.Size = New System.Drawing.Size(852, 111)
        Me.UPanelGridRozvozy1.SpravcaRozlozeni = Nothing
        Me.UPanelGridRozvozy1.StlpcePostFix = Nothing
        Me.UPanelGridRozvozy1.StlpcePostFixPivot = Nothing
        Me.UPanelGridRozvozy1.TabIndex = 4
        Me.UPanelGridRozvozy1.Uow = Nothing
        Me.UPanelGridRozvozy1.UseQuickSearch = True
        Me.UPanelGridRozvozy1.ZakazKopia = False
        Me.UPanelGridRozvozy1.ZobrazitBarNadpis = True
        '
        'BTextEditHmotDokl
        '
        Me.BTextEditHmotDokl.EnterIndex = 0
        Me.BTextEditHmotDokl.EnterMoveNextControl = True
        Me.BTextEditHmotDokl.EnterStop = False
        Me.BTextEditHmotDokl.HodnotaAutomatickyPamatat = False
        Me.BTextEditHmotDokl.Location = New System.Drawing.Point(331, 29)
        Me.BTextEditHmotDokl.Name = "BTextEditHmotDokl"
        Me.BTextEditHmotDokl.NoUpAndDown = True
        Me.BTextEditHmotDokl.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditHmotDokl.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHmotDokl.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHmotDokl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHmotDokl.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditHmotDokl.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditHmotDokl.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditHmotDokl.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHmotDokl.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditHmotDokl.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHmotDokl.Properties.Mask.EditMask = "n0"
        Me.BTextEditHmotDokl.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditHmotDokl.Properties.ReadOnly = True
        Me.BTextEditHmotDokl.ReadOnlyKeepNormalColors = True
        Me.BTextEditHmotDokl.Size = New System.Drawing.Size(61, 20)
        Me.BTextEditHmotDokl.StyleController = Me.BLayoutControl1
        Me.BTextEditHmotDokl.TabIndex = 20
        Me.BTextEditHmotDokl.ToolTip = "Úžitková hmotnosť v tonách"
        '
        'BTextEditObjDokl
        '
        Me.BTextEditObjDokl.EnterIndex = 0
        Me.BTextEditObjDokl.EnterMoveNextControl = True
        Me.BTextEditObjDokl.EnterStop = False
        Me.BTextEditObjDokl.HodnotaAutomatickyPamatat = False
        Me.BTextEditObjDokl.Location = New System.Drawing.Point(463, 29)
        Me.BTextEditObjDokl.Name = "BTextEditObjDokl"
        Me.BTextEditObjDokl.NoUpAndDown = True
        Me.BTextEditObjDokl.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditObjDokl.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjDokl.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditObjDokl.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObjDokl.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditObjDokl.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditObjDokl.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditObjDokl.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditObjDokl.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditObjDokl.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditObjDokl.Properties.Mask.EditMask = "n0"
        Me.BTextEditObjDokl.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditObjDokl.Properties.ReadOnly = True
        Me.BTextEditObjDokl.ReadOnlyKeepNormalColors = True
        Me.BTextEditObjDokl.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditObjDokl.StyleController = Me.BLayoutControl1
        Me.BTextEditObjDokl.TabIndex = 20
        Me.BTextEditObjDokl.ToolTip = "Úložný objem v m3"
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.Location = New System.Drawing.Point(444, 59)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(55, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 13
        Me.BSimpleButton1.Text = "Adresa"
        '
        'BTextEditOdberatel
        '
        Me.BTextEditOdberatel.EnterIndex = 0
        Me.BTextEditOdberatel.EnterStop = False
        Me.BTextEditOdberatel.HodnotaAutomatickyPamatat = False
        Me.BTextEditOdberatel.Location = New System.Drawing.Point(626, 59)
        Me.BTextEditOdberatel.Name = "BTextEditOdberatel"
        Me.BTextEditOdberatel.NoUpAndDown = True
        Me.BTextEditOdberatel.Properties.ReadOnly = True
        Me.BTextEditOdberatel.ReadOnlyKeepNormalColors = True
        Me.BTextEditOdberatel.Size = New System.Drawing.Size(232, 20)
        Me.BTextEditOdberatel.StyleController = Me.BLayoutControl1
        Me.BTextEditOdberatel.TabIndex = 9
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup7, Me.TabbedControlGroup1, Me.SplitterItem2, Me.TabbedControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(866, 579)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImageOptions.Image = My.Resources.Resources.vedl
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem15, Me.LayoutControlItem17, Me.EmptySpaceItem7, Me.LayoutControlItem13, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem11, Me.LayoutControlItem10})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(866, 121)
        Me.LayoutControlGroup7.Text = "Dodací list"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditDatDokl
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(124, 30)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(124, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(124, 30)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "Dátum"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditAdresaDokladu
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(436, 32)
        Me.LayoutControlItem6.Text = "Adresa"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditCisloDokladu
        Me.LayoutControlItem5.Location = New System.Drawing.Point(124, 0)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(127, 30)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(127, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(127, 30)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = "Číslo DL"
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(37, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditHmotDokl
        Me.LayoutControlItem15.CustomizationFormText = "Stav tachometra"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(251, 0)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(143, 30)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(143, 30)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(143, 30)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.Text = "Hmotnosť (kg)"
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem15.TextToControlDistance = 3
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditObjDokl
        Me.LayoutControlItem17.CustomizationFormText = "Stav tachometra"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(394, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(121, 30)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(121, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(121, 30)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.Text = "Objem (m3)"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(515, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(345, 30)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButton1
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(436, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(65, 32)
        Me.LayoutControlItem13.Text = "LayoutControlItem10"
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditOdberatel
        Me.LayoutControlItem4.CustomizationFormText = "Adresa kam"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(562, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(298, 32)
        Me.LayoutControlItem4.Text = "Odberateľ"
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(51, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonPridel
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(139, 32)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonNovyRozvoz
        Me.LayoutControlItem8.Location = New System.Drawing.Point(139, 62)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(134, 32)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLabel1Info
        Me.LayoutControlItem9.Location = New System.Drawing.Point(273, 62)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(486, 32)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButton2
        Me.LayoutControlItem11.Location = New System.Drawing.Point(501, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(61, 32)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButtonUloz
        Me.LayoutControlItem10.Location = New System.Drawing.Point(759, 62)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(101, 32)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(101, 32)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(101, 32)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 282)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.grpMapa
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(866, 297)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpMapa, Me.grpTrasa, Me.grpDoklady})
        '
        'grpMapa
        '
        Me.grpMapa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.grpMapa.Location = New System.Drawing.Point(0, 0)
        Me.grpMapa.Name = "grpMapa"
        Me.grpMapa.OptionsItemText.TextToControlDistance = 5
        Me.grpMapa.Size = New System.Drawing.Size(862, 270)
        Me.grpMapa.Text = "Mapa"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelMapaBing1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(862, 270)
        Me.LayoutControlItem2.TextVisible = False
        '
        'grpTrasa
        '
        Me.grpTrasa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.grpTrasa.Location = New System.Drawing.Point(0, 0)
        Me.grpTrasa.Name = "grpTrasa"
        Me.grpTrasa.OptionsItemText.TextToControlDistance = 5
        Me.grpTrasa.Size = New System.Drawing.Size(862, 270)
        Me.grpTrasa.Text = "Trasa"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.UPanelGridTrasa
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(862, 270)
        Me.LayoutControlItem14.TextVisible = False
        '
        'SplitterItem2
        '
        Me.SplitterItem2.Location = New System.Drawing.Point(0, 272)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(866, 10)
        '
        'TabbedControlGroup2
        '
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 121)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(866, 151)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CaptionImageOptions.Image = My.Resources.Resources.delivery_location
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(862, 121)
        Me.LayoutControlGroup2.Text = "Aktuálne rozvozy"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridRozvozy1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(11, 11)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(862, 121)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Aktuálne rozvozy"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.LayoutControlItem1.TextVisible = False
        '
        'BTimer1
        '
        Me.BTimer1.Interval = 1000
        '
        'grpDoklady
        '
        Me.grpDoklady.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.grpDoklady.Location = New System.Drawing.Point(0, 0)
        Me.grpDoklady.Name = "grpDoklady"
        Me.grpDoklady.Size = New System.Drawing.Size(862, 270)
        Me.grpDoklady.Text = "Dodacie listy"
        '
        'UPanelGridDoklady
        '
        Me.UPanelGridDoklady.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDoklady.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDoklady.ChangeColumnsDict = Nothing
        Me.UPanelGridDoklady.DataObjectType = Nothing
        Me.UPanelGridDoklady.DataSource = Nothing
        Me.UPanelGridDoklady.DataTypeCollection = Nothing
        Me.UPanelGridDoklady.DC_Postfix = ""
        Me.UPanelGridDoklady.ExportImport = False
        Me.UPanelGridDoklady.filteringUIContext = Nothing
        Me.UPanelGridDoklady.FormatColumnsDict = Nothing
        Me.UPanelGridDoklady.GridID = Nothing
        Me.UPanelGridDoklady.GridStatusBar = Global.ObneDor.Fw.Win.eGridStatusBar.Hidden
        Me.UPanelGridDoklady.IsLinqDatasource = False
        Me.UPanelGridDoklady.jePrezeraciMod = False
        Me.UPanelGridDoklady.KontrolovatChybneSumare = False
        Me.UPanelGridDoklady.LinqIFSource = Nothing
        Me.UPanelGridDoklady.Location = New System.Drawing.Point(7, 312)
        Me.UPanelGridDoklady.MaSumary = False
        Me.UPanelGridDoklady.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDoklady.Name = "UPanelGridDoklady"
        Me.UPanelGridDoklady.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDoklady.NechcemNacitavatPohlady = False
        Me.UPanelGridDoklady.NechcemSpravuFiltrov = False
        Me.UPanelGridDoklady.NedavatMesiacDoTextu = False
        Me.UPanelGridDoklady.NotSaveRestore = False
        Me.UPanelGridDoklady.oAplikaciaData = Nothing
        Me.UPanelGridDoklady.oAplikaciaWin = Nothing
        Me.UPanelGridDoklady.ObdobiePanelu = Nothing
        Me.UPanelGridDoklady.Oid = ""
        Me.UPanelGridDoklady.oStlpceHelper = Nothing
        Me.UPanelGridDoklady.ParentPanel = Nothing
        Me.UPanelGridDoklady.PivotForm = Nothing
        Me.UPanelGridDoklady.PomObjectType = Nothing
        Me.UPanelGridDoklady.PovolDragDropNaPaneli = False
        Me.UPanelGridDoklady.PriamaTlac = False
        Me.UPanelGridDoklady.QuickSearchEnabled = False
        Me.UPanelGridDoklady.RiadkovaEditacia = False
        Me.UPanelGridDoklady.RokVisible = False
        Me.UPanelGridDoklady.SchovavatTooBar = False
        Me.UPanelGridDoklady.SchovavatZalozku = False
        Me.UPanelGridDoklady.Size = New System.Drawing.Size(852, 260)
        Me.UPanelGridDoklady.SpravcaRozlozeni = Nothing
        Me.UPanelGridDoklady.StlpcePostFix = Nothing
        Me.UPanelGridDoklady.StlpcePostFixPivot = Nothing
        Me.UPanelGridDoklady.TabIndex = 26
        Me.UPanelGridDoklady.Uow = Nothing
        Me.UPanelGridDoklady.UseQuickSearch = True
        Me.UPanelGridDoklady.ZakazKopia = False
        Me.UPanelGridDoklady.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridDoklady
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(862, 270)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EditRozvozy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(866, 579)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditRozvozy"
        Me.Text = "Rozvozy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditDatDokl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresaDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHmotDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOdberatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpTrasa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BTextEditDatDokl As Fw.Win.bDateEdit
    Friend WithEvents BTextEditAdresaDokladu As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloDokladu As Fw.Win.bTextEdit
    Friend WithEvents BSimpleButtonPridel As Fw.Win.bSimpleButton
    Friend WithEvents UPanelMapaBing1 As Fw.Win.uPanelMapaAzure
    Friend WithEvents UPanelGridRozvozy1 As uPanelGridRozvozy
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonUloz As Fw.Win.bSimpleButton
    Friend WithEvents BTimer1 As Fw.Win.bTimer
    Friend WithEvents BTextEditHmotDokl As Fw.Win.bTextEdit
    Friend WithEvents BTextEditObjDokl As Fw.Win.bTextEdit
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents UPanelGridTrasa As Fw.Win.uPanelGrid
    Friend WithEvents BTextEditOdberatel As Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents grpMapa As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents grpTrasa As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As Fw.Win.bSplitterItem
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonNovyRozvoz As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel1Info As Fw.Win.bLabel
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents grpDoklady As Fw.Win.bLayoutControlGroup
    Friend WithEvents UPanelGridDoklady As Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
End Class
End Namespace
