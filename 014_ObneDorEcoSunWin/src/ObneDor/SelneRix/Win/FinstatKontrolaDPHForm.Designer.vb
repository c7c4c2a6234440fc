Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FinstatKontrolaDPHForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FinstatKontrolaDPHForm))
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonExport = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridControlZoznam = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewZoznam = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnCisloFa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCislo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnOrganizacia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnChyba = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonExport)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZatvorit)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlZoznam)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1010, 235, 450, 400)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(772, 339)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonExport
        '
        Me.BSimpleButtonExport.EnterIndex = 0
        Me.BSimpleButtonExport.EnterMoveNextControl = False
        Me.BSimpleButtonExport.EnterStop = False
        Me.BSimpleButtonExport.Image = CType(resources.GetObject("BSimpleButtonExport.Image"), System.Drawing.Image)
        Me.BSimpleButtonExport.Location = New System.Drawing.Point(492, 312)
        Me.BSimpleButtonExport.Name = "BSimpleButtonExport"
        Me.BSimpleButtonExport.Size = New System.Drawing.Size(153, 22)
        Me.BSimpleButtonExport.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonExport.TabIndex = 6
        Me.BSimpleButtonExport.Text = "Uložiť do Excelu"
        '
        'BSimpleButtonZatvorit
        '
        Me.BSimpleButtonZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZatvorit.EnterIndex = 0
        Me.BSimpleButtonZatvorit.EnterMoveNextControl = False
        Me.BSimpleButtonZatvorit.EnterStop = False
        Me.BSimpleButtonZatvorit.Image = CType(resources.GetObject("BSimpleButtonZatvorit.Image"), System.Drawing.Image)
        Me.BSimpleButtonZatvorit.Location = New System.Drawing.Point(655, 312)
        Me.BSimpleButtonZatvorit.Name = "BSimpleButtonZatvorit"
        Me.BSimpleButtonZatvorit.Size = New System.Drawing.Size(112, 22)
        Me.BSimpleButtonZatvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZatvorit.TabIndex = 5
        Me.BSimpleButtonZatvorit.Text = "Zatvoriť"
        '
        'BGridControlZoznam
        '
        Me.BGridControlZoznam.Location = New System.Drawing.Point(5, 5)
        Me.BGridControlZoznam.MainView = Me.BGridViewZoznam
        Me.BGridControlZoznam.Name = "BGridControlZoznam"
        Me.BGridControlZoznam.ShowOnlyPredefinedDetails = True
        Me.BGridControlZoznam.Size = New System.Drawing.Size(762, 297)
        Me.BGridControlZoznam.TabIndex = 4
        Me.BGridControlZoznam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewZoznam})
        '
        'BGridViewZoznam
        '
        Me.BGridViewZoznam.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewZoznam.CallingControl = Nothing
        Me.BGridViewZoznam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnCisloFa, Me.GridColumnCislo, Me.GridColumnDatum, Me.GridColumnOrganizacia, Me.GridColumnChyba})
        Me.BGridViewZoznam.GridControl = Me.BGridControlZoznam
        Me.BGridViewZoznam.MoveHistory = GridViewMoveHistory1
        Me.BGridViewZoznam.Name = "BGridViewZoznam"
        Me.BGridViewZoznam.Nastavovac = False
        Me.BGridViewZoznam.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewZoznam.OptionsBehavior.Editable = False
        Me.BGridViewZoznam.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.BGridViewZoznam.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewZoznam.OptionsSelection.MultiSelect = True
        Me.BGridViewZoznam.OptionsView.ColumnAutoWidth = False
        Me.BGridViewZoznam.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewZoznam.OptionsView.ShowGroupPanel = False
        Me.BGridViewZoznam.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewZoznam.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewZoznam.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnCisloFa, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.BGridViewZoznam.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.No
        '
        'GridColumnCisloFa
        '
        Me.GridColumnCisloFa.Caption = "Číslo Fa"
        Me.GridColumnCisloFa.FieldName = "Doklad.CisloFa"
        Me.GridColumnCisloFa.Name = "GridColumnCisloFa"
        Me.GridColumnCisloFa.Visible = True
        Me.GridColumnCisloFa.VisibleIndex = 0
        '
        'GridColumnCislo
        '
        Me.GridColumnCislo.Caption = "Číslo"
        Me.GridColumnCislo.FieldName = "Doklad.Cislo"
        Me.GridColumnCislo.Name = "GridColumnCislo"
        Me.GridColumnCislo.Visible = True
        Me.GridColumnCislo.VisibleIndex = 1
        '
        'GridColumnDatum
        '
        Me.GridColumnDatum.Caption = "Dátum"
        Me.GridColumnDatum.FieldName = "Doklad.DatumDanPln"
        Me.GridColumnDatum.Name = "GridColumnDatum"
        Me.GridColumnDatum.Visible = True
        Me.GridColumnDatum.VisibleIndex = 2
        '
        'GridColumnOrganizacia
        '
        Me.GridColumnOrganizacia.Caption = "Organizácia"
        Me.GridColumnOrganizacia.FieldName = "Doklad.Organizacia.Nazov"
        Me.GridColumnOrganizacia.Name = "GridColumnOrganizacia"
        Me.GridColumnOrganizacia.Visible = True
        Me.GridColumnOrganizacia.VisibleIndex = 3
        Me.GridColumnOrganizacia.Width = 212
        '
        'GridColumnChyba
        '
        Me.GridColumnChyba.Caption = "Chyba"
        Me.GridColumnChyba.FieldName = "Chyba"
        Me.GridColumnChyba.Name = "GridColumnChyba"
        Me.GridColumnChyba.Visible = True
        Me.GridColumnChyba.VisibleIndex = 4
        Me.GridColumnChyba.Width = 283
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3})
        Me.LayoutControlGroupMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(772, 339)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridControlZoznam
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(772, 307)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonZatvorit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(650, 307)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(122, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 307)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(487, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonExport
        Me.LayoutControlItem3.Location = New System.Drawing.Point(487, 307)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(163, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'FinstatKontrolaDPHForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 339)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FinstatKontrolaDPHForm"
        Me.Text = "Kontrola IČDPH podľa Finstat"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridControlZoznam As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewZoznam As ObneDor.Fw.Win.bGridView
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonZatvorit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GridColumnCisloFa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCislo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnOrganizacia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnChyba As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSimpleButtonExport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
