Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Namespace SelneRix.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopEKasaDenneUzavierky
    Inherits bXtraForm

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
        Dim MoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopEKasaDenneUzavierky))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridControlUzavierky = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewUzavierky = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnDatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPocetPD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPocetUF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPocetVK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPocetVY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSumaPD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSumaUF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSumaVK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSumaVY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSimpleButtonZatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZobrazitDen = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOdoslat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlUzavierky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewUzavierky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdoslat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlUzavierky)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZatvorit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZobrazitDen)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(945, 128, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(942, 375)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BGridControlUzavierky
        '
        Me.BGridControlUzavierky.Location = New System.Drawing.Point(12, 12)
        Me.BGridControlUzavierky.MainView = Me.BGridViewUzavierky
        Me.BGridControlUzavierky.Name = "BGridControlUzavierky"
        Me.BGridControlUzavierky.ShowOnlyPredefinedDetails = True
        Me.BGridControlUzavierky.Size = New System.Drawing.Size(918, 325)
        Me.BGridControlUzavierky.TabIndex = 6
        Me.BGridControlUzavierky.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewUzavierky})
        '
        'BGridViewUzavierky
        '
        Me.BGridViewUzavierky.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewUzavierky.CallingControl = Nothing
        Me.BGridViewUzavierky.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnDatum, Me.GridColumnPocetPD, Me.GridColumnPocetUF, Me.GridColumnPocetVK, Me.GridColumnPocetVY, Me.GridColumnSumaPD, Me.GridColumnSumaUF, Me.GridColumnSumaVK, Me.GridColumnSumaVY, Me.GridColumn9, Me.GridColumn10})
        Me.BGridViewUzavierky.GridControl = Me.BGridControlUzavierky
        Me.BGridViewUzavierky.MoveHistory = MoveHistory1
        Me.BGridViewUzavierky.Name = "BGridViewUzavierky"
        Me.BGridViewUzavierky.Nastavovac = False
        Me.BGridViewUzavierky.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewUzavierky.OptionsBehavior.Editable = False
        Me.BGridViewUzavierky.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
        Me.BGridViewUzavierky.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridViewUzavierky.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.BGridViewUzavierky.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewUzavierky.OptionsSelection.MultiSelect = True
        Me.BGridViewUzavierky.OptionsView.ColumnAutoWidth = False
        Me.BGridViewUzavierky.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewUzavierky.OptionsView.ShowGroupPanel = False
        Me.BGridViewUzavierky.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewUzavierky.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewUzavierky.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Disabled
        '
        'GridColumnDatum
        '
        Me.GridColumnDatum.Caption = "Dátum"
        Me.GridColumnDatum.DisplayFormat.FormatString = "d"
        Me.GridColumnDatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnDatum.FieldName = "Datum"
        Me.GridColumnDatum.Name = "GridColumnDatum"
        Me.GridColumnDatum.Visible = True
        Me.GridColumnDatum.VisibleIndex = 0
        '
        'GridColumnPocetPD
        '
        Me.GridColumnPocetPD.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPocetPD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPocetPD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPocetPD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPocetPD.Caption = "Počet PD"
        Me.GridColumnPocetPD.DisplayFormat.FormatString = "n0"
        Me.GridColumnPocetPD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPocetPD.FieldName = "PocetPD"
        Me.GridColumnPocetPD.Name = "GridColumnPocetPD"
        Me.GridColumnPocetPD.Visible = True
        Me.GridColumnPocetPD.VisibleIndex = 1
        '
        'GridColumnPocetUF
        '
        Me.GridColumnPocetUF.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPocetUF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPocetUF.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPocetUF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPocetUF.Caption = "Počet UF"
        Me.GridColumnPocetUF.DisplayFormat.FormatString = "n0"
        Me.GridColumnPocetUF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPocetUF.FieldName = "PocetUF"
        Me.GridColumnPocetUF.Name = "GridColumnPocetUF"
        Me.GridColumnPocetUF.Visible = True
        Me.GridColumnPocetUF.VisibleIndex = 2
        '
        'GridColumnPocetVK
        '
        Me.GridColumnPocetVK.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPocetVK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPocetVK.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPocetVK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPocetVK.Caption = "Počet VK"
        Me.GridColumnPocetVK.DisplayFormat.FormatString = "n0"
        Me.GridColumnPocetVK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPocetVK.FieldName = "PocetVK"
        Me.GridColumnPocetVK.Name = "GridColumnPocetVK"
        Me.GridColumnPocetVK.Visible = True
        Me.GridColumnPocetVK.VisibleIndex = 3
        '
        'GridColumnPocetVY
        '
        Me.GridColumnPocetVY.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPocetVY.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPocetVY.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPocetVY.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPocetVY.Caption = "Počet VY"
        Me.GridColumnPocetVY.DisplayFormat.FormatString = "n0"
        Me.GridColumnPocetVY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPocetVY.FieldName = "PocetVY"
        Me.GridColumnPocetVY.Name = "GridColumnPocetVY"
        Me.GridColumnPocetVY.Visible = True
        Me.GridColumnPocetVY.VisibleIndex = 4
        '
        'GridColumnSumaPD
        '
        Me.GridColumnSumaPD.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSumaPD.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSumaPD.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnSumaPD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSumaPD.Caption = "Suma PD"
        Me.GridColumnSumaPD.DisplayFormat.FormatString = "n2"
        Me.GridColumnSumaPD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSumaPD.FieldName = "SumaPD"
        Me.GridColumnSumaPD.Name = "GridColumnSumaPD"
        Me.GridColumnSumaPD.Visible = True
        Me.GridColumnSumaPD.VisibleIndex = 5
        '
        'GridColumnSumaUF
        '
        Me.GridColumnSumaUF.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSumaUF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSumaUF.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnSumaUF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSumaUF.Caption = "Suma UF"
        Me.GridColumnSumaUF.DisplayFormat.FormatString = "n2"
        Me.GridColumnSumaUF.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSumaUF.FieldName = "SumaUF"
        Me.GridColumnSumaUF.Name = "GridColumnSumaUF"
        Me.GridColumnSumaUF.Visible = True
        Me.GridColumnSumaUF.VisibleIndex = 6
        '
        'GridColumnSumaVK
        '
        Me.GridColumnSumaVK.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSumaVK.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSumaVK.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnSumaVK.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSumaVK.Caption = "Suma VK"
        Me.GridColumnSumaVK.DisplayFormat.FormatString = "n2"
        Me.GridColumnSumaVK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSumaVK.FieldName = "SumaVK"
        Me.GridColumnSumaVK.Name = "GridColumnSumaVK"
        Me.GridColumnSumaVK.Visible = True
        Me.GridColumnSumaVK.VisibleIndex = 7
        '
        'GridColumnSumaVY
        '
        Me.GridColumnSumaVY.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSumaVY.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSumaVY.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnSumaVY.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnSumaVY.Caption = "Suma VY"
        Me.GridColumnSumaVY.DisplayFormat.FormatString = "n2"
        Me.GridColumnSumaVY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSumaVY.FieldName = "SumaVY"
        Me.GridColumnSumaVY.Name = "GridColumnSumaVY"
        Me.GridColumnSumaVY.Visible = True
        Me.GridColumnSumaVY.VisibleIndex = 8
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn9.Caption = "Poč. zostatok"
        Me.GridColumn9.DisplayFormat.FormatString = "n2"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "ZostatokPociatocny"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 9
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn10.Caption = "Kon. zostatok"
        Me.GridColumn10.DisplayFormat.FormatString = "n2"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "ZostatokKoncovy"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 10
        '
        'BSimpleButtonZatvorit
        '
        Me.BSimpleButtonZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZatvorit.EnterIndex = 0
        Me.BSimpleButtonZatvorit.EnterMoveNextControl = False
        Me.BSimpleButtonZatvorit.EnterStop = False
        Me.BSimpleButtonZatvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZatvorit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZatvorit.Location = New System.Drawing.Point(809, 341)
        Me.BSimpleButtonZatvorit.Name = "BSimpleButtonZatvorit"
        Me.BSimpleButtonZatvorit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZatvorit.Size = New System.Drawing.Size(121, 22)
        Me.BSimpleButtonZatvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZatvorit.TabIndex = 5
        Me.BSimpleButtonZatvorit.Text = "Zatvoriť"
        '
        'BSimpleButtonZobrazitDen
        '
        Me.BSimpleButtonZobrazitDen.EnterIndex = 0
        Me.BSimpleButtonZobrazitDen.EnterMoveNextControl = False
        Me.BSimpleButtonZobrazitDen.EnterStop = False
        Me.BSimpleButtonZobrazitDen.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZobrazitDen.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZobrazitDen.Location = New System.Drawing.Point(586, 341)
        Me.BSimpleButtonZobrazitDen.Name = "BSimpleButtonZobrazitDen"
        Me.BSimpleButtonZobrazitDen.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZobrazitDen.Size = New System.Drawing.Size(219, 22)
        Me.BSimpleButtonZobrazitDen.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZobrazitDen.TabIndex = 4
        Me.BSimpleButtonZobrazitDen.Text = "Zobraziť doklady za deň"
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.BLayoutControlItemOdoslat, Me.BLayoutControlItemZrusit, Me.BLayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(942, 375)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 329)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(574, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOdoslat
        '
        Me.BLayoutControlItemOdoslat.Control = Me.BSimpleButtonZobrazitDen
        Me.BLayoutControlItemOdoslat.Location = New System.Drawing.Point(574, 329)
        Me.BLayoutControlItemOdoslat.Name = "BLayoutControlItemOdoslat"
        Me.BLayoutControlItemOdoslat.Size = New System.Drawing.Size(223, 26)
        Me.BLayoutControlItemOdoslat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdoslat.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZatvorit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(797, 329)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(125, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BGridControlUzavierky
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(922, 329)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'ShopEKasaDenneUzavierky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZatvorit
        Me.ClientSize = New System.Drawing.Size(942, 375)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ShopEKasaDenneUzavierky"
        Me.Text = "Denné predaje"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlUzavierky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewUzavierky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdoslat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BGridControlUzavierky As bGridControl
    Friend WithEvents BGridViewUzavierky As bGridView
    Friend WithEvents BSimpleButtonZatvorit As bSimpleButton
    Friend WithEvents BSimpleButtonZobrazitDen As bSimpleButton
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOdoslat As bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents GridColumnDatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPocetPD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPocetUF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPocetVK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPocetVY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSumaPD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSumaUF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSumaVK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSumaVY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn

End Class
End Namespace
