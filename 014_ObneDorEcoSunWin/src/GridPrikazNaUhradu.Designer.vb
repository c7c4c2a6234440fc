<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridPrikazNaUhradu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridPrikazNaUhradu))
        Me.BRepositoryItemCalcEdit1 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BRepositoryItemCalcEdit2 = New ObneDor.Fw.Win.bRepositoryItemCalcEdit()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditHodnotaPU = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditPocPU = New ObneDor.Fw.Win.bCalcEdit()
        Me.BSimpleButtonGeneruj = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelPrikNaUhradu = New ObneDor.EcoSun.Win.uPanelGridPrikazNaUhradu()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditHodnotaPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BRepositoryItemCalcEdit1
        '
        Me.BRepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit1.Name = "BRepositoryItemCalcEdit1"
        '
        'BRepositoryItemCalcEdit2
        '
        Me.BRepositoryItemCalcEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BRepositoryItemCalcEdit2.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BRepositoryItemCalcEdit2.Name = "BRepositoryItemCalcEdit2"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnotaPU)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocPU)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGeneruj)
        Me.BLayoutControl1.Controls.Add(Me.UPanelPrikNaUhradu)
        Me.BLayoutControl1.Controls.Add(Me.btnCancel)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(709, 300, 536, 451)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditHodnotaPU
        '
        Me.BTextEditHodnotaPU.EnterIndex = 0
        Me.BTextEditHodnotaPU.EnterStop = False
        Me.BTextEditHodnotaPU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHodnotaPU, "BTextEditHodnotaPU")
        Me.BTextEditHodnotaPU.Name = "BTextEditHodnotaPU"
        Me.BTextEditHodnotaPU.NemenitDisabledColor = False
        Me.BTextEditHodnotaPU.NezobrazovatKalkulacku = True
        Me.BTextEditHodnotaPU.NezobrazovatNulu = False
        Me.BTextEditHodnotaPU.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditHodnotaPU.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditHodnotaPU.Properties.Appearance.Options.UseFont = True
        Me.BTextEditHodnotaPU.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditHodnotaPU.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditHodnotaPU.Properties.Mask.EditMask = resources.GetString("BTextEditHodnotaPU.Properties.Mask.EditMask")
        Me.BTextEditHodnotaPU.Properties.ReadOnly = True
        Me.BTextEditHodnotaPU.StyleController = Me.BLayoutControl1
        Me.BTextEditHodnotaPU.TabStop = False
        Me.BTextEditHodnotaPU.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPocPU
        '
        Me.BTextEditPocPU.EnterIndex = 0
        Me.BTextEditPocPU.EnterStop = False
        Me.BTextEditPocPU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocPU, "BTextEditPocPU")
        Me.BTextEditPocPU.Name = "BTextEditPocPU"
        Me.BTextEditPocPU.NemenitDisabledColor = False
        Me.BTextEditPocPU.NezobrazovatKalkulacku = True
        Me.BTextEditPocPU.NezobrazovatNulu = False
        Me.BTextEditPocPU.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BTextEditPocPU.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BTextEditPocPU.Properties.Appearance.Options.UseFont = True
        Me.BTextEditPocPU.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditPocPU.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPocPU.Properties.Mask.EditMask = resources.GetString("BTextEditPocPU.Properties.Mask.EditMask")
        Me.BTextEditPocPU.Properties.ReadOnly = True
        Me.BTextEditPocPU.StyleController = Me.BLayoutControl1
        Me.BTextEditPocPU.TabStop = False
        Me.BTextEditPocPU.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonGeneruj
        '
        Me.BSimpleButtonGeneruj.EnterIndex = 0
        Me.BSimpleButtonGeneruj.EnterMoveNextControl = False
        Me.BSimpleButtonGeneruj.EnterStop = False
        Me.BSimpleButtonGeneruj.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonGeneruj.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonGeneruj, "BSimpleButtonGeneruj")
        Me.BSimpleButtonGeneruj.Name = "BSimpleButtonGeneruj"
        Me.BSimpleButtonGeneruj.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGeneruj.StyleController = Me.BLayoutControl1
        '
        'UPanelPrikNaUhradu
        '
        Me.UPanelPrikNaUhradu.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelPrikNaUhradu.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelPrikNaUhradu.ChangeColumnsDict = Nothing
        Me.UPanelPrikNaUhradu.DataObjectType = Nothing
        Me.UPanelPrikNaUhradu.DataSource = Nothing
        Me.UPanelPrikNaUhradu.DataTypeCollection = Nothing
        Me.UPanelPrikNaUhradu.DC_Postfix = ""
        Me.UPanelPrikNaUhradu.ExportImport = False
        Me.UPanelPrikNaUhradu.filteringUIContext = Nothing
        Me.UPanelPrikNaUhradu.FormatColumnsDict = Nothing
        Me.UPanelPrikNaUhradu.GridID = Nothing
        Me.UPanelPrikNaUhradu.GridStatusBar = 0
        Me.UPanelPrikNaUhradu.IsLinqDatasource = False
        Me.UPanelPrikNaUhradu.jePrezeraciMod = False
        Me.UPanelPrikNaUhradu.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelPrikNaUhradu, "UPanelPrikNaUhradu")
        Me.UPanelPrikNaUhradu.lPocitaciObjekt = Nothing
        Me.UPanelPrikNaUhradu.MaSumary = False
        Me.UPanelPrikNaUhradu.NahradnyTypPreTlacak = Nothing
        Me.UPanelPrikNaUhradu.Name = "UPanelPrikNaUhradu"
        Me.UPanelPrikNaUhradu.NazovPracovnehoPrvku = Nothing
        Me.UPanelPrikNaUhradu.NechcemNacitavatPohlady = False
        Me.UPanelPrikNaUhradu.NechcemSpravuFiltrov = False
        Me.UPanelPrikNaUhradu.NedavatMesiacDoTextu = False
        Me.UPanelPrikNaUhradu.NotSaveRestore = False
        Me.UPanelPrikNaUhradu.oAplikaciaData = Nothing
        Me.UPanelPrikNaUhradu.oAplikaciaWin = Nothing
        Me.UPanelPrikNaUhradu.ObdobiePanelu = Nothing
        Me.UPanelPrikNaUhradu.Oid = ""
        Me.UPanelPrikNaUhradu.oStlpceHelper = Nothing
        Me.UPanelPrikNaUhradu.ParentPanel = Nothing
        Me.UPanelPrikNaUhradu.PivotForm = Nothing
        Me.UPanelPrikNaUhradu.PomObjectType = Nothing
        Me.UPanelPrikNaUhradu.PovolDragDropNaPaneli = False
        Me.UPanelPrikNaUhradu.PriamaTlac = False
        Me.UPanelPrikNaUhradu.QuickSearchEnabled = False
        Me.UPanelPrikNaUhradu.repositoryCalcEditKusy = Me.BRepositoryItemCalcEdit1
        Me.UPanelPrikNaUhradu.repositoryChcekZ = Me.RepositoryItemCheckEdit1
        Me.UPanelPrikNaUhradu.RiadkovaEditacia = False
        Me.UPanelPrikNaUhradu.RokVisible = False
        Me.UPanelPrikNaUhradu.SchovavatTooBar = False
        Me.UPanelPrikNaUhradu.SchovavatZalozku = False
        Me.UPanelPrikNaUhradu.SpravcaRozlozeni = Nothing
        Me.UPanelPrikNaUhradu.StlpcePostFix = Nothing
        Me.UPanelPrikNaUhradu.StlpcePostFixPivot = Nothing
        Me.UPanelPrikNaUhradu.Uow = Nothing
        Me.UPanelPrikNaUhradu.UseQuickSearch = True
        Me.UPanelPrikNaUhradu.ZakazKopia = False
        Me.UPanelPrikNaUhradu.ZobrazitBarNadpis = True
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.EnterIndex = 0
        Me.btnCancel.EnterMoveNextControl = False
        Me.btnCancel.EnterStop = False
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintDisabledAsEnabled = False
        Me.btnCancel.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem7, Me.LayoutControlItem25, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(971, 443)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditHodnotaPU
        Me.LayoutControlItem3.ImageOptions.Image = CType(resources.GetObject("LayoutControlItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 403)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 10, 5)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(130, 40)
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(24, 16)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelPrikNaUhradu
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(971, 403)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonGeneruj
        Me.LayoutControlItem7.Location = New System.Drawing.Point(665, 403)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(199, 40)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(199, 40)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(199, 40)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnCancel
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(864, 403)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(107, 40)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(107, 40)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(107, 40)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPocPU
        Me.LayoutControlItem2.Location = New System.Drawing.Point(130, 403)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 10, 5)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(94, 40)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(27, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(224, 403)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(441, 40)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'GridPrikazNaUhradu
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridPrikazNaUhradu"
        CType(Me.BRepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRepositoryItemCalcEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditHodnotaPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents UPanelPrikNaUhradu As uPanelGridPrikazNaUhradu
    Friend WithEvents btnCancel As Fw.Win.bSimpleButton
    Friend WithEvents BRepositoryItemCalcEdit2 As Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents BSimpleButtonGeneruj As Fw.Win.bSimpleButton
    Friend WithEvents BTextEditHodnotaPU As Fw.Win.bCalcEdit
    Friend WithEvents BTextEditPocPU As Fw.Win.bCalcEdit
    Friend WithEvents BRepositoryItemCalcEdit1 As Fw.Win.bRepositoryItemCalcEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
