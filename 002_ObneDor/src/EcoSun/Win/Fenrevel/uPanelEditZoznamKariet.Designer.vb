Imports DevExpress.Utils
Imports DevExpress.Utils.Layout
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelEditZoznamKariet
    Inherits ObneDor.EcoSun.Win.Fenrevel.uPanelEditKartaBase

    'UserControl overrides dispose to clean up the component list.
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
        Dim OdkladaciObjektKariet1 As Fenrevel.OdkladaciObjektKariet = New Fenrevel.OdkladaciObjektKariet()
        Dim RepositoryCalcEditRucneZadaneMJPV As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Dim RepositoryCalcEditRucneZadaneMnozstvo As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.BLookUpEditPozVSklade2 = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BSearchLookUpEditLinq1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlItemPozVSklade2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridKarta1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridKarta()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryCalcEditRucneZadaneMJPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryCalcEditRucneZadaneMnozstvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.AllowCustomization = False
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridKarta1)
        Me.BLayoutControlMain.Controls.Add(Me.BLookUpEditPozVSklade2)
        Me.BLayoutControlMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemPozVSklade2})
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(796, 169, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Size = New System.Drawing.Size(700, 215)
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.CaptionImageOptions.Image = Global.ObneDor.My.Resources.Resources.SkladTovar
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(700, 215)
        Me.LayoutControlGroupMain.Text = "Obalová karta"
        '
        'BLookUpEditPozVSklade2
        '
        Me.BLookUpEditPozVSklade2.CriteriaIgnorovat = False
        Me.BLookUpEditPozVSklade2.DajLenPrezeranie = False
        Me.BLookUpEditPozVSklade2.DetailMember = Nothing
        Me.BLookUpEditPozVSklade2.EditValueObject = Nothing
        Me.BLookUpEditPozVSklade2.EnterIndex = 0
        Me.BLookUpEditPozVSklade2.EnterMoveNextControl = True
        Me.BLookUpEditPozVSklade2.EnterStop = False
        Me.BLookUpEditPozVSklade2.Funkcie = Nothing
        Me.BLookUpEditPozVSklade2.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPozVSklade2.LinqIFSource = Nothing
        Me.BLookUpEditPozVSklade2.Location = New System.Drawing.Point(104, 129)
        Me.BLookUpEditPozVSklade2.Name = "BLookUpEditPozVSklade2"
        Me.BLookUpEditPozVSklade2.NoUpAndDown = True
        Me.BLookUpEditPozVSklade2.OknoZVonka = False
        Me.BLookUpEditPozVSklade2.ParentObject = Nothing
        Me.BLookUpEditPozVSklade2.Properties.AllowMouseWheel = False
        Me.BLookUpEditPozVSklade2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPozVSklade2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditPozVSklade2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPozVSklade2.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditPozVSklade2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPozVSklade2.Properties.NullText = "-"
        Me.BLookUpEditPozVSklade2.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BLookUpEditPozVSklade2.Size = New System.Drawing.Size(242, 20)
        Me.BLookUpEditPozVSklade2.StyleController = Me.BLayoutControlMain
        Me.BLookUpEditPozVSklade2.TabIndex = 48
        Me.BLookUpEditPozVSklade2.View = Nothing
        Me.BLookUpEditPozVSklade2.VypniEditTlacitka = False
        Me.BLookUpEditPozVSklade2.VypniTriBodkyTlacitka = False
        Me.BLookUpEditPozVSklade2.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlItemPozVSklade2
        '
        Me.BLayoutControlItemPozVSklade2.Control = Me.BLookUpEditPozVSklade2
        Me.BLayoutControlItemPozVSklade2.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItemPozVSklade2.Name = "BLayoutControlItemPozVSklade2"
        Me.BLayoutControlItemPozVSklade2.Size = New System.Drawing.Size(340, 30)
        Me.BLayoutControlItemPozVSklade2.Text = "Pozícia 2 v sklade"
        Me.BLayoutControlItemPozVSklade2.TextSize = New System.Drawing.Size(50, 20)
        '
        'UPanelGridKarta1
        '
        Me.UPanelGridKarta1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridKarta1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridKarta1.ChangeColumnsDict = Nothing
        Me.UPanelGridKarta1.DataObjectType = Nothing
        Me.UPanelGridKarta1.DataSource = Nothing
        Me.UPanelGridKarta1.DataTypeCollection = Nothing
        Me.UPanelGridKarta1.DC_Postfix = ""
        Me.UPanelGridKarta1.ExportImport = False
        Me.UPanelGridKarta1.filteringUIContext = Nothing
        Me.UPanelGridKarta1.FormatColumnsDict = Nothing
        Me.UPanelGridKarta1.GridID = Nothing
        Me.UPanelGridKarta1.GridStatusBar = 0
        Me.UPanelGridKarta1.Hladanie = Nothing
        Me.UPanelGridKarta1.IsLinqDatasource = False
        Me.UPanelGridKarta1.jePrezeraciMod = False
        Me.UPanelGridKarta1.LinqIFSource = Nothing
        Me.UPanelGridKarta1.Location = New System.Drawing.Point(5, 5)
        Me.UPanelGridKarta1.MaSumary = False
        Me.UPanelGridKarta1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridKarta1.Name = "UPanelGridKarta1"
        Me.UPanelGridKarta1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridKarta1.NechcemNacitavatPohlady = False
        Me.UPanelGridKarta1.NechcemSpravuFiltrov = False
        Me.UPanelGridKarta1.NedavatMesiacDoTextu = False
        Me.UPanelGridKarta1.NotSaveRestore = False
        Me.UPanelGridKarta1.oAplikaciaData = Nothing
        Me.UPanelGridKarta1.oAplikaciaWin = Nothing
        Me.UPanelGridKarta1.ObdobiePanelu = Nothing
        Me.UPanelGridKarta1.Oid = ""
        Me.UPanelGridKarta1.oStlpceHelper = Nothing
        Me.UPanelGridKarta1.ParentPanel = Nothing
        Me.UPanelGridKarta1.PivotForm = Nothing
        Me.UPanelGridKarta1.PomObjectType = Nothing
        OdkladaciObjektKariet1.CenaVypocet = 0
        OdkladaciObjektKariet1.lZaDatum = New Date(0L)
        OdkladaciObjektKariet1.MamNacitane = False
        OdkladaciObjektKariet1.ObrazkyZapnute = False
        OdkladaciObjektKariet1.sDph = False
        OdkladaciObjektKariet1.typCenyZobr = 0
        OdkladaciObjektKariet1.VybranySkladOid = New System.Guid("00000000-0000-0000-0000-000000000000")
        OdkladaciObjektKariet1.zaAktDatum = False
        Me.UPanelGridKarta1.PomObjPreGridSkladoveKarty = OdkladaciObjektKariet1
        Me.UPanelGridKarta1.PovolDragDropNaPaneli = False
        Me.UPanelGridKarta1.PriamaTlac = False
        Me.UPanelGridKarta1.QuickSearchEnabled = False
        RepositoryCalcEditRucneZadaneMJPV.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UPanelGridKarta1.RepositoryCalcEditRucneZadaneMJPV = RepositoryCalcEditRucneZadaneMJPV
        RepositoryCalcEditRucneZadaneMnozstvo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UPanelGridKarta1.RepositoryCalcEditRucneZadaneMnozstvo = RepositoryCalcEditRucneZadaneMnozstvo
        Me.UPanelGridKarta1.RiadkovaEditacia = False
        Me.UPanelGridKarta1.RokVisible = True
        Me.UPanelGridKarta1.SchovavatTooBar = False
        Me.UPanelGridKarta1.SchovavatZalozku = True
        Me.UPanelGridKarta1.Size = New System.Drawing.Size(690, 205)
        Me.UPanelGridKarta1.SpravcaRozlozeni = Nothing
        Me.UPanelGridKarta1.StlpcePostFix = Nothing
        Me.UPanelGridKarta1.StlpcePostFixPivot = Nothing
        Me.UPanelGridKarta1.TabIndex = 49
        Me.UPanelGridKarta1.Uow = Nothing
        Me.UPanelGridKarta1.UseQuickSearch = True
        Me.UPanelGridKarta1.ZakazKopia = False
        Me.UPanelGridKarta1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.UPanelGridKarta1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(700, 215)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'uPanelEditZoznamKariet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uPanelEditZoznamKariet"
        Me.Size = New System.Drawing.Size(700, 215)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPozVSklade2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPozVSklade2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryCalcEditRucneZadaneMJPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryCalcEditRucneZadaneMnozstvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLookUpEditPozVSklade2 As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemPozVSklade2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridKarta1 As uPanelGridKarta
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
