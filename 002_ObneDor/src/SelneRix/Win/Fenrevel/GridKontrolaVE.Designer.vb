Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridKontrolaVE
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bTextEdit()
        Me.BXtraTabControl1 = New ObneDor.Fw.Win.bXtraTabControl()
        Me.BXtraTabPageObrazky = New ObneDor.Fw.Win.bXtraTabPage()
        Me.BCalcEditObjednane = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditEANReadOnly = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonUlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.SimpleButtonCakacka = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonZrus = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton()
        Me.BCalcEditMnozstvo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditEAN = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridKontrolaVE = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKontrolaVE()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemEAN = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemObjednane = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemMnozstvo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemEANPreVyhladavanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPoznamka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BXtraTabControl1.SuspendLayout()
        CType(Me.BCalcEditObjednane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEANReadOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditEAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemEAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemObjednane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemEANPreVyhladavanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BRepositoryItemCalcEdit1
        '
        Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditObjednane)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEANReadOnly)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUlozit)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButtonCakacka)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMnozstvo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditEAN)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridKontrolaVE)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsFocus.EnableAutoTabOrder = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(1306, 532)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCislo.Location = New System.Drawing.Point(274, 435)
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.ReadOnly = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.Size = New System.Drawing.Size(171, 20)
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        Me.BTextEditCislo.TabIndex = 16
        Me.BTextEditCislo.TabStop = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 0
        Me.BTextEditPoznamka.EnterStop = False
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(58, 465)
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(1243, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 15
        Me.BTextEditPoznamka.TabStop = False
        '
        'BXtraTabControl1
        '
        Me.BXtraTabControl1.AllowDrop = True
        Me.BXtraTabControl1.Location = New System.Drawing.Point(1089, 5)
        Me.BXtraTabControl1.Name = "BXtraTabControl1"
        Me.BXtraTabControl1.NoRestoreFromStorage = False
        Me.BXtraTabControl1.SelectedTabPage = Me.BXtraTabPageObrazky
        Me.BXtraTabControl1.Size = New System.Drawing.Size(212, 420)
        Me.BXtraTabControl1.TabIndex = 14
        Me.BXtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.BXtraTabPageObrazky})
        Me.BXtraTabControl1.TabStop = False
        '
        'BXtraTabPageObrazky
        '
        Me.BXtraTabPageObrazky.Name = "BXtraTabPageObrazky"
        Me.BXtraTabPageObrazky.PageVisibleByUser = True
        Me.BXtraTabPageObrazky.PageVisibleOnFirstStart = True
        Me.BXtraTabPageObrazky.RefreshPanelDataOnDeactivate = False
        Me.BXtraTabPageObrazky.Size = New System.Drawing.Size(210, 395)
        Me.BXtraTabPageObrazky.Text = "Obrázky"
        Me.BXtraTabPageObrazky.Visibility = True
        '
        'BCalcEditObjednane
        '
        Me.BCalcEditObjednane.EnterIndex = 0
        Me.BCalcEditObjednane.EnterStop = False
        Me.BCalcEditObjednane.HodnotaAutomatickyPamatat = False
        Me.BCalcEditObjednane.Location = New System.Drawing.Point(924, 435)
        Me.BCalcEditObjednane.Name = "BCalcEditObjednane"
        Me.BCalcEditObjednane.NemenitDisabledColor = False
        Me.BCalcEditObjednane.NezobrazovatKalkulacku = True
        Me.BCalcEditObjednane.NezobrazovatNulu = False
        Me.BCalcEditObjednane.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditObjednane.Properties.ReadOnly = True
        Me.BCalcEditObjednane.Size = New System.Drawing.Size(145, 20)
        Me.BCalcEditObjednane.StyleController = Me.BLayoutControl1
        Me.BCalcEditObjednane.TabIndex = 13
        Me.BCalcEditObjednane.TabStop = False
        Me.BCalcEditObjednane.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditEANReadOnly
        '
        Me.BTextEditEANReadOnly.EnterIndex = 0
        Me.BTextEditEANReadOnly.EnterStop = False
        Me.BTextEditEANReadOnly.HodnotaAutomatickyPamatat = False
        Me.BTextEditEANReadOnly.Location = New System.Drawing.Point(30, 435)
        Me.BTextEditEANReadOnly.Name = "BTextEditEANReadOnly"
        Me.BTextEditEANReadOnly.NoUpAndDown = True
        Me.BTextEditEANReadOnly.Properties.ReadOnly = True
        Me.BTextEditEANReadOnly.ReadOnlyKeepNormalColors = True
        Me.BTextEditEANReadOnly.Size = New System.Drawing.Size(197, 20)
        Me.BTextEditEANReadOnly.StyleController = Me.BLayoutControl1
        Me.BTextEditEANReadOnly.TabIndex = 12
        Me.BTextEditEANReadOnly.TabStop = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(500, 435)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.ReadOnly = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(329, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 11
        Me.BTextEditNazov.TabStop = False
        '
        'BSimpleButtonUlozit
        '
        Me.BSimpleButtonUlozit.EnterIndex = 0
        Me.BSimpleButtonUlozit.EnterMoveNextControl = False
        Me.BSimpleButtonUlozit.EnterStop = False
        Me.BSimpleButtonUlozit.ImageOptions.Image = My.Resources.Resources.Action_Save_Close
        Me.BSimpleButtonUlozit.Location = New System.Drawing.Point(809, 505)
        Me.BSimpleButtonUlozit.Name = "BSimpleButtonUlozit"
        Me.BSimpleButtonUlozit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUlozit.Size = New System.Drawing.Size(160, 22)
        Me.BSimpleButtonUlozit.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonUlozit.TabIndex = 10
        Me.BSimpleButtonUlozit.TabStop = False
        Me.BSimpleButtonUlozit.Text = "Uložiť"
        '
        'SimpleButtonCakacka
        '
        Me.SimpleButtonCakacka.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.SimpleButtonCakacka.Location = New System.Drawing.Point(979, 505)
        Me.SimpleButtonCakacka.Name = "SimpleButtonCakacka"
        Me.SimpleButtonCakacka.Size = New System.Drawing.Size(159, 22)
        Me.SimpleButtonCakacka.StyleController = Me.BLayoutControl1
        Me.SimpleButtonCakacka.TabIndex = 9
        Me.SimpleButtonCakacka.TabStop = False
        Me.SimpleButtonCakacka.Text = "Čakačka"
        '
        'SimpleButtonZrus
        '
        Me.SimpleButtonZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.SimpleButtonZrus.Location = New System.Drawing.Point(1148, 505)
        Me.SimpleButtonZrus.Name = "SimpleButtonZrus"
        Me.SimpleButtonZrus.Size = New System.Drawing.Size(153, 22)
        Me.SimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.SimpleButtonZrus.TabIndex = 8
        Me.SimpleButtonZrus.TabStop = False
        Me.SimpleButtonZrus.Text = "Zruš"
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.ImageOptions.Image = My.Resources.Resources.delivery_add
        Me.SimpleButtonOK.Location = New System.Drawing.Point(636, 505)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(163, 22)
        Me.SimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.SimpleButtonOK.TabIndex = 7
        Me.SimpleButtonOK.TabStop = False
        Me.SimpleButtonOK.Text = "Expedícia"
        '
        'BCalcEditMnozstvo
        '
        Me.BCalcEditMnozstvo.EnterIndex = 2
        Me.BCalcEditMnozstvo.EnterMoveNextControl = True
        Me.BCalcEditMnozstvo.EnterStop = True
        Me.BCalcEditMnozstvo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMnozstvo.Location = New System.Drawing.Point(1165, 435)
        Me.BCalcEditMnozstvo.Name = "BCalcEditMnozstvo"
        Me.BCalcEditMnozstvo.NemenitDisabledColor = False
        Me.BCalcEditMnozstvo.NezobrazovatKalkulacku = True
        Me.BCalcEditMnozstvo.NezobrazovatNulu = False
        Me.BCalcEditMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMnozstvo.Size = New System.Drawing.Size(136, 20)
        Me.BCalcEditMnozstvo.StyleController = Me.BLayoutControl1
        Me.BCalcEditMnozstvo.TabIndex = 6
        Me.BCalcEditMnozstvo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditEAN
        '
        Me.BTextEditEAN.EnterIndex = 1
        Me.BTextEditEAN.EnterMoveNextControl = True
        Me.BTextEditEAN.EnterStop = True
        Me.BTextEditEAN.HodnotaAutomatickyPamatat = False
        Me.BTextEditEAN.Location = New System.Drawing.Point(118, 505)
        Me.BTextEditEAN.Name = "BTextEditEAN"
        Me.BTextEditEAN.NoUpAndDown = True
        Me.BTextEditEAN.ReadOnlyKeepNormalColors = True
        Me.BTextEditEAN.Size = New System.Drawing.Size(410, 20)
        Me.BTextEditEAN.StyleController = Me.BLayoutControl1
        Me.BTextEditEAN.TabIndex = 5
        '
        'UPanelGridKontrolaVE
        '
        Me.UPanelGridKontrolaVE.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKontrolaVE.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKontrolaVE.ChangeColumnsDict = Nothing
        Me.UPanelGridKontrolaVE.DataObjectType = Nothing
        Me.UPanelGridKontrolaVE.DataSource = Nothing
        Me.UPanelGridKontrolaVE.DataTypeCollection = Nothing
        Me.UPanelGridKontrolaVE.DC_Postfix = ""
        Me.UPanelGridKontrolaVE.ExportImport = False
        Me.UPanelGridKontrolaVE.filteringUIContext = Nothing
        Me.UPanelGridKontrolaVE.FormatColumnsDict = Nothing
        Me.UPanelGridKontrolaVE.GridID = Nothing
        Me.UPanelGridKontrolaVE.GridStatusBar = Nothing
        Me.UPanelGridKontrolaVE.IsLinqDatasource = False
        Me.UPanelGridKontrolaVE.jePrezeraciMod = False
        Me.UPanelGridKontrolaVE.LinqIFSource = Nothing
        Me.UPanelGridKontrolaVE.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridKontrolaVE.lrepositoryCalcEdit = Me.BRepositoryItemCalcEdit1
        Me.UPanelGridKontrolaVE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridKontrolaVE.MaSumary = False
        Me.UPanelGridKontrolaVE.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKontrolaVE.Name = "UPanelGridKontrolaVE"
        Me.UPanelGridKontrolaVE.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKontrolaVE.NechcemNacitavatPohlady = False
        Me.UPanelGridKontrolaVE.NechcemSpravuFiltrov = False
        Me.UPanelGridKontrolaVE.NedavatMesiacDoTextu = False
        Me.UPanelGridKontrolaVE.NotSaveRestore = False
        Me.UPanelGridKontrolaVE.oAplikaciaData = Nothing
        Me.UPanelGridKontrolaVE.oAplikaciaWin = Nothing
        Me.UPanelGridKontrolaVE.ObdobiePanelu = Nothing
        Me.UPanelGridKontrolaVE.Oid = ""
        Me.UPanelGridKontrolaVE.oStlpceHelper = Nothing
        Me.UPanelGridKontrolaVE.ParentPanel = Nothing
        Me.UPanelGridKontrolaVE.PivotForm = Nothing
        Me.UPanelGridKontrolaVE.PomObjectType = Nothing
        Me.UPanelGridKontrolaVE.PovolDragDropNaPaneli = False
        Me.UPanelGridKontrolaVE.PriamaTlac = False
        Me.UPanelGridKontrolaVE.QuickSearchEnabled = False
        Me.UPanelGridKontrolaVE.RiadkovaEditacia = False
        Me.UPanelGridKontrolaVE.RokVisible = False
        Me.UPanelGridKontrolaVE.SchovavatTooBar = False
        Me.UPanelGridKontrolaVE.SchovavatZalozku = False
        Me.UPanelGridKontrolaVE.Size = New System.Drawing.Size(1074, 420)
        Me.UPanelGridKontrolaVE.SpravcaRozlozeni = Nothing
        Me.UPanelGridKontrolaVE.StlpcePostFix = Nothing
        Me.UPanelGridKontrolaVE.StlpcePostFixPivot = Nothing
        Me.UPanelGridKontrolaVE.TabIndex = 4
        Me.UPanelGridKontrolaVE.TabStop = False
        Me.UPanelGridKontrolaVE.Uow = Nothing
        Me.UPanelGridKontrolaVE.UseQuickSearch = True
        Me.UPanelGridKontrolaVE.ZakazKopia = False
        Me.UPanelGridKontrolaVE.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.BLayoutControlItemEAN, Me.BLayoutControlItemNazov, Me.BLayoutControlItemObjednane, Me.BLayoutControlItemMnozstvo, Me.BEmptySpaceItem4, Me.BEmptySpaceItem3, Me.BEmptySpaceItem1, Me.BLayoutControlItemEANPreVyhladavanie, Me.BLayoutControlItemOK, Me.BLayoutControlItem3, Me.BLayoutControlItem2, Me.BLayoutControlItem1, Me.BEmptySpaceItem5, Me.BEmptySpaceItem2, Me.BLayoutControlItem4, Me.BLayoutControlItemPoznamka, Me.BLayoutControlItemCislo, Me.BEmptySpaceItem6})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1306, 532)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridKontrolaVE
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1084, 430)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItemEAN
        '
        Me.BLayoutControlItemEAN.Control = Me.BTextEditEANReadOnly
        Me.BLayoutControlItemEAN.Location = New System.Drawing.Point(0, 430)
        Me.BLayoutControlItemEAN.Name = "BLayoutControlItemEAN"
        Me.BLayoutControlItemEAN.Size = New System.Drawing.Size(232, 30)
        Me.BLayoutControlItemEAN.StartNewLine = True
        Me.BLayoutControlItemEAN.Text = "EAN"
        Me.BLayoutControlItemEAN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemEAN.TextSize = New System.Drawing.Size(20, 13)
        Me.BLayoutControlItemEAN.TextToControlDistance = 5
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(460, 430)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(374, 30)
        Me.BLayoutControlItemNazov.Text = "Názov"
        Me.BLayoutControlItemNazov.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(30, 13)
        Me.BLayoutControlItemNazov.TextToControlDistance = 5
        '
        'BLayoutControlItemObjednane
        '
        Me.BLayoutControlItemObjednane.Control = Me.BCalcEditObjednane
        Me.BLayoutControlItemObjednane.Location = New System.Drawing.Point(844, 430)
        Me.BLayoutControlItemObjednane.Name = "BLayoutControlItemObjednane"
        Me.BLayoutControlItemObjednane.Size = New System.Drawing.Size(230, 30)
        Me.BLayoutControlItemObjednane.Text = "Obj. množstvo"
        Me.BLayoutControlItemObjednane.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemObjednane.TextSize = New System.Drawing.Size(70, 13)
        Me.BLayoutControlItemObjednane.TextToControlDistance = 5
        '
        'BLayoutControlItemMnozstvo
        '
        Me.BLayoutControlItemMnozstvo.Control = Me.BCalcEditMnozstvo
        Me.BLayoutControlItemMnozstvo.Location = New System.Drawing.Point(1084, 430)
        Me.BLayoutControlItemMnozstvo.Name = "BLayoutControlItemMnozstvo"
        Me.BLayoutControlItemMnozstvo.Size = New System.Drawing.Size(222, 30)
        Me.BLayoutControlItemMnozstvo.Text = "Množstvo scan"
        Me.BLayoutControlItemMnozstvo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemMnozstvo.TextSize = New System.Drawing.Size(71, 13)
        Me.BLayoutControlItemMnozstvo.TextToControlDistance = 5
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(232, 430)
        Me.BEmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(10, 30)
        Me.BEmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(834, 430)
        Me.BEmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 30)
        Me.BEmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(1074, 430)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 30)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemEANPreVyhladavanie
        '
        Me.BLayoutControlItemEANPreVyhladavanie.Control = Me.BTextEditEAN
        Me.BLayoutControlItemEANPreVyhladavanie.Location = New System.Drawing.Point(0, 500)
        Me.BLayoutControlItemEANPreVyhladavanie.Name = "BLayoutControlItemEANPreVyhladavanie"
        Me.BLayoutControlItemEANPreVyhladavanie.Size = New System.Drawing.Size(533, 32)
        Me.BLayoutControlItemEANPreVyhladavanie.Text = "EAN pre vyhľadávanie"
        Me.BLayoutControlItemEANPreVyhladavanie.TextSize = New System.Drawing.Size(108, 13)
        '
        'BLayoutControlItemOK
        '
        Me.BLayoutControlItemOK.Control = Me.SimpleButtonOK
        Me.BLayoutControlItemOK.Location = New System.Drawing.Point(631, 500)
        Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
        Me.BLayoutControlItemOK.Size = New System.Drawing.Size(173, 32)
        Me.BLayoutControlItemOK.Text = "OK"
        Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOK.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BSimpleButtonUlozit
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(804, 500)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(170, 32)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.SimpleButtonCakacka
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(974, 500)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(169, 32)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.SimpleButtonZrus
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(1143, 500)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(163, 32)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(533, 500)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(98, 32)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 490)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(1306, 10)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BXtraTabControl1
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(1084, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(222, 430)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItemPoznamka
        '
        Me.BLayoutControlItemPoznamka.Control = Me.BTextEditPoznamka
        Me.BLayoutControlItemPoznamka.Location = New System.Drawing.Point(0, 460)
        Me.BLayoutControlItemPoznamka.Name = "BLayoutControlItemPoznamka"
        Me.BLayoutControlItemPoznamka.Size = New System.Drawing.Size(1306, 30)
        Me.BLayoutControlItemPoznamka.Text = "Poznámka"
        Me.BLayoutControlItemPoznamka.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPoznamka.TextSize = New System.Drawing.Size(48, 13)
        Me.BLayoutControlItemPoznamka.TextToControlDistance = 5
        '
        'BLayoutControlItemCislo
        '
        Me.BLayoutControlItemCislo.Control = Me.BTextEditCislo
        Me.BLayoutControlItemCislo.Location = New System.Drawing.Point(242, 430)
        Me.BLayoutControlItemCislo.Name = "BLayoutControlItemCislo"
        Me.BLayoutControlItemCislo.Size = New System.Drawing.Size(208, 30)
        Me.BLayoutControlItemCislo.Text = "Číslo"
        Me.BLayoutControlItemCislo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemCislo.TextSize = New System.Drawing.Size(22, 13)
        Me.BLayoutControlItemCislo.TextToControlDistance = 5
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(450, 430)
        Me.BEmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(10, 30)
        Me.BEmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'GridKontrolaVE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1306, 532)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridKontrolaVE"
        Me.Text = "Kontrola dodacích listov"
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BXtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BXtraTabControl1.ResumeLayout(False)
        CType(Me.BCalcEditObjednane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEANReadOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditEAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemEAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemObjednane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemEANPreVyhladavanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents UPanelGridKontrolaVE As ObneDor.EcoSun.Win.Fenrevel.uPanelGridKontrolaVE
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMnozstvo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditEAN As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemEANPreVyhladavanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemMnozstvo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRepositoryItemCalcEdit1 As ObneDor.Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BLayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleButtonCakacka As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonZrus As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonUlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditEANReadOnly As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemEAN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditObjednane As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemObjednane As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BXtraTabControl1 As ObneDor.Fw.Win.bXtraTabControl
    Friend WithEvents BXtraTabPageObrazky As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
