<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridWfsUkony
    Inherits bXtraFormEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridWfsUkony))
        Me.RepositoryItemComboBoxVyber = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnPozdrzat = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZamietnut = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnSchvalit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEditKomentar = New ObneDor.Fw.Win.bMemoEdit()
        Me.UPanelPdf1 = New ObneDor.Fw.Win.uPanelPdf()
        Me.UPanelGridWfsUkony = New ObneDor.EcoSun.Win.uPanelGridWfsUkony()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem2 = New ObneDor.Fw.Win.bSplitterItem()
        Me.laySchvalit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layZamietnut = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPozdrzat = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySchvalit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZamietnut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPozdrzat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnPozdrzat)
        Me.BLayoutControl1.Controls.Add(Me.btnZamietnut)
        Me.BLayoutControl1.Controls.Add(Me.btnSchvalit)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditKomentar)
        Me.BLayoutControl1.Controls.Add(Me.UPanelPdf1)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridWfsUkony)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(239, 123, 250, 350))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'btnPozdrzat
        '
        Me.btnPozdrzat.EnterIndex = 0
        Me.btnPozdrzat.EnterMoveNextControl = False
        Me.btnPozdrzat.EnterStop = False
        resources.ApplyResources(Me.btnPozdrzat, "btnPozdrzat")
        Me.btnPozdrzat.Name = "btnPozdrzat"
        Me.btnPozdrzat.PaintDisabledAsEnabled = False
        Me.btnPozdrzat.StyleController = Me.BLayoutControl1
        '
        'btnZamietnut
        '
        Me.btnZamietnut.EnterIndex = 0
        Me.btnZamietnut.EnterMoveNextControl = False
        Me.btnZamietnut.EnterStop = False
        Me.btnZamietnut.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Action_Deny
        resources.ApplyResources(Me.btnZamietnut, "btnZamietnut")
        Me.btnZamietnut.Name = "btnZamietnut"
        Me.btnZamietnut.PaintDisabledAsEnabled = False
        Me.btnZamietnut.StyleController = Me.BLayoutControl1
        '
        'btnSchvalit
        '
        Me.btnSchvalit.EnterIndex = 0
        Me.btnSchvalit.EnterMoveNextControl = False
        Me.btnSchvalit.EnterStop = False
        Me.btnSchvalit.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Action_Grant
        resources.ApplyResources(Me.btnSchvalit, "btnSchvalit")
        Me.btnSchvalit.Name = "btnSchvalit"
        Me.btnSchvalit.PaintDisabledAsEnabled = False
        Me.btnSchvalit.StyleController = Me.BLayoutControl1
        '
        'BMemoEditKomentar
        '
        resources.ApplyResources(Me.BMemoEditKomentar, "BMemoEditKomentar")
        Me.BMemoEditKomentar.Name = "BMemoEditKomentar"
        Me.BMemoEditKomentar.NoUpAndDown = False
        Me.BMemoEditKomentar.Properties.NullValuePrompt = resources.GetString("BMemoEditKomentar.Properties.NullValuePrompt")
        Me.BMemoEditKomentar.Properties.NullValuePromptShowForEmptyValue = CType(resources.GetObject("BMemoEditKomentar.Properties.NullValuePromptShowForEmptyValue"), Boolean)
        Me.BMemoEditKomentar.StyleController = Me.BLayoutControl1
        '
        'UPanelPdf1
        '
        resources.ApplyResources(Me.UPanelPdf1, "UPanelPdf1")
        Me.UPanelPdf1.Name = "UPanelPdf1"
        Me.UPanelPdf1.PanelGridPrilohy = Nothing
        '
        'UPanelGridWfsUkony
        '
        Me.UPanelGridWfsUkony.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridWfsUkony.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridWfsUkony.ChangeColumnsDict = Nothing
        Me.UPanelGridWfsUkony.DataObjectType = Nothing
        Me.UPanelGridWfsUkony.DataSource = Nothing
        Me.UPanelGridWfsUkony.DataTypeCollection = Nothing
        Me.UPanelGridWfsUkony.DC_Postfix = ""
        Me.UPanelGridWfsUkony.filteringUIContext = Nothing
        Me.UPanelGridWfsUkony.FormatColumnsDict = Nothing
        Me.UPanelGridWfsUkony.GridID = Nothing
        Me.UPanelGridWfsUkony.GridStatusBar = 0
        Me.UPanelGridWfsUkony.IsLinqDatasource = False
        Me.UPanelGridWfsUkony.jePrezeraciMod = False
        Me.UPanelGridWfsUkony.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridWfsUkony, "UPanelGridWfsUkony")
        Me.UPanelGridWfsUkony.MaSumary = False
        Me.UPanelGridWfsUkony.Name = "UPanelGridWfsUkony"
        Me.UPanelGridWfsUkony.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridWfsUkony.NechcemNacitavatPohlady = False
        Me.UPanelGridWfsUkony.NechcemSpravuFiltrov = False
        Me.UPanelGridWfsUkony.NotSaveRestore = False
        Me.UPanelGridWfsUkony.oAplikaciaData = Nothing
        Me.UPanelGridWfsUkony.oAplikaciaWin = Nothing
        Me.UPanelGridWfsUkony.ObdobiePanelu = Nothing
        Me.UPanelGridWfsUkony.ParentPanel = Nothing
        Me.UPanelGridWfsUkony.PivotForm = Nothing
        Me.UPanelGridWfsUkony.PovolDragDropNaPaneli = False
        Me.UPanelGridWfsUkony.PriamaTlac = False
        Me.UPanelGridWfsUkony.QuickSearchEnabled = False
        Me.UPanelGridWfsUkony.RiadkovaEditacia = False
        Me.UPanelGridWfsUkony.RokVisible = False
        Me.UPanelGridWfsUkony.SchovavatTooBar = False
        Me.UPanelGridWfsUkony.SchovavatZalozku = False
        Me.UPanelGridWfsUkony.SpravcaRozlozeni = Nothing
        Me.UPanelGridWfsUkony.StlpcePostFix = Nothing
        Me.UPanelGridWfsUkony.StlpcePostFixPivot = Nothing
        Me.UPanelGridWfsUkony.Uow = Nothing
        Me.UPanelGridWfsUkony.UseQuickSearch = True
        Me.UPanelGridWfsUkony.ZakazKopia = False
        Me.UPanelGridWfsUkony.ZobrazitBarNadpis = True
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.SplitterItem1, Me.LayoutControlItem2, Me.SplitterItem2, Me.laySchvalit, Me.layZamietnut, Me.layPozdrzat})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(966, 480)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelGridWfsUkony
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(570, 480)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelPdf1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(575, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(391, 358)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(570, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 480)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BMemoEditKomentar
        Me.LayoutControlItem2.Location = New System.Drawing.Point(575, 363)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(391, 85)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(575, 358)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(391, 5)
        '
        'laySchvalit
        '
        Me.laySchvalit.Control = Me.btnSchvalit
        Me.laySchvalit.Location = New System.Drawing.Point(575, 448)
        Me.laySchvalit.Name = "laySchvalit"
        Me.laySchvalit.Size = New System.Drawing.Size(135, 32)
        Me.laySchvalit.TextSize = New System.Drawing.Size(0, 0)
        Me.laySchvalit.TextVisible = False
        '
        'layZamietnut
        '
        Me.layZamietnut.Control = Me.btnZamietnut
        Me.layZamietnut.Location = New System.Drawing.Point(710, 448)
        Me.layZamietnut.Name = "layZamietnut"
        Me.layZamietnut.Size = New System.Drawing.Size(129, 32)
        Me.layZamietnut.TextSize = New System.Drawing.Size(0, 0)
        Me.layZamietnut.TextVisible = False
        '
        'layPozdrzat
        '
        Me.layPozdrzat.Control = Me.btnPozdrzat
        Me.layPozdrzat.Location = New System.Drawing.Point(839, 448)
        Me.layPozdrzat.Name = "layPozdrzat"
        Me.layPozdrzat.Size = New System.Drawing.Size(127, 32)
        Me.layPozdrzat.TextSize = New System.Drawing.Size(0, 0)
        Me.layPozdrzat.TextVisible = False
        '
        'GridWfsUkony
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GridWfsUkony"
        CType(Me.RepositoryItemComboBoxVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEditKomentar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySchvalit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZamietnut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPozdrzat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridWfsUkony As uPanelGridWfsUkony
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents UPanelPdf1 As ObneDor.Fw.Win.uPanelPdf
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents BMemoEditKomentar As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem2 As ObneDor.Fw.Win.bSplitterItem
    Friend WithEvents btnPozdrzat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZamietnut As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnSchvalit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents laySchvalit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layZamietnut As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layPozdrzat As ObneDor.Fw.Win.bLayoutControlItem

End Class
