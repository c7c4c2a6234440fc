<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpravaFiltrov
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SpravaFiltrov))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditNazovFiltra = New ObneDor.Fw.Win.bTextEdit()
        Me.UPanelGridFiltre = New ObneDor.Fw.Win.upanelgridfiltre()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.FilterEditorControl1 = New ObneDor.Fw.Win.bFilterEditorControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazovFiltra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovFiltra)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridFiltre)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.FilterEditorControl1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 324, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        Me.BSimpleButton4.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazovFiltra
        '
        resources.ApplyResources(Me.BTextEditNazovFiltra, "BTextEditNazovFiltra")
        Me.BTextEditNazovFiltra.EnterIndex = 0
        Me.BTextEditNazovFiltra.EnterMoveNextControl = True
        Me.BTextEditNazovFiltra.EnterStop = False
        Me.BTextEditNazovFiltra.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazovFiltra.Name = "BTextEditNazovFiltra"
        Me.BTextEditNazovFiltra.NoUpAndDown = True
        Me.BTextEditNazovFiltra.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazovFiltra.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazovFiltra.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazovFiltra.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovFiltra.StyleController = Me.BLayoutControl1
        '
        'UPanelGridFiltre
        '
        Me.UPanelGridFiltre.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFiltre.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridFiltre.ChangeColumnsDict = Nothing
        Me.UPanelGridFiltre.DataObjectType = Nothing
        Me.UPanelGridFiltre.DataSource = Nothing
        Me.UPanelGridFiltre.DataTypeCollection = Nothing
        Me.UPanelGridFiltre.DC_Postfix = ""
        Me.UPanelGridFiltre.filteringUIContext = Nothing
        Me.UPanelGridFiltre.FormatColumnsDict = Nothing
        Me.UPanelGridFiltre.GridID = Nothing
        Me.UPanelGridFiltre.GridStatusBar = 0
        Me.UPanelGridFiltre.IsLinqDatasource = False
        Me.UPanelGridFiltre.jePrezeraciMod = False
        Me.UPanelGridFiltre.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFiltre, "UPanelGridFiltre")
        Me.UPanelGridFiltre.MaSumary = False
        Me.UPanelGridFiltre.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFiltre.Name = "UPanelGridFiltre"
        Me.UPanelGridFiltre.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFiltre.NechcemNacitavatPohlady = False
        Me.UPanelGridFiltre.NechcemSpravuFiltrov = True
        Me.UPanelGridFiltre.NotSaveRestore = False
        Me.UPanelGridFiltre.oAplikaciaData = Nothing
        Me.UPanelGridFiltre.oAplikaciaWin = Nothing
        Me.UPanelGridFiltre.ObdobiePanelu = Nothing
        Me.UPanelGridFiltre.ParentPanel = Nothing
        Me.UPanelGridFiltre.PivotForm = Nothing
        Me.UPanelGridFiltre.PovolDragDropNaPaneli = False
        Me.UPanelGridFiltre.PriamaTlac = False
        Me.UPanelGridFiltre.QuickSearchEnabled = False
        Me.UPanelGridFiltre.RiadkovaEditacia = False
        Me.UPanelGridFiltre.RokVisible = False
        Me.UPanelGridFiltre.SchovavatTooBar = False
        Me.UPanelGridFiltre.SchovavatZalozku = False
        Me.UPanelGridFiltre.SpravcaRozlozeni = Nothing
        Me.UPanelGridFiltre.StlpcePostFix = Nothing
        Me.UPanelGridFiltre.StlpcePostFixPivot = Nothing
        Me.UPanelGridFiltre.Uow = Nothing
        Me.UPanelGridFiltre.UseQuickSearch = True
        Me.UPanelGridFiltre.ZakazKopia = False
        Me.UPanelGridFiltre.ZobrazitBarNadpis = True
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BSimpleButton3.EnterIndex = 0
        Me.BSimpleButton3.EnterMoveNextControl = False
        Me.BSimpleButton3.EnterStop = False
        Me.BSimpleButton3.ImageOptions.Image = My.Resources.Resources.filter_ok
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.PaintDisabledAsEnabled = False
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = My.Resources.Resources.filter_info
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'FilterEditorControl1
        '
        Me.FilterEditorControl1.AllowAggregateEditing = DevExpress.XtraEditors.FilterControlAllowAggregateEditing.AggregateWithCondition
        Me.FilterEditorControl1.AppearanceEmptyValueColor = System.Drawing.Color.Empty
        Me.FilterEditorControl1.AppearanceFieldNameColor = System.Drawing.Color.Empty
        Me.FilterEditorControl1.AppearanceGroupOperatorColor = System.Drawing.Color.Empty
        Me.FilterEditorControl1.AppearanceOperatorColor = System.Drawing.Color.Empty
        Me.FilterEditorControl1.AppearanceValueColor = System.Drawing.Color.Empty
        Me.FilterEditorControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        resources.ApplyResources(Me.FilterEditorControl1, "FilterEditorControl1")
        Me.FilterEditorControl1.Name = "FilterEditorControl1"
        Me.FilterEditorControl1.ShowGroupCommandsIcon = True
        Me.FilterEditorControl1.ShowIsNullOperatorsForStrings = True
        Me.FilterEditorControl1.ShowOperandTypeIcon = True
        Me.FilterEditorControl1.UseMenuForOperandsAndOperators = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.SplitterItem1, Me.LayoutControlItem5, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(641, 327)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.FilterEditorControl1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(432, 263)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(312, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(329, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 295)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(369, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridFiltre
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(437, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(204, 263)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditNazovFiltra
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(231, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(55, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButton4
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(231, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(81, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(369, 295)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(69, 32)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(69, 32)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(69, 32)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        resources.ApplyResources(Me.SplitterItem1, "SplitterItem1")
        Me.SplitterItem1.Location = New System.Drawing.Point(432, 32)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 263)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(521, 295)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(120, 32)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(438, 295)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(83, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(83, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(83, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'SpravaFiltrov
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "SpravaFiltrov"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazovFiltra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents FilterEditorControl1 As bFilterEditorControl
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BSimpleButton2 As bSimpleButton
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BSimpleButton3 As bSimpleButton
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents UPanelGridFiltre As upanelgridfiltre
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BTextEditNazovFiltra As bTextEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BSimpleButton4 As bSimpleButton
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents SplitterItem1 As bSplitterItem
End Class
