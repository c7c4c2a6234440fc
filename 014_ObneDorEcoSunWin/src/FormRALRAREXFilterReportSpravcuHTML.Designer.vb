<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRALRAREXFilterReportSpravcuHTML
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRALRAREXFilterReportSpravcuHTML))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelGridVyjazdFilter = New uPanelGridVyjazd()
        Me.BGridLookUpEditOrganizacia = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonVytvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOdoslat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemDatumOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDatumDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPanel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdoslat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.UPanelGridVyjazdFilter)
        Me.BLayoutControlMain.Controls.Add(Me.BGridLookUpEditOrganizacia)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControlMain.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonVytvorit)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1099, 245, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(903, 471)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'UPanelGridVyjazdFilter
        '
        Me.UPanelGridVyjazdFilter.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVyjazdFilter.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVyjazdFilter.ChangeColumnsDict = Nothing
        Me.UPanelGridVyjazdFilter.DataObjectType = Nothing
        Me.UPanelGridVyjazdFilter.DataSource = Nothing
        Me.UPanelGridVyjazdFilter.DataTypeCollection = Nothing
        Me.UPanelGridVyjazdFilter.DC_Postfix = ""
        Me.UPanelGridVyjazdFilter.ExportImport = False
        Me.UPanelGridVyjazdFilter.filteringUIContext = Nothing
        Me.UPanelGridVyjazdFilter.FormatColumnsDict = Nothing
        Me.UPanelGridVyjazdFilter.GridID = Nothing
        Me.UPanelGridVyjazdFilter.GridStatusBar = ObneDor.Fw.Win.Moznosti.Skryt
        Me.UPanelGridVyjazdFilter.IsLinqDatasource = False
        Me.UPanelGridVyjazdFilter.jePrezeraciMod = False
        Me.UPanelGridVyjazdFilter.KontrolovatChybneSumare = False
        Me.UPanelGridVyjazdFilter.LinqIFSource = Nothing
        Me.UPanelGridVyjazdFilter.Location = New System.Drawing.Point(12, 70)
        Me.UPanelGridVyjazdFilter.MaSumary = False
        Me.UPanelGridVyjazdFilter.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVyjazdFilter.Name = "UPanelGridVyjazdFilter"
        Me.UPanelGridVyjazdFilter.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVyjazdFilter.NechcemNacitavatPohlady = False
        Me.UPanelGridVyjazdFilter.NechcemSpravuFiltrov = False
        Me.UPanelGridVyjazdFilter.NedavatMesiacDoTextu = False
        Me.UPanelGridVyjazdFilter.NotSaveRestore = False
        Me.UPanelGridVyjazdFilter.oAplikaciaData = Nothing
        Me.UPanelGridVyjazdFilter.oAplikaciaWin = Nothing
        Me.UPanelGridVyjazdFilter.ObdobiePanelu = Nothing
        Me.UPanelGridVyjazdFilter.Oid = ""
        Me.UPanelGridVyjazdFilter.oStlpceHelper = Nothing
        Me.UPanelGridVyjazdFilter.ParentPanel = Nothing
        Me.UPanelGridVyjazdFilter.PivotForm = Nothing
        Me.UPanelGridVyjazdFilter.PomObjectType = Nothing
        Me.UPanelGridVyjazdFilter.PovolDragDropNaPaneli = False
        Me.UPanelGridVyjazdFilter.PriamaTlac = False
        Me.UPanelGridVyjazdFilter.QuickSearchEnabled = False
        Me.UPanelGridVyjazdFilter.RiadkovaEditacia = False
        Me.UPanelGridVyjazdFilter.RokVisible = False
        Me.UPanelGridVyjazdFilter.SchovavatTooBar = False
        Me.UPanelGridVyjazdFilter.SchovavatZalozku = False
        Me.UPanelGridVyjazdFilter.Size = New System.Drawing.Size(879, 363)
        Me.UPanelGridVyjazdFilter.SpravcaRozlozeni = Nothing
        Me.UPanelGridVyjazdFilter.StlpcePostFix = Nothing
        Me.UPanelGridVyjazdFilter.StlpcePostFixPivot = Nothing
        Me.UPanelGridVyjazdFilter.TabIndex = 9
        Me.UPanelGridVyjazdFilter.Uow = Nothing
        Me.UPanelGridVyjazdFilter.UseQuickSearch = True
        Me.UPanelGridVyjazdFilter.ZakazKopia = False
        Me.UPanelGridVyjazdFilter.ZobrazitBarNadpis = True
        '
        'BGridLookUpEditOrganizacia
        '
        Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditOrganizacia.EnterStop = False
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditOrganizacia.Location = New System.Drawing.Point(80, 12)
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditOrganizacia.Properties.PopupView = Me.BGridLookUpEdit1View
        Me.BGridLookUpEditOrganizacia.Size = New System.Drawing.Size(590, 20)
        Me.BGridLookUpEditOrganizacia.StyleController = Me.BLayoutControlMain
        Me.BGridLookUpEditOrganizacia.TabIndex = 8
        Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = True
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BDateEditDatumDo
        '
        Me.BDateEditDatumDo.EditValue = Nothing
        Me.BDateEditDatumDo.EnterIndex = 0
        Me.BDateEditDatumDo.EnterStop = False
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumDo.Location = New System.Drawing.Point(752, 36)
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDo.Size = New System.Drawing.Size(139, 20)
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumDo.TabIndex = 7
        '
        'BDateEditDatumOd
        '
        Me.BDateEditDatumOd.EditValue = Nothing
        Me.BDateEditDatumOd.EnterIndex = 0
        Me.BDateEditDatumOd.EnterStop = False
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditDatumOd.Location = New System.Drawing.Point(752, 12)
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumOd.Size = New System.Drawing.Size(139, 20)
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControlMain
        Me.BDateEditDatumOd.TabIndex = 6
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(678, 437)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(213, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = resources.GetString("BSimpleButtonZrusit.Text")
        '
        'BSimpleButtonVytvorit
        '
        Me.BSimpleButtonVytvorit.EnterIndex = 0
        Me.BSimpleButtonVytvorit.EnterMoveNextControl = False
        Me.BSimpleButtonVytvorit.EnterStop = False
        Me.BSimpleButtonVytvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonVytvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonVytvorit.Location = New System.Drawing.Point(458, 437)
        Me.BSimpleButtonVytvorit.Name = "BSimpleButtonVytvorit"
        Me.BSimpleButtonVytvorit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonVytvorit.Size = New System.Drawing.Size(216, 22)
        Me.BSimpleButtonVytvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonVytvorit.TabIndex = 4
        Me.BSimpleButtonVytvorit.Text = resources.GetString("BSimpleButtonVytvorit.Text")
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemOdoslat, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemOrganizacia, Me.EmptySpaceItem2, Me.BLayoutControlItemDatumOd, Me.BLayoutControlItemDatumDo, Me.EmptySpaceItem6, Me.BLayoutControlItemPanel, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(903, 471)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 425)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(446, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOdoslat
        '
        Me.BLayoutControlItemOdoslat.Control = Me.BSimpleButtonVytvorit
        Me.BLayoutControlItemOdoslat.Location = New System.Drawing.Point(446, 425)
        Me.BLayoutControlItemOdoslat.Name = "BLayoutControlItemOdoslat"
        Me.BLayoutControlItemOdoslat.Size = New System.Drawing.Size(220, 26)
        Me.BLayoutControlItemOdoslat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdoslat.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(666, 425)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(217, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemOrganizacia
        '
        Me.BLayoutControlItemOrganizacia.Control = Me.BGridLookUpEditOrganizacia
        Me.BLayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemOrganizacia.Name = "BLayoutControlItemOrganizacia"
        Me.BLayoutControlItemOrganizacia.Size = New System.Drawing.Size(662, 24)
        Me.BLayoutControlItemOrganizacia.Text = resources.GetString("BLayoutControlItemOrganizacia.Text")
        Me.BLayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(662, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDatumOd
        '
        Me.BLayoutControlItemDatumOd.Control = Me.BDateEditDatumOd
        Me.BLayoutControlItemDatumOd.Location = New System.Drawing.Point(672, 0)
        Me.BLayoutControlItemDatumOd.Name = "BLayoutControlItemDatumOd"
        Me.BLayoutControlItemDatumOd.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemDatumOd.Text = resources.GetString("BLayoutControlItemDatumOd.Text")
        Me.BLayoutControlItemDatumOd.TextSize = New System.Drawing.Size(56, 13)
        '
        'BLayoutControlItemDatumDo
        '
        Me.BLayoutControlItemDatumDo.Control = Me.BDateEditDatumDo
        Me.BLayoutControlItemDatumDo.Location = New System.Drawing.Point(672, 24)
        Me.BLayoutControlItemDatumDo.Name = "BLayoutControlItemDatumDo"
        Me.BLayoutControlItemDatumDo.Size = New System.Drawing.Size(211, 24)
        Me.BLayoutControlItemDatumDo.Text = resources.GetString("BLayoutControlItemDatumDo.Text")
        Me.BLayoutControlItemDatumDo.TextSize = New System.Drawing.Size(56, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(662, 0)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPanel
        '
        Me.BLayoutControlItemPanel.Control = Me.UPanelGridVyjazdFilter
        Me.BLayoutControlItemPanel.Location = New System.Drawing.Point(0, 58)
        Me.BLayoutControlItemPanel.Name = "BLayoutControlItemPanel"
        Me.BLayoutControlItemPanel.Size = New System.Drawing.Size(883, 367)
        Me.BLayoutControlItemPanel.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPanel.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(883, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormRALRAREXFilterReportSpravcuHTML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(903, 471)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormRALRAREXFilterReportSpravcuHTML"
        Me.Text = "Report správcu ako HTML email - výber záznamov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridLookUpEditOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdoslat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonVytvorit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOdoslat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItemDatumOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDatumDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditOrganizacia As ObneDor.Fw.Win.bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemOrganizacia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UPanelGridVyjazdFilter As uPanelGridVyjazd
    Friend WithEvents BLayoutControlItemPanel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

End Class
