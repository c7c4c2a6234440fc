<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPripomienky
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPripomienky))
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.LayoutControlPripomienky = New ObneDor.Fw.Win.bLayoutControl()
        Me.cmdUzNepripominat = New ObneDor.Fw.Win.bSimpleButton()
        Me.lblTermin = New ObneDor.Fw.Win.bLabelControl()
        Me.lblZadanie = New ObneDor.Fw.Win.bLabelControl()
        Me.GridControlPripomienky = New ObneDor.Fw.Win.bGridControl()
        Me.GridViewPripomienky = New ObneDor.Fw.Win.bGridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.comOdlozit = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.cmdOdlozit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUzNepripominat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimer1 = New ObneDor.Fw.Win.bTimer()
        CType(Me.LayoutControlPripomienky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlPripomienky.SuspendLayout()
        CType(Me.GridControlPripomienky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPripomienky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comOdlozit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUzNepripominat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlPripomienky
        '
        Me.LayoutControlPripomienky.Controls.Add(Me.cmdUzNepripominat)
        Me.LayoutControlPripomienky.Controls.Add(Me.lblTermin)
        Me.LayoutControlPripomienky.Controls.Add(Me.lblZadanie)
        Me.LayoutControlPripomienky.Controls.Add(Me.GridControlPripomienky)
        Me.LayoutControlPripomienky.Controls.Add(Me.comOdlozit)
        Me.LayoutControlPripomienky.Controls.Add(Me.cmdOdlozit)
        resources.ApplyResources(Me.LayoutControlPripomienky, "LayoutControlPripomienky")
        Me.LayoutControlPripomienky.Name = "LayoutControlPripomienky"
        Me.LayoutControlPripomienky.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(780, 165, 250, 350)
        Me.LayoutControlPripomienky.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControlPripomienky.OptionsView.UseSkinIndents = False
        Me.LayoutControlPripomienky.Root = Me.LayoutControlGroup1
        '
        'cmdUzNepripominat
        '
        resources.ApplyResources(Me.cmdUzNepripominat, "cmdUzNepripominat")
        Me.cmdUzNepripominat.Name = "cmdUzNepripominat"
        Me.cmdUzNepripominat.StyleController = Me.LayoutControlPripomienky
        '
        'lblTermin
        '
        resources.ApplyResources(Me.lblTermin, "lblTermin")
        Me.lblTermin.Name = "lblTermin"
        Me.lblTermin.StyleController = Me.LayoutControlPripomienky
        '
        'lblZadanie
        '
        Me.lblZadanie.Appearance.Font = CType(resources.GetObject("lblZadanie.Appearance.Font"), System.Drawing.Font)
        resources.ApplyResources(Me.lblZadanie, "lblZadanie")
        Me.lblZadanie.Name = "lblZadanie"
        Me.lblZadanie.StyleController = Me.LayoutControlPripomienky
        '
        'GridControlPripomienky
        '
        resources.ApplyResources(Me.GridControlPripomienky, "GridControlPripomienky")
        Me.GridControlPripomienky.MainView = Me.GridViewPripomienky
        Me.GridControlPripomienky.Name = "GridControlPripomienky"
        Me.GridControlPripomienky.ShowOnlyPredefinedDetails = True
        Me.GridControlPripomienky.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPripomienky})
        '
        'GridViewPripomienky
        '
        Me.GridViewPripomienky.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridViewPripomienky.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.GridViewPripomienky.CustomizationFormBounds = New System.Drawing.Rectangle(384, 295, 210, 172)
        Me.GridViewPripomienky.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewPripomienky.GridControl = Me.GridControlPripomienky
        Me.GridViewPripomienky.MoveHistory = GridViewMoveHistory1
        Me.GridViewPripomienky.Name = "GridViewPripomienky"
        Me.GridViewPripomienky.Nastavovac = False
        Me.GridViewPripomienky.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewPripomienky.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewPripomienky.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewPripomienky.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridViewPripomienky.OptionsBehavior.Editable = False
        Me.GridViewPripomienky.OptionsBehavior.[ReadOnly] = True
        Me.GridViewPripomienky.OptionsSelection.MultiSelect = True
        Me.GridViewPripomienky.OptionsView.ColumnAutoWidth = False
        Me.GridViewPripomienky.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewPripomienky.OptionsView.ShowGroupPanel = False
        Me.GridViewPripomienky.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewPripomienky.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridViewPripomienky.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.ObjectDetailOnlyOpened
        '
        'GridColumn1
        '
        resources.ApplyResources(Me.GridColumn1, "GridColumn1")
        Me.GridColumn1.FieldName = "Zadanie"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        resources.ApplyResources(Me.GridColumn2, "GridColumn2")
        Me.GridColumn2.FieldName = "TerminSplneniaSlovom"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        resources.ApplyResources(Me.GridColumn3, "GridColumn3")
        Me.GridColumn3.FieldName = "Organizacia.Nazov"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        resources.ApplyResources(Me.GridColumn4, "GridColumn4")
        Me.GridColumn4.FieldName = "Pripad.Popis"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        resources.ApplyResources(Me.GridColumn5, "GridColumn5")
        Me.GridColumn5.FieldName = "MamNacitane"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'comOdlozit
        '
        Me.comOdlozit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.comOdlozit, "comOdlozit")
        Me.comOdlozit.Name = "comOdlozit"
        Me.comOdlozit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("comOdlozit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.comOdlozit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.comOdlozit.StyleController = Me.LayoutControlPripomienky
        '
        'cmdOdlozit
        '
        resources.ApplyResources(Me.cmdOdlozit, "cmdOdlozit")
        Me.cmdOdlozit.Name = "cmdOdlozit"
        Me.cmdOdlozit.StyleController = Me.LayoutControlPripomienky
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(540, 321)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItemUzNepripominat})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(540, 57)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.comOdlozit
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(307, 32)
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdOdlozit
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(307, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(114, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItemUzNepripominat
        '
        Me.LayoutControlItemUzNepripominat.Control = Me.cmdUzNepripominat
        resources.ApplyResources(Me.LayoutControlItemUzNepripominat, "LayoutControlItemUzNepripominat")
        Me.LayoutControlItemUzNepripominat.Location = New System.Drawing.Point(421, 0)
        Me.LayoutControlItemUzNepripominat.Name = "LayoutControlItemUzNepripominat"
        Me.LayoutControlItemUzNepripominat.Size = New System.Drawing.Size(113, 32)
        Me.LayoutControlItemUzNepripominat.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUzNepripominat.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControlPripomienky
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 46)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(540, 218)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblTermin
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(540, 23)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.lblZadanie
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(540, 23)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'BTimer1
        '
        Me.BTimer1.Interval = 60000
        '
        'frmPripomienky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LayoutControlPripomienky)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmPripomienky"
        Me.TopMost = True
        CType(Me.LayoutControlPripomienky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlPripomienky.ResumeLayout(False)
        CType(Me.GridControlPripomienky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPripomienky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comOdlozit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUzNepripominat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlPripomienky As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents comOdlozit As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents cmdOdlozit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridControlPripomienky As ObneDor.Fw.Win.bGridControl
    Friend WithEvents GridViewPripomienky As ObneDor.Fw.Win.bGridView
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblTermin As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblZadanie As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents cmdUzNepripominat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemUzNepripominat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BTimer1 As ObneDor.Fw.Win.bTimer
End Class
