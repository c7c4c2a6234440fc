Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelChecklist
    Inherits ObneDor.Fw.Win.bPanelData

    'Deklaracia premennej pre Windows Form Designer.

    Private components As System.ComponentModel.IContainer

    ''' <summary> 
    ''' Vycistenie vsetkych pouzivanych zdrojov.
    ''' </summary>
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

    'Nutne pre Windows Form Designer.
    'Neumoznuje upravovat v Designer pomocou myse.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim MoveHistory5 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridControlZoznam = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewZoznam = New ObneDor.Fw.Win.bGridView()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemChecklist = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GridColumnNazov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnRequested = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnReceived = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNA = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemChecklist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlZoznam)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(628, 340)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BGridControlZoznam
        '
        Me.BGridControlZoznam.Location = New System.Drawing.Point(5, 5)
        Me.BGridControlZoznam.MainView = Me.BGridViewZoznam
        Me.BGridControlZoznam.Name = "BGridControlZoznam"
        Me.BGridControlZoznam.ShowOnlyPredefinedDetails = True
        Me.BGridControlZoznam.Size = New System.Drawing.Size(618, 330)
        Me.BGridControlZoznam.TabIndex = 4
        Me.BGridControlZoznam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewZoznam})
        '
        'BGridViewZoznam
        '
        Me.BGridViewZoznam.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewZoznam.CallingControl = Nothing
        Me.BGridViewZoznam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnNazov, Me.GridColumnRequested, Me.GridColumnReceived, Me.GridColumnNA})
        Me.BGridViewZoznam.GridControl = Me.BGridControlZoznam
        Me.BGridViewZoznam.MoveHistory = MoveHistory5
        Me.BGridViewZoznam.Name = "BGridViewZoznam"
        Me.BGridViewZoznam.Nastavovac = False
        Me.BGridViewZoznam.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewZoznam.OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.Inplace
        Me.BGridViewZoznam.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.BGridViewZoznam.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewZoznam.OptionsSelection.MultiSelect = True
        Me.BGridViewZoznam.OptionsView.ColumnAutoWidth = False
        Me.BGridViewZoznam.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewZoznam.OptionsView.ShowGroupPanel = False
        Me.BGridViewZoznam.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.BGridViewZoznam.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        Me.BGridViewZoznam.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.IfSeparateFormChildrenSeparateView
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemChecklist})
        Me.LayoutControlGroupRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupRoot.Name = "LayoutControlGroupRoot"
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(628, 340)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemChecklist
        '
        Me.LayoutControlItemChecklist.Control = Me.BGridControlZoznam
        Me.LayoutControlItemChecklist.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemChecklist.Name = "LayoutControlItemChecklist"
        Me.LayoutControlItemChecklist.Size = New System.Drawing.Size(628, 340)
        Me.LayoutControlItemChecklist.Text = "Checklist"
        Me.LayoutControlItemChecklist.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemChecklist.TextVisible = False
        '
        'GridColumnNazov
        '
        Me.GridColumnNazov.Caption = "Checklist"
        Me.GridColumnNazov.FieldName = "Nazov"
        Me.GridColumnNazov.Name = "GridColumnNazov"
        Me.GridColumnNazov.OptionsColumn.AllowEdit = False
        Me.GridColumnNazov.Visible = True
        Me.GridColumnNazov.VisibleIndex = 0
        Me.GridColumnNazov.Width = 270
        '
        'GridColumnRequested
        '
        Me.GridColumnRequested.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnRequested.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnRequested.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnRequested.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnRequested.Caption = "Requested"
        Me.GridColumnRequested.FieldName = "Requested"
        Me.GridColumnRequested.Name = "GridColumnRequested"
        Me.GridColumnRequested.Visible = True
        Me.GridColumnRequested.VisibleIndex = 1
        '
        'GridColumnReceived
        '
        Me.GridColumnReceived.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnReceived.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnReceived.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnReceived.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnReceived.Caption = "Received"
        Me.GridColumnReceived.FieldName = "Received"
        Me.GridColumnReceived.Name = "GridColumnReceived"
        Me.GridColumnReceived.Visible = True
        Me.GridColumnReceived.VisibleIndex = 2
        '
        'GridColumnNA
        '
        Me.GridColumnNA.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnNA.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnNA.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnNA.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnNA.Caption = "N/A"
        Me.GridColumnNA.FieldName = "NA"
        Me.GridColumnNA.Name = "GridColumnNA"
        Me.GridColumnNA.Visible = True
        Me.GridColumnNA.VisibleIndex = 3
        '
        'PanelChecklist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "PanelChecklist"
        Me.Size = New System.Drawing.Size(628, 340)
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemChecklist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridControlZoznam As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewZoznam As ObneDor.Fw.Win.bGridView
    Friend WithEvents LayoutControlItemChecklist As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnNazov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnRequested As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnReceived As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNA As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
