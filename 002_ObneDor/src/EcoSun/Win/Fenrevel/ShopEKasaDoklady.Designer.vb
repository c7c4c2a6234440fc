Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShopEKasaDoklady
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
    Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
    Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShopEKasaDoklady))
    Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
    Me.BGridControlDoklady = New ObneDor.Fw.Win.bGridControl()
    Me.BGridViewDoklady = New ObneDor.Fw.Win.bGridView()
    Me.GridColumnDatumCas = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnCislo = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnSuma = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnTyp = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnTotal = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.GridColumnID = New DevExpress.XtraGrid.Columns.GridColumn()
    Me.BSimpleButtonZatvorit = New ObneDor.Fw.Win.bSimpleButton()
    Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControlMain.SuspendLayout()
    CType(Me.BGridControlDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BGridViewDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControlMain
    '
    Me.BLayoutControlMain.Controls.Add(Me.BGridControlDoklady)
    Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZatvorit)
    Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControlMain.Name = "BLayoutControlMain"
    Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(945, 128, 650, 400)
    Me.BLayoutControlMain.Root = Me.Root
    Me.BLayoutControlMain.Size = New System.Drawing.Size(687, 398)
    Me.BLayoutControlMain.TabIndex = 0
    Me.BLayoutControlMain.Text = "BLayoutControl1"
    '
    'BGridControlDoklady
    '
    Me.BGridControlDoklady.Location = New System.Drawing.Point(12, 12)
    Me.BGridControlDoklady.MainView = Me.BGridViewDoklady
    Me.BGridControlDoklady.Name = "BGridControlDoklady"
    Me.BGridControlDoklady.ShowOnlyPredefinedDetails = True
    Me.BGridControlDoklady.Size = New System.Drawing.Size(663, 348)
    Me.BGridControlDoklady.TabIndex = 6
    Me.BGridControlDoklady.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewDoklady})
    '
    'BGridViewDoklady
    '
    Me.BGridViewDoklady.Appearance.EvenRow.Options.UseBackColor = True
    Me.BGridViewDoklady.CallingControl = Nothing
    Me.BGridViewDoklady.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnDatumCas, Me.GridColumnCislo, Me.GridColumnSuma, Me.GridColumnTyp, Me.GridColumnTotal, Me.GridColumnID})
    Me.BGridViewDoklady.GridControl = Me.BGridControlDoklady
    Me.BGridViewDoklady.MoveHistory = GridViewMoveHistory1
    Me.BGridViewDoklady.Name = "BGridViewDoklady"
    Me.BGridViewDoklady.Nastavovac = False
    Me.BGridViewDoklady.OptionsBehavior.AllowIncrementalSearch = True
    Me.BGridViewDoklady.OptionsBehavior.Editable = False
    Me.BGridViewDoklady.OptionsDetail.DetailMode = DevExpress.XtraGrid.Views.Grid.DetailMode.Embedded
    Me.BGridViewDoklady.OptionsFilter.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.[True]
    Me.BGridViewDoklady.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
    Me.BGridViewDoklady.OptionsMenu.ShowConditionalFormattingItem = True
    Me.BGridViewDoklady.OptionsSelection.MultiSelect = True
    Me.BGridViewDoklady.OptionsView.ColumnAutoWidth = False
    Me.BGridViewDoklady.OptionsView.EnableAppearanceEvenRow = True
    Me.BGridViewDoklady.OptionsView.ShowGroupPanel = False
    Me.BGridViewDoklady.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
    Me.BGridViewDoklady.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
    Me.BGridViewDoklady.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnDatumCas, DevExpress.Data.ColumnSortOrder.Ascending)})
    Me.BGridViewDoklady.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.Janosko
    '
    'GridColumnDatumCas
    '
    Me.GridColumnDatumCas.Caption = "Dátum a čas"
    Me.GridColumnDatumCas.DisplayFormat.FormatString = "G"
    Me.GridColumnDatumCas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.GridColumnDatumCas.FieldName = "Datum"
    Me.GridColumnDatumCas.Name = "GridColumnDatumCas"
    Me.GridColumnDatumCas.Visible = True
    Me.GridColumnDatumCas.VisibleIndex = 0
    Me.GridColumnDatumCas.Width = 122
    '
    'GridColumnCislo
    '
    Me.GridColumnCislo.AppearanceCell.Options.UseTextOptions = True
    Me.GridColumnCislo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.GridColumnCislo.AppearanceHeader.Options.UseTextOptions = True
    Me.GridColumnCislo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.GridColumnCislo.Caption = "Číslo"
    Me.GridColumnCislo.FieldName = "Cislo"
    Me.GridColumnCislo.Name = "GridColumnCislo"
    Me.GridColumnCislo.Visible = True
    Me.GridColumnCislo.VisibleIndex = 1
    '
    'GridColumnSuma
    '
    Me.GridColumnSuma.AppearanceCell.Options.UseTextOptions = True
    Me.GridColumnSuma.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.GridColumnSuma.AppearanceHeader.Options.UseTextOptions = True
    Me.GridColumnSuma.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.GridColumnSuma.Caption = "Suma"
    Me.GridColumnSuma.DisplayFormat.FormatString = "n2"
    Me.GridColumnSuma.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.GridColumnSuma.FieldName = "Suma"
    Me.GridColumnSuma.Name = "GridColumnSuma"
    Me.GridColumnSuma.Visible = True
    Me.GridColumnSuma.VisibleIndex = 3
    Me.GridColumnSuma.Width = 87
    '
    'GridColumnTyp
    '
    Me.GridColumnTyp.Caption = "Typ"
    Me.GridColumnTyp.FieldName = "Typ"
    Me.GridColumnTyp.Name = "GridColumnTyp"
    Me.GridColumnTyp.Visible = True
    Me.GridColumnTyp.VisibleIndex = 2
    Me.GridColumnTyp.Width = 104
    '
    'GridColumnTotal
    '
    Me.GridColumnTotal.AppearanceCell.Options.UseTextOptions = True
    Me.GridColumnTotal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.GridColumnTotal.AppearanceHeader.Options.UseTextOptions = True
    Me.GridColumnTotal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.GridColumnTotal.Caption = "Total"
    Me.GridColumnTotal.DisplayFormat.FormatString = "n2"
    Me.GridColumnTotal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.GridColumnTotal.FieldName = "Total"
    Me.GridColumnTotal.Name = "GridColumnTotal"
    Me.GridColumnTotal.Visible = True
    Me.GridColumnTotal.VisibleIndex = 4
    '
    'GridColumnID
    '
    Me.GridColumnID.Caption = "Externé číslo"
    Me.GridColumnID.FieldName = "ID"
    Me.GridColumnID.Name = "GridColumnID"
    Me.GridColumnID.Visible = True
    Me.GridColumnID.VisibleIndex = 5
    Me.GridColumnID.Width = 157
    '
    'BSimpleButtonZatvorit
    '
    Me.BSimpleButtonZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.BSimpleButtonZatvorit.EnterIndex = 0
    Me.BSimpleButtonZatvorit.EnterMoveNextControl = False
    Me.BSimpleButtonZatvorit.EnterStop = False
    Me.BSimpleButtonZatvorit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZatvorit.ImageOptions.Image"), System.Drawing.Image)
    Me.BSimpleButtonZatvorit.Location = New System.Drawing.Point(511, 364)
    Me.BSimpleButtonZatvorit.Name = "BSimpleButtonZatvorit"
    Me.BSimpleButtonZatvorit.PaintDisabledAsEnabled = False
    Me.BSimpleButtonZatvorit.Size = New System.Drawing.Size(164, 22)
    Me.BSimpleButtonZatvorit.StyleController = Me.BLayoutControlMain
    Me.BSimpleButtonZatvorit.TabIndex = 5
    Me.BSimpleButtonZatvorit.Text = "Zatvoriť"
    '
    'Root
    '
    Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.Root.GroupBordersVisible = False
    Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemZrusit, Me.BLayoutControlItem3, Me.EmptySpaceItem1})
    Me.Root.Name = "Root"
    Me.Root.Size = New System.Drawing.Size(687, 398)
    Me.Root.TextVisible = False
    '
    'BLayoutControlItemZrusit
    '
    Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZatvorit
    Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(499, 352)
    Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
    Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(168, 26)
    Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItemZrusit.TextVisible = False
    '
    'BLayoutControlItem3
    '
    Me.BLayoutControlItem3.Control = Me.BGridControlDoklady
    Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
    Me.BLayoutControlItem3.Size = New System.Drawing.Size(667, 352)
    Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.BLayoutControlItem3.TextVisible = False
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 352)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(499, 26)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'ShopEKasaDoklady
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.BSimpleButtonZatvorit
    Me.ClientSize = New System.Drawing.Size(687, 398)
    Me.Controls.Add(Me.BLayoutControlMain)
    Me.Name = "ShopEKasaDoklady"
    Me.Text = "Dnešné doklady"
    CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControlMain.ResumeLayout(False)
    CType(Me.BGridControlDoklady, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BGridViewDoklady, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
  Friend WithEvents Root As Fw.Win.bLayoutControlGroup
  Friend WithEvents BGridControlDoklady As Fw.Win.bGridControl
  Friend WithEvents BGridViewDoklady As Fw.Win.bGridView
  Friend WithEvents BSimpleButtonZatvorit As Fw.Win.bSimpleButton
  Friend WithEvents BLayoutControlItemZrusit As Fw.Win.bLayoutControlItem
  Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
  Friend WithEvents GridColumnCislo As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents GridColumnDatumCas As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents GridColumnSuma As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents GridColumnTyp As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents GridColumnTotal As DevExpress.XtraGrid.Columns.GridColumn
  Friend WithEvents GridColumnID As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
