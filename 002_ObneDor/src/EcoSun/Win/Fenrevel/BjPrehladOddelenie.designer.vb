Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BjPrehladOddelenie
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridViewMoveHistory6 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridControlData = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewData = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnMch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnShift = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnModel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGood = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDefectRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnUptime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnLossTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnEfficiency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTimerRefresh = New ObneDor.Fw.Win.bTimer()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlData)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(804, 425)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BGridControlData
        '
        Me.BGridControlData.Location = New System.Drawing.Point(7, 7)
        Me.BGridControlData.MainView = Me.BGridViewData
        Me.BGridControlData.Name = "BGridControlData"
        Me.BGridControlData.ShowOnlyPredefinedDetails = True
        Me.BGridControlData.Size = New System.Drawing.Size(790, 411)
        Me.BGridControlData.TabIndex = 4
        Me.BGridControlData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewData})
        '
        'BGridViewData
        '
        Me.BGridViewData.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewData.Appearance.HeaderPanel.FontSizeDelta = 8
        Me.BGridViewData.Appearance.HeaderPanel.Options.UseFont = True
        Me.BGridViewData.Appearance.Row.FontSizeDelta = 6
        Me.BGridViewData.Appearance.Row.Options.UseFont = True
        Me.BGridViewData.CallingControl = Nothing
        Me.BGridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnMch, Me.GridColumnShift, Me.GridColumnModel, Me.GridColumnCode, Me.GridColumnGood, Me.GridColumnNG, Me.GridColumnDefectRate, Me.GridColumnUptime, Me.GridColumnLossTime, Me.GridColumnEfficiency})
        Me.BGridViewData.GridControl = Me.BGridControlData
        Me.BGridViewData.MoveHistory = GridViewMoveHistory6
        Me.BGridViewData.Name = "BGridViewData"
        Me.BGridViewData.Nastavovac = False
        Me.BGridViewData.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewData.OptionsBehavior.Editable = False
        Me.BGridViewData.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.BGridViewData.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewData.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.BGridViewData.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewData.OptionsSelection.MultiSelect = True
        Me.BGridViewData.OptionsView.ColumnAutoWidth = False
        Me.BGridViewData.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewData.OptionsView.ShowGroupPanel = False
        Me.BGridViewData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewData.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Default
        '
        'GridColumnMch
        '
        Me.GridColumnMch.Caption = "MCH"
        Me.GridColumnMch.FieldName = "Mch"
        Me.GridColumnMch.Name = "GridColumnMch"
        Me.GridColumnMch.Visible = True
        Me.GridColumnMch.VisibleIndex = 0
        '
        'GridColumnShift
        '
        Me.GridColumnShift.Caption = "SHIFT"
        Me.GridColumnShift.FieldName = "Shift"
        Me.GridColumnShift.Name = "GridColumnShift"
        Me.GridColumnShift.Visible = True
        Me.GridColumnShift.VisibleIndex = 1
        '
        'GridColumnModel
        '
        Me.GridColumnModel.Caption = "Model"
        Me.GridColumnModel.FieldName = "Model"
        Me.GridColumnModel.Name = "GridColumnModel"
        Me.GridColumnModel.Visible = True
        Me.GridColumnModel.VisibleIndex = 2
        '
        'GridColumnCode
        '
        Me.GridColumnCode.Caption = "Code"
        Me.GridColumnCode.FieldName = "Code"
        Me.GridColumnCode.Name = "GridColumnCode"
        Me.GridColumnCode.Visible = True
        Me.GridColumnCode.VisibleIndex = 3
        '
        'GridColumnGood
        '
        Me.GridColumnGood.Caption = "Good"
        Me.GridColumnGood.FieldName = "Good"
        Me.GridColumnGood.Name = "GridColumnGood"
        Me.GridColumnGood.Visible = True
        Me.GridColumnGood.VisibleIndex = 4
        '
        'GridColumnNG
        '
        Me.GridColumnNG.Caption = "NG"
        Me.GridColumnNG.FieldName = "NG"
        Me.GridColumnNG.Name = "GridColumnNG"
        Me.GridColumnNG.Visible = True
        Me.GridColumnNG.VisibleIndex = 5
        '
        'GridColumnDefectRate
        '
        Me.GridColumnDefectRate.Caption = "Defect rate (%)"
        Me.GridColumnDefectRate.DisplayFormat.FormatString = "0.00%"
        Me.GridColumnDefectRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDefectRate.FieldName = "DefectRate"
        Me.GridColumnDefectRate.Name = "GridColumnDefectRate"
        Me.GridColumnDefectRate.Visible = True
        Me.GridColumnDefectRate.VisibleIndex = 6
        '
        'GridColumnUptime
        '
        Me.GridColumnUptime.Caption = "Uptime"
        Me.GridColumnUptime.FieldName = "Uptime"
        Me.GridColumnUptime.Name = "GridColumnUptime"
        Me.GridColumnUptime.Visible = True
        Me.GridColumnUptime.VisibleIndex = 7
        '
        'GridColumnLossTime
        '
        Me.GridColumnLossTime.Caption = "Loss time"
        Me.GridColumnLossTime.FieldName = "LossTime"
        Me.GridColumnLossTime.Name = "GridColumnLossTime"
        Me.GridColumnLossTime.Visible = True
        Me.GridColumnLossTime.VisibleIndex = 8
        '
        'GridColumnEfficiency
        '
        Me.GridColumnEfficiency.Caption = "Efficiency"
        Me.GridColumnEfficiency.DisplayFormat.FormatString = "0.0%"
        Me.GridColumnEfficiency.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnEfficiency.FieldName = "Efficiency"
        Me.GridColumnEfficiency.Name = "GridColumnEfficiency"
        Me.GridColumnEfficiency.Visible = True
        Me.GridColumnEfficiency.VisibleIndex = 9
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.Root.Size = New System.Drawing.Size(804, 425)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGridControlData
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(794, 415)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BTimerRefresh
        '
        Me.BTimerRefresh.Interval = 10000
        '
        'BjPrehladOddelenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 425)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "BjPrehladOddelenie"
        Me.Text = "Prehľad za oddelenie"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridControlData As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewData As ObneDor.Fw.Win.bGridView
    Friend WithEvents GridColumnMch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnShift As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnModel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnGood As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDefectRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnUptime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnLossTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEfficiency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BTimerRefresh As ObneDor.Fw.Win.bTimer
End Class
End Namespace
