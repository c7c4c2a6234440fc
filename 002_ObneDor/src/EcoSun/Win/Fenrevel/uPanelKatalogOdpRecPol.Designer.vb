Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKatalogOdpRecPol
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.BLayoutControlKatalogOdpadRecyklPopl = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridObalovyMaterialKatalog1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridObalovyMaterialKatalog()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditPlastObal = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPapierObal = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditrecyklfond = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BCheckEditPriznak1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditDrevenyObal = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKovovyObal = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSklanenyObal = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditElektroodpad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEdit1 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemPriznak1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlKatalogOdpadRecyklPopl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlKatalogOdpadRecyklPopl.SuspendLayout()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPlastObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPapierObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditrecyklfond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDrevenyObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKovovyObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSklanenyObal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditElektroodpad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPriznak1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlKatalogOdpadRecyklPopl
        '
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.UPanelGridObalovyMaterialKatalog1)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BMemoEdit1)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BTextEditPlastObal)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BTextEditPapierObal)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BLookUpEditrecyklfond)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BCheckEditPriznak1)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BCalcEditDrevenyObal)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BCalcEditKovovyObal)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BCalcEditSklanenyObal)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BCalcEditElektroodpad)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Controls.Add(Me.BCalcEdit1)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlKatalogOdpadRecyklPopl.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPriznak1})
        Me.BLayoutControlKatalogOdpadRecyklPopl.LayoutVersion = "1"
        Me.BLayoutControlKatalogOdpadRecyklPopl.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlKatalogOdpadRecyklPopl.Name = "BLayoutControlKatalogOdpadRecyklPopl"
        Me.BLayoutControlKatalogOdpadRecyklPopl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(862, 427, 504, 436)
        Me.BLayoutControlKatalogOdpadRecyklPopl.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlKatalogOdpadRecyklPopl.Root = Me.LayoutControlGroup1
        Me.BLayoutControlKatalogOdpadRecyklPopl.Size = New System.Drawing.Size(799, 478)
        Me.BLayoutControlKatalogOdpadRecyklPopl.TabIndex = 0
        Me.BLayoutControlKatalogOdpadRecyklPopl.Text = "BLayoutControl1"
        '
        'UPanelGridObalovyMaterialKatalog1
        '
        Me.UPanelGridObalovyMaterialKatalog1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridObalovyMaterialKatalog1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridObalovyMaterialKatalog1.ChangeColumnsDict = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.DataObjectType = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.DataSource = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.DataTypeCollection = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.DC_Postfix = ""
        Me.UPanelGridObalovyMaterialKatalog1.ExportImport = False
        Me.UPanelGridObalovyMaterialKatalog1.filteringUIContext = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.FormatColumnsDict = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.GridID = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridObalovyMaterialKatalog1.IsLinqDatasource = False
        Me.UPanelGridObalovyMaterialKatalog1.jePrezeraciMod = False
        Me.UPanelGridObalovyMaterialKatalog1.LinqIFSource = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.Location = New System.Drawing.Point(24, 243)
        Me.UPanelGridObalovyMaterialKatalog1.MaSumary = False
        Me.UPanelGridObalovyMaterialKatalog1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.Name = "UPanelGridObalovyMaterialKatalog1"
        Me.UPanelGridObalovyMaterialKatalog1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.NechcemNacitavatPohlady = False
        Me.UPanelGridObalovyMaterialKatalog1.NechcemSpravuFiltrov = False
        Me.UPanelGridObalovyMaterialKatalog1.NedavatMesiacDoTextu = False
        Me.UPanelGridObalovyMaterialKatalog1.NotSaveRestore = False
        Me.UPanelGridObalovyMaterialKatalog1.oAplikaciaData = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.oAplikaciaWin = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.ObdobiePanelu = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.Oid = ""
        Me.UPanelGridObalovyMaterialKatalog1.oStlpceHelper = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.ParentPanel = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.PivotForm = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.PomObjectType = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.PovolDragDropNaPaneli = False
        Me.UPanelGridObalovyMaterialKatalog1.PriamaTlac = False
        Me.UPanelGridObalovyMaterialKatalog1.QuickSearchEnabled = False
        Me.UPanelGridObalovyMaterialKatalog1.RiadkovaEditacia = False
        Me.UPanelGridObalovyMaterialKatalog1.RokVisible = False
        Me.UPanelGridObalovyMaterialKatalog1.SchovavatTooBar = False
        Me.UPanelGridObalovyMaterialKatalog1.SchovavatZalozku = False
        Me.UPanelGridObalovyMaterialKatalog1.Size = New System.Drawing.Size(751, 211)
        Me.UPanelGridObalovyMaterialKatalog1.SpravcaRozlozeni = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.StlpcePostFix = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.StlpcePostFixPivot = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.TabIndex = 49
        Me.UPanelGridObalovyMaterialKatalog1.Uow = Nothing
        Me.UPanelGridObalovyMaterialKatalog1.UseQuickSearch = True
        Me.UPanelGridObalovyMaterialKatalog1.ZakazKopia = False
        Me.UPanelGridObalovyMaterialKatalog1.ZobrazitBarNadpis = True
        '
        'BMemoEdit1
        '
        Me.BMemoEdit1.Location = New System.Drawing.Point(12, 128)
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.NoUpAndDown = False
        Me.BMemoEdit1.Properties.ReadOnly = True
        Me.BMemoEdit1.Size = New System.Drawing.Size(587, 42)
        Me.BMemoEdit1.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BMemoEdit1.TabIndex = 48
        Me.BMemoEdit1.TabStop = False
        '
        'BTextEditPlastObal
        '
        Me.BTextEditPlastObal.EnterIndex = 0
        Me.BTextEditPlastObal.EnterStop = False
        Me.BTextEditPlastObal.HodnotaAutomatickyPamatat = False
        Me.BTextEditPlastObal.Location = New System.Drawing.Point(288, 29)
        Me.BTextEditPlastObal.Name = "BTextEditPlastObal"
        Me.BTextEditPlastObal.NemenitDisabledColor = False
        Me.BTextEditPlastObal.NezobrazovatKalkulacku = True
        Me.BTextEditPlastObal.NezobrazovatNulu = False
        Me.BTextEditPlastObal.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditPlastObal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPlastObal.Size = New System.Drawing.Size(111, 20)
        Me.BTextEditPlastObal.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BTextEditPlastObal.TabIndex = 47
        Me.BTextEditPlastObal.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPapierObal
        '
        Me.BTextEditPapierObal.EnterIndex = 0
        Me.BTextEditPapierObal.EnterStop = False
        Me.BTextEditPapierObal.HodnotaAutomatickyPamatat = False
        Me.BTextEditPapierObal.Location = New System.Drawing.Point(88, 53)
        Me.BTextEditPapierObal.Name = "BTextEditPapierObal"
        Me.BTextEditPapierObal.NemenitDisabledColor = False
        Me.BTextEditPapierObal.NezobrazovatKalkulacku = True
        Me.BTextEditPapierObal.NezobrazovatNulu = False
        Me.BTextEditPapierObal.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditPapierObal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPapierObal.Size = New System.Drawing.Size(110, 20)
        Me.BTextEditPapierObal.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BTextEditPapierObal.TabIndex = 46
        Me.BTextEditPapierObal.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditrecyklfond
        '
        Me.BLookUpEditrecyklfond.CriteriaIgnorovat = False
        Me.BLookUpEditrecyklfond.DajLenPrezeranie = False
        Me.BLookUpEditrecyklfond.DetailMember = Nothing
        Me.BLookUpEditrecyklfond.EditValueObject = Nothing
        Me.BLookUpEditrecyklfond.EnterIndex = 0
        Me.BLookUpEditrecyklfond.EnterMoveNextControl = True
        Me.BLookUpEditrecyklfond.EnterStop = False
        Me.BLookUpEditrecyklfond.Funkcie = Nothing
        Me.BLookUpEditrecyklfond.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditrecyklfond.LinqIFSource = Nothing
        Me.BLookUpEditrecyklfond.Location = New System.Drawing.Point(15, 104)
        Me.BLookUpEditrecyklfond.Name = "BLookUpEditrecyklfond"
        Me.BLookUpEditrecyklfond.NoUpAndDown = True
        Me.BLookUpEditrecyklfond.OknoZVonka = False
        Me.BLookUpEditrecyklfond.ParentObject = Nothing
        Me.BLookUpEditrecyklfond.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BLookUpEditrecyklfond.Properties.NullText = "-"
        Me.BLookUpEditrecyklfond.Size = New System.Drawing.Size(382, 20)
        Me.BLookUpEditrecyklfond.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BLookUpEditrecyklfond.TabIndex = 45
        Me.BLookUpEditrecyklfond.View = Nothing
        Me.BLookUpEditrecyklfond.VypniEditTlacitka = False
        Me.BLookUpEditrecyklfond.VypniTriBodkyTlacitka = False
        Me.BLookUpEditrecyklfond.ZapniPictureButtons = False
        '
        'BCheckEditPriznak1
        '
        Me.BCheckEditPriznak1.EnterIndex = 0
        Me.BCheckEditPriznak1.EnterStop = False
        Me.BCheckEditPriznak1.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPriznak1.Location = New System.Drawing.Point(5, 286)
        Me.BCheckEditPriznak1.Name = "BCheckEditPriznak1"
        Me.BCheckEditPriznak1.Properties.Caption = ""
        Me.BCheckEditPriznak1.Size = New System.Drawing.Size(19, 20)
        Me.BCheckEditPriznak1.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BCheckEditPriznak1.TabIndex = 44
        '
        'BCalcEditDrevenyObal
        '
        Me.BCalcEditDrevenyObal.EnterIndex = 0
        Me.BCalcEditDrevenyObal.EnterStop = False
        Me.BCalcEditDrevenyObal.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDrevenyObal.Location = New System.Drawing.Point(489, 29)
        Me.BCalcEditDrevenyObal.Name = "BCalcEditDrevenyObal"
        Me.BCalcEditDrevenyObal.NemenitDisabledColor = False
        Me.BCalcEditDrevenyObal.NezobrazovatKalkulacku = True
        Me.BCalcEditDrevenyObal.NezobrazovatNulu = False
        Me.BCalcEditDrevenyObal.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditDrevenyObal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDrevenyObal.Size = New System.Drawing.Size(112, 20)
        Me.BCalcEditDrevenyObal.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BCalcEditDrevenyObal.TabIndex = 47
        Me.BCalcEditDrevenyObal.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKovovyObal
        '
        Me.BCalcEditKovovyObal.EnterIndex = 0
        Me.BCalcEditKovovyObal.EnterStop = False
        Me.BCalcEditKovovyObal.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKovovyObal.Location = New System.Drawing.Point(88, 29)
        Me.BCalcEditKovovyObal.Name = "BCalcEditKovovyObal"
        Me.BCalcEditKovovyObal.NemenitDisabledColor = False
        Me.BCalcEditKovovyObal.NezobrazovatKalkulacku = True
        Me.BCalcEditKovovyObal.NezobrazovatNulu = False
        Me.BCalcEditKovovyObal.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditKovovyObal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditKovovyObal.Size = New System.Drawing.Size(110, 20)
        Me.BCalcEditKovovyObal.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BCalcEditKovovyObal.TabIndex = 47
        Me.BCalcEditKovovyObal.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSklanenyObal
        '
        Me.BCalcEditSklanenyObal.EnterIndex = 0
        Me.BCalcEditSklanenyObal.EnterStop = False
        Me.BCalcEditSklanenyObal.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSklanenyObal.Location = New System.Drawing.Point(288, 53)
        Me.BCalcEditSklanenyObal.Name = "BCalcEditSklanenyObal"
        Me.BCalcEditSklanenyObal.NemenitDisabledColor = False
        Me.BCalcEditSklanenyObal.NezobrazovatKalkulacku = True
        Me.BCalcEditSklanenyObal.NezobrazovatNulu = False
        Me.BCalcEditSklanenyObal.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditSklanenyObal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSklanenyObal.Size = New System.Drawing.Size(111, 20)
        Me.BCalcEditSklanenyObal.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BCalcEditSklanenyObal.TabIndex = 47
        Me.BCalcEditSklanenyObal.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditElektroodpad
        '
        Me.BCalcEditElektroodpad.EnterIndex = 0
        Me.BCalcEditElektroodpad.EnterStop = False
        Me.BCalcEditElektroodpad.HodnotaAutomatickyPamatat = False
        Me.BCalcEditElektroodpad.Location = New System.Drawing.Point(489, 53)
        Me.BCalcEditElektroodpad.Name = "BCalcEditElektroodpad"
        Me.BCalcEditElektroodpad.NemenitDisabledColor = False
        Me.BCalcEditElektroodpad.NezobrazovatKalkulacku = True
        Me.BCalcEditElektroodpad.NezobrazovatNulu = False
        Me.BCalcEditElektroodpad.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditElektroodpad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditElektroodpad.Size = New System.Drawing.Size(112, 20)
        Me.BCalcEditElektroodpad.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BCalcEditElektroodpad.TabIndex = 47
        Me.BCalcEditElektroodpad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEdit1
        '
        Me.BCalcEdit1.EnterIndex = 0
        Me.BCalcEdit1.EnterStop = False
        Me.BCalcEdit1.HodnotaAutomatickyPamatat = False
        Me.BCalcEdit1.Location = New System.Drawing.Point(490, 104)
        Me.BCalcEdit1.Name = "BCalcEdit1"
        Me.BCalcEdit1.NemenitDisabledColor = False
        Me.BCalcEdit1.NezobrazovatKalkulacku = True
        Me.BCalcEdit1.NezobrazovatNulu = False
        Me.BCalcEdit1.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEdit1.Properties.ReadOnly = True
        Me.BCalcEdit1.Size = New System.Drawing.Size(109, 20)
        Me.BCalcEdit1.StyleController = Me.BLayoutControlKatalogOdpadRecyklPopl
        Me.BCalcEdit1.TabIndex = 47
        Me.BCalcEdit1.TabStop = False
        Me.BCalcEdit1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemPriznak1
        '
        Me.BLayoutControlItemPriznak1.Control = Me.BCheckEditPriznak1
        Me.BLayoutControlItemPriznak1.CustomizationFormText = "Príznak 1"
        Me.BLayoutControlItemPriznak1.Location = New System.Drawing.Point(0, 281)
        Me.BLayoutControlItemPriznak1.Name = "BLayoutControlItemPriznak1"
        Me.BLayoutControlItemPriznak1.Size = New System.Drawing.Size(72, 29)
        Me.BLayoutControlItemPriznak1.Text = "Príznak 1"
        Me.BLayoutControlItemPriznak1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemPriznak1.TextLocation = DevExpress.Utils.Locations.Right
        Me.BLayoutControlItemPriznak1.TextSize = New System.Drawing.Size(43, 13)
        Me.BLayoutControlItemPriznak1.TextToControlDistance = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemVyrobca, Me.BLayoutControlItem8, Me.BLayoutControlItem7, Me.BEmptySpaceItem2, Me.BEmptySpaceItem5, Me.SimpleLabelItem1, Me.EmptySpaceItem2, Me.SimpleLabelItem2, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.EmptySpaceItem5, Me.BLayoutControlItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem1, Me.SplitterItem1, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(799, 478)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemVyrobca
        '
        Me.BLayoutControlItemVyrobca.Control = Me.BLookUpEditrecyklfond
        Me.BLayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 92)
        Me.BLayoutControlItemVyrobca.Name = "BLayoutControlItemVyrobca"
        Me.BLayoutControlItemVyrobca.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemVyrobca.Size = New System.Drawing.Size(392, 24)
        Me.BLayoutControlItemVyrobca.Text = "Typ"
        Me.BLayoutControlItemVyrobca.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemVyrobca.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVyrobca.TextToControlDistance = 0
        Me.BLayoutControlItemVyrobca.TextVisible = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEdit1
        Me.BLayoutControlItem8.CustomizationFormText = "Plastový obal"
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(402, 92)
        Me.BLayoutControlItem8.MinSize = New System.Drawing.Size(100, 24)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(189, 24)
        Me.BLayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem8.Text = "Poplatok"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BMemoEdit1
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 116)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(591, 46)
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(591, 92)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(188, 94)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(593, 17)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(186, 48)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(779, 17)
        Me.SimpleLabelItem1.Text = "Váha obalu v ""g"" v jednej mernej jednotke"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(241, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 65)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(779, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 75)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(779, 17)
        Me.SimpleLabelItem2.Text = "Recyklačný poplatok"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(119, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditPlastObal
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(200, 17)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(191, 24)
        Me.BLayoutControlItem2.Text = "Plastový obal"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditDrevenyObal
        Me.BLayoutControlItem3.CustomizationFormText = "Plastový obal"
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(401, 17)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(192, 24)
        Me.BLayoutControlItem3.Text = "Drevený obal"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditKovovyObal
        Me.BLayoutControlItem4.CustomizationFormText = "Plastový obal"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(190, 24)
        Me.BLayoutControlItem4.Text = "Kovový obal"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditSklanenyObal
        Me.BLayoutControlItem5.CustomizationFormText = "Plastový obal"
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(200, 41)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(191, 24)
        Me.BLayoutControlItem5.Text = "Sklenený obal "
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(71, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditElektroodpad
        Me.BLayoutControlItem6.CustomizationFormText = "Plastový obal"
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(401, 41)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(192, 24)
        Me.BLayoutControlItem6.Text = "Elektroodpad"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(392, 92)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditPapierObal
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(0, 24)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(1, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(190, 24)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem1.Text = "Papierový obal"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(71, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(391, 17)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(190, 17)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 162)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(591, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 186)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(779, 10)
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 196)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.BLayoutControlGroup1
        Me.BTabbedGroup1.Size = New System.Drawing.Size(779, 262)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(755, 215)
        Me.BLayoutControlGroup1.Text = "Obalové materiály k hlavnej MJ"
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.UPanelGridObalovyMaterialKatalog1
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(755, 215)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'uPanelKatalogOdpRecPol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlKatalogOdpadRecyklPopl)
        Me.Name = "uPanelKatalogOdpRecPol"
        Me.Size = New System.Drawing.Size(799, 478)
        CType(Me.BLayoutControlKatalogOdpadRecyklPopl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlKatalogOdpadRecyklPopl.ResumeLayout(False)
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPlastObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPapierObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditrecyklfond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriznak1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDrevenyObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKovovyObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSklanenyObal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditElektroodpad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPriznak1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlKatalogOdpadRecyklPopl As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditPriznak1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemPriznak1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditrecyklfond As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BLayoutControlItemVyrobca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPlastObal As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditPapierObal As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDrevenyObal As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditKovovyObal As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSklanenyObal As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditElektroodpad As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BMemoEdit1 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEdit1 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UPanelGridObalovyMaterialKatalog1 As ObneDor.EcoSun.Win.Fenrevel.uPanelGridObalovyMaterialKatalog
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents BTabbedGroup1 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
