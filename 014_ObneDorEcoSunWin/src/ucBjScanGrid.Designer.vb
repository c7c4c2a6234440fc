<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucBjScanGrid
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim GridViewMoveHistory2 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BGridControlData = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewData = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnDataMch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDataShift = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDataModel = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDataCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDataGood = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDataNG = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDataDefectRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDataUptime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDataLossTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDataEfficiency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BGridControlSumarny = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewSumarny = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnSumarnyGoodQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSumarnyNGQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSumarnyDefectRate = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BGridControlData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControlSumarny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewSumarny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BGridControlData
        '
        Me.BGridControlData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BGridControlData.Location = New System.Drawing.Point(1, 1)
        Me.BGridControlData.MainView = Me.BGridViewData
        Me.BGridControlData.Name = "BGridControlData"
        Me.BGridControlData.ShowOnlyPredefinedDetails = True
        Me.BGridControlData.Size = New System.Drawing.Size(763, 283)
        Me.BGridControlData.TabIndex = 0
        Me.BGridControlData.TabStop = False
        Me.BGridControlData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewData})
        '
        'BGridViewData
        '
        Me.BGridViewData.Appearance.HeaderPanel.FontSizeDelta = 8
        Me.BGridViewData.Appearance.HeaderPanel.Options.UseFont = True
        Me.BGridViewData.Appearance.Row.FontSizeDelta = 6
        Me.BGridViewData.Appearance.Row.Options.UseFont = True
        Me.BGridViewData.CallingControl = Nothing
        Me.BGridViewData.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnDataMch, Me.GridColumnDataShift, Me.GridColumnDataModel, Me.GridColumnDataCode, Me.GridColumnDataGood, Me.GridColumnDataNG, Me.GridColumnDataDefectRate, Me.GridColumnDataUptime, Me.GridColumnDataLossTime, Me.GridColumnDataEfficiency})
        Me.BGridViewData.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.BGridViewData.GridControl = Me.BGridControlData
        Me.BGridViewData.MoveHistory = GridViewMoveHistory1
        Me.BGridViewData.Name = "BGridViewData"
        Me.BGridViewData.Nastavovac = False
        Me.BGridViewData.OptionsBehavior.Editable = False
        Me.BGridViewData.OptionsBehavior.ReadOnly = True
        Me.BGridViewData.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.none
        '
        'GridColumnDataMch
        '
        Me.GridColumnDataMch.Caption = "MCH"
        Me.GridColumnDataMch.FieldName = "Mch"
        Me.GridColumnDataMch.Name = "GridColumnDataMch"
        Me.GridColumnDataMch.Visible = True
        Me.GridColumnDataMch.VisibleIndex = 0
        '
        'GridColumnDataShift
        '
        Me.GridColumnDataShift.Caption = "SHIFT"
        Me.GridColumnDataShift.FieldName = "Shift"
        Me.GridColumnDataShift.Name = "GridColumnDataShift"
        Me.GridColumnDataShift.Visible = True
        Me.GridColumnDataShift.VisibleIndex = 1
        '
        'GridColumnDataModel
        '
        Me.GridColumnDataModel.Caption = "Model"
        Me.GridColumnDataModel.FieldName = "Model"
        Me.GridColumnDataModel.Name = "GridColumnDataModel"
        Me.GridColumnDataModel.Visible = True
        Me.GridColumnDataModel.VisibleIndex = 2
        '
        'GridColumnDataCode
        '
        Me.GridColumnDataCode.Caption = "Code"
        Me.GridColumnDataCode.FieldName = "Code"
        Me.GridColumnDataCode.Name = "GridColumnDataCode"
        Me.GridColumnDataCode.Visible = True
        Me.GridColumnDataCode.VisibleIndex = 3
        '
        'GridColumnDataGood
        '
        Me.GridColumnDataGood.Caption = "Good"
        Me.GridColumnDataGood.FieldName = "Good"
        Me.GridColumnDataGood.Name = "GridColumnDataGood"
        Me.GridColumnDataGood.Visible = True
        Me.GridColumnDataGood.VisibleIndex = 4
        '
        'GridColumnDataNG
        '
        Me.GridColumnDataNG.Caption = "NG"
        Me.GridColumnDataNG.FieldName = "NG"
        Me.GridColumnDataNG.Name = "GridColumnDataNG"
        Me.GridColumnDataNG.Visible = True
        Me.GridColumnDataNG.VisibleIndex = 5
        '
        'GridColumnDataDefectRate
        '
        Me.GridColumnDataDefectRate.Caption = "Defect rate (%)"
        Me.GridColumnDataDefectRate.DisplayFormat.FormatString = "0.00%"
        Me.GridColumnDataDefectRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDataDefectRate.FieldName = "DefectRate"
        Me.GridColumnDataDefectRate.Name = "GridColumnDataDefectRate"
        Me.GridColumnDataDefectRate.Visible = True
        Me.GridColumnDataDefectRate.VisibleIndex = 6
        '
        'GridColumnDataUptime
        '
        Me.GridColumnDataUptime.Caption = "Uptime"
        Me.GridColumnDataUptime.FieldName = "Uptime"
        Me.GridColumnDataUptime.Name = "GridColumnDataUptime"
        Me.GridColumnDataUptime.Visible = True
        Me.GridColumnDataUptime.VisibleIndex = 7
        '
        'GridColumnDataLossTime
        '
        Me.GridColumnDataLossTime.Caption = "Loss time"
        Me.GridColumnDataLossTime.FieldName = "LossTime"
        Me.GridColumnDataLossTime.Name = "GridColumnDataLossTime"
        Me.GridColumnDataLossTime.Visible = True
        Me.GridColumnDataLossTime.VisibleIndex = 8
        '
        'GridColumnDataEfficiency
        '
        Me.GridColumnDataEfficiency.Caption = "Efficiency"
        Me.GridColumnDataEfficiency.DisplayFormat.FormatString = "0.0%"
        Me.GridColumnDataEfficiency.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnDataEfficiency.FieldName = "Efficiency"
        Me.GridColumnDataEfficiency.Name = "GridColumnDataEfficiency"
        Me.GridColumnDataEfficiency.Visible = True
        Me.GridColumnDataEfficiency.VisibleIndex = 9
        '
        'BGridControlSumarny
        '
        Me.BGridControlSumarny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BGridControlSumarny.Location = New System.Drawing.Point(1, 282)
        Me.BGridControlSumarny.MainView = Me.BGridViewSumarny
        Me.BGridControlSumarny.Name = "BGridControlSumarny"
        Me.BGridControlSumarny.ShowOnlyPredefinedDetails = True
        Me.BGridControlSumarny.Size = New System.Drawing.Size(763, 189)
        Me.BGridControlSumarny.TabIndex = 1
        Me.BGridControlSumarny.TabStop = False
        Me.BGridControlSumarny.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewSumarny})
        '
        'BGridViewSumarny
        '
        Me.BGridViewSumarny.Appearance.HeaderPanel.FontSizeDelta = 20
        Me.BGridViewSumarny.Appearance.HeaderPanel.Options.UseFont = True
        Me.BGridViewSumarny.Appearance.Row.FontSizeDelta = 80
        Me.BGridViewSumarny.Appearance.Row.Options.UseFont = True
        Me.BGridViewSumarny.CallingControl = Nothing
        Me.BGridViewSumarny.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnSumarnyGoodQuantity, Me.GridColumnSumarnyNGQuantity, Me.GridColumnSumarnyDefectRate})
        Me.BGridViewSumarny.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.BGridViewSumarny.GridControl = Me.BGridControlSumarny
        Me.BGridViewSumarny.MoveHistory = GridViewMoveHistory2
        Me.BGridViewSumarny.Name = "BGridViewSumarny"
        Me.BGridViewSumarny.Nastavovac = False
        Me.BGridViewSumarny.OptionsBehavior.Editable = False
        Me.BGridViewSumarny.OptionsBehavior.ReadOnly = True
        Me.BGridViewSumarny.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.none
        '
        'GridColumnSumarnyGoodQuantity
        '
        Me.GridColumnSumarnyGoodQuantity.Caption = "Good Quantity"
        Me.GridColumnSumarnyGoodQuantity.FieldName = "GoodQuantity"
        Me.GridColumnSumarnyGoodQuantity.Name = "GridColumnSumarnyGoodQuantity"
        Me.GridColumnSumarnyGoodQuantity.Visible = True
        Me.GridColumnSumarnyGoodQuantity.VisibleIndex = 0
        '
        'GridColumnSumarnyNGQuantity
        '
        Me.GridColumnSumarnyNGQuantity.Caption = "NG Quantity"
        Me.GridColumnSumarnyNGQuantity.FieldName = "NGQuantity"
        Me.GridColumnSumarnyNGQuantity.Name = "GridColumnSumarnyNGQuantity"
        Me.GridColumnSumarnyNGQuantity.Visible = True
        Me.GridColumnSumarnyNGQuantity.VisibleIndex = 1
        '
        'GridColumnSumarnyDefectRate
        '
        Me.GridColumnSumarnyDefectRate.Caption = "Defect rate (%)"
        Me.GridColumnSumarnyDefectRate.DisplayFormat.FormatString = "0.0%"
        Me.GridColumnSumarnyDefectRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSumarnyDefectRate.FieldName = "DefectRate"
        Me.GridColumnSumarnyDefectRate.Name = "GridColumnSumarnyDefectRate"
        Me.GridColumnSumarnyDefectRate.Visible = True
        Me.GridColumnSumarnyDefectRate.VisibleIndex = 2
        '
        'ucBjScanGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BGridControlSumarny)
        Me.Controls.Add(Me.BGridControlData)
        Me.Name = "ucBjScanGrid"
        Me.Size = New System.Drawing.Size(765, 472)
        CType(Me.BGridControlData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControlSumarny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewSumarny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BGridControlData As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewData As ObneDor.Fw.Win.bGridView
    Friend WithEvents BGridControlSumarny As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewSumarny As ObneDor.Fw.Win.bGridView
    Friend WithEvents GridColumnSumarnyGoodQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSumarnyNGQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSumarnyDefectRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataMch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataShift As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataModel As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataGood As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataNG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataDefectRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataUptime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataLossTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataEfficiency As DevExpress.XtraGrid.Columns.GridColumn
End Class
