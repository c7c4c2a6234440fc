<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MapaBingOrganizacieMatSkup
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MapaBingOrganizacieMatSkup))
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.PanelMapaBing = New ObneDor.Fw.Win.uPanelMapaAzure()
        Me.BGridControlVysledok = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewVysledok = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnSkupina = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNazov = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnRok = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPredosly = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPredoslyPredosly = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemMapa = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemGrid = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.SimpleLabelItemOrganizacia = New DevExpress.XtraLayout.SimpleLabelItem()
        CType(Me.BGridControlVysledok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewVysledok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemMapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelMapaBing
        '
        Me.PanelMapaBing.Location = New System.Drawing.Point(12, 12)
        Me.PanelMapaBing.MapaTyp = CType(0, ObneDor.Fw.Base.eTypMapa)
        Me.PanelMapaBing.Name = "PanelMapaBing"
        Me.PanelMapaBing.NazovPracovnehoPrvku = Nothing
        Me.PanelMapaBing.oAplikaciaData = Nothing
        Me.PanelMapaBing.oAplikaciaWin = Nothing
        Me.PanelMapaBing.ReadOnly = False
        Me.PanelMapaBing.ReadOnlyPushPins = False
        Me.PanelMapaBing.Size = New System.Drawing.Size(760, 572)
        Me.PanelMapaBing.TabIndex = 0
        Me.PanelMapaBing.TrasaDatumCasZaciatok = New Date(2024, 2, 21, 12, 26, 30, 601)
        Me.PanelMapaBing.VypnutyZoomFitRefresh = False
        Me.PanelMapaBing.VypocetDopravaTyp = CType(0, ObneDor.Fw.Base.eTypVypocetDoprava)
        Me.PanelMapaBing.VypocetOptimalizaciaTyp = CType(0, ObneDor.Fw.Base.eTypVypocetOptimalizacia)
        Me.PanelMapaBing.ZobrazitPlanovanieTrasy = True
        '
        'BGridControlVysledok
        '
        Me.BGridControlVysledok.Location = New System.Drawing.Point(786, 33)
        Me.BGridControlVysledok.MainView = Me.BGridViewVysledok
        Me.BGridControlVysledok.Name = "BGridControlVysledok"
        Me.BGridControlVysledok.ShowOnlyPredefinedDetails = True
        Me.BGridControlVysledok.Size = New System.Drawing.Size(326, 551)
        Me.BGridControlVysledok.TabIndex = 1
        Me.BGridControlVysledok.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewVysledok})
        '
        'BGridViewVysledok
        '
        Me.BGridViewVysledok.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewVysledok.CallingControl = Nothing
        Me.BGridViewVysledok.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnSkupina, Me.GridColumnNazov, Me.GridColumnRok, Me.GridColumnPredosly, Me.GridColumnPredoslyPredosly})
        Me.BGridViewVysledok.GridControl = Me.BGridControlVysledok
        Me.BGridViewVysledok.MoveHistory = GridViewMoveHistory1
        Me.BGridViewVysledok.Name = "BGridViewVysledok"
        Me.BGridViewVysledok.Nastavovac = False
        Me.BGridViewVysledok.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewVysledok.OptionsBehavior.Editable = False
        Me.BGridViewVysledok.OptionsBehavior.ReadOnly = True
        Me.BGridViewVysledok.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.BGridViewVysledok.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewVysledok.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.BGridViewVysledok.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewVysledok.OptionsSelection.MultiSelect = True
        Me.BGridViewVysledok.OptionsView.ColumnAutoWidth = False
        Me.BGridViewVysledok.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewVysledok.OptionsView.ShowGroupPanel = False
        Me.BGridViewVysledok.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewVysledok.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewVysledok.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Full
        '
        'GridColumnSkupina
        '
        Me.GridColumnSkupina.Caption = resources.GetString("GridColumnSkupina.Caption")
        Me.GridColumnSkupina.FieldName = "Skupina"
        Me.GridColumnSkupina.Name = "GridColumnSkupina"
        Me.GridColumnSkupina.Visible = True
        Me.GridColumnSkupina.VisibleIndex = 0
        Me.GridColumnSkupina.Width = 60
        '
        'GridColumnNazov
        '
        Me.GridColumnNazov.Caption = resources.GetString("GridColumnNazov.Caption")
        Me.GridColumnNazov.FieldName = "Nazov"
        Me.GridColumnNazov.Name = "GridColumnNazov"
        Me.GridColumnNazov.Visible = True
        Me.GridColumnNazov.VisibleIndex = 1
        Me.GridColumnNazov.Width = 135
        '
        'GridColumnRok
        '
        Me.GridColumnRok.Caption = resources.GetString("GridColumnRok.Caption")
        Me.GridColumnRok.DisplayFormat.FormatString = "n2"
        Me.GridColumnRok.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnRok.FieldName = "Rok"
        Me.GridColumnRok.Name = "GridColumnRok"
        Me.GridColumnRok.Visible = True
        Me.GridColumnRok.VisibleIndex = 2
        Me.GridColumnRok.Width = 60
        '
        'GridColumnPredosly
        '
        Me.GridColumnPredosly.Caption = resources.GetString("GridColumnPredosly.Caption")
        Me.GridColumnPredosly.DisplayFormat.FormatString = "n2"
        Me.GridColumnPredosly.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPredosly.FieldName = "RokPredosly"
        Me.GridColumnPredosly.Name = "GridColumnPredosly"
        Me.GridColumnPredosly.Visible = True
        Me.GridColumnPredosly.VisibleIndex = 3
        Me.GridColumnPredosly.Width = 60
        '
        'GridColumnPredoslyPredosly
        '
        Me.GridColumnPredoslyPredosly.Caption = resources.GetString("GridColumnPredoslyPredosly.Caption")
        Me.GridColumnPredoslyPredosly.DisplayFormat.FormatString = "n2"
        Me.GridColumnPredoslyPredosly.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPredoslyPredosly.FieldName = "RokPredoslyPredosly"
        Me.GridColumnPredoslyPredosly.Name = "GridColumnPredoslyPredosly"
        Me.GridColumnPredoslyPredosly.Visible = True
        Me.GridColumnPredoslyPredosly.VisibleIndex = 4
        Me.GridColumnPredoslyPredosly.Width = 60
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlVysledok)
        Me.BLayoutControlMain.Controls.Add(Me.PanelMapaBing)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1012, 522, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(1124, 596)
        Me.BLayoutControlMain.TabIndex = 2
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemMapa, Me.BLayoutControlItemGrid, Me.SplitterItem1, Me.SimpleLabelItemOrganizacia})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(1124, 596)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemMapa
        '
        Me.BLayoutControlItemMapa.Control = Me.PanelMapaBing
        Me.BLayoutControlItemMapa.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemMapa.Name = "BLayoutControlItemMapa"
        Me.BLayoutControlItemMapa.Size = New System.Drawing.Size(764, 576)
        Me.BLayoutControlItemMapa.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemMapa.TextVisible = False
        '
        'BLayoutControlItemGrid
        '
        Me.BLayoutControlItemGrid.Control = Me.BGridControlVysledok
        Me.BLayoutControlItemGrid.Location = New System.Drawing.Point(774, 21)
        Me.BLayoutControlItemGrid.Name = "BLayoutControlItemGrid"
        Me.BLayoutControlItemGrid.Size = New System.Drawing.Size(330, 555)
        Me.BLayoutControlItemGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemGrid.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(764, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(10, 576)
        '
        'SimpleLabelItemOrganizacia
        '
        Me.SimpleLabelItemOrganizacia.AllowHotTrack = False
        Me.SimpleLabelItemOrganizacia.AppearanceItemCaption.FontSizeDelta = 2
        Me.SimpleLabelItemOrganizacia.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItemOrganizacia.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemOrganizacia.Location = New System.Drawing.Point(774, 0)
        Me.SimpleLabelItemOrganizacia.Name = "SimpleLabelItemOrganizacia"
        Me.SimpleLabelItemOrganizacia.Size = New System.Drawing.Size(330, 21)
        Me.SimpleLabelItemOrganizacia.Text = "..."
        Me.SimpleLabelItemOrganizacia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItemOrganizacia.TextSize = New System.Drawing.Size(12, 17)
        '
        'MapaBingOrganizacieMatSkup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1124, 596)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "MapaBingOrganizacieMatSkup"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BGridControlVysledok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewVysledok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemMapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelMapaBing As ObneDor.Fw.Win.uPanelMapaAzure
    Friend WithEvents BGridControlVysledok As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewVysledok As ObneDor.Fw.Win.bGridView
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItemMapa As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemGrid As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents GridColumnSkupina As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNazov As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnRok As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPredosly As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPredoslyPredosly As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleLabelItemOrganizacia As DevExpress.XtraLayout.SimpleLabelItem
End Class
