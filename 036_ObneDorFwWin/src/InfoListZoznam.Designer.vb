<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class InfoListZoznam
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfoListZoznam))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.GCObrazok = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GCPoznamka = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.ImageComboBoxEdit1 = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GCPopis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GCPorCislo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemNadpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.ImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNadpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GCObrazok
        '
        Me.GCObrazok.AppearanceCell.Options.UseTextOptions = True
        Me.GCObrazok.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        resources.ApplyResources(Me.GCObrazok, "GCObrazok")
        Me.GCObrazok.FieldName = "Obrazok"
        Me.GCObrazok.Name = "GCObrazok"
        '
        'GCPoznamka
        '
        Me.GCPoznamka.AppearanceCell.Options.UseTextOptions = True
        Me.GCPoznamka.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GCPoznamka.FieldName = "Poznamka"
        Me.GCPoznamka.Name = "GCPoznamka"
        resources.ApplyResources(Me.GCPoznamka, "GCPoznamka")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BGridControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(991, 389, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'ImageComboBoxEdit1
        '
        resources.ApplyResources(Me.ImageComboBoxEdit1, "ImageComboBoxEdit1")
        Me.ImageComboBoxEdit1.Name = "ImageComboBoxEdit1"
        Me.ImageComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ImageComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ImageComboBoxEdit1.StyleController = Me.BLayoutControl1
        '
        'BMemoEdit1
        '
        resources.ApplyResources(Me.BMemoEdit1, "BMemoEdit1")
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.NoUpAndDown = False
        Me.BMemoEdit1.Properties.Appearance.ForeColor = CType(resources.GetObject("BMemoEdit1.Properties.Appearance.ForeColor"), System.Drawing.Color)
        Me.BMemoEdit1.Properties.Appearance.Options.UseForeColor = True
        Me.BMemoEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.BMemoEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BMemoEdit1.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BMemoEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BMemoEdit1.Properties.HideSelection = False
        Me.BMemoEdit1.Properties.ReadOnly = True
        Me.BMemoEdit1.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        Me.BMemoEdit1.TabStop = False
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = My.Resources.Action_Close
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BGridControl1
        '
        Me.BGridControl1.EmbeddedNavigator.Margin = CType(resources.GetObject("BGridControl1.EmbeddedNavigator.Margin"), System.Windows.Forms.Padding)
        GridLevelNode1.RelationName = "Level1"
        Me.BGridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        resources.ApplyResources(Me.BGridControl1, "BGridControl1")
        Me.BGridControl1.MainView = Me.BGridView1
        Me.BGridControl1.Name = "BGridControl1"
        Me.BGridControl1.ShowOnlyPredefinedDetails = True
        Me.BGridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridView1})
        '
        'BGridView1
        '
        Me.BGridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GCObrazok, Me.GCPopis, Me.GCPorCislo, Me.GCPoznamka})
        Me.BGridView1.CustomizationFormBounds = New System.Drawing.Rectangle(789, 447, 210, 172)
        Me.BGridView1.GridControl = Me.BGridControl1
        Me.BGridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.BGridView1.Name = "BGridView1"
        Me.BGridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridView1.OptionsBehavior.Editable = False
        Me.BGridView1.OptionsSelection.MultiSelect = True
        Me.BGridView1.OptionsView.ColumnAutoWidth = False
        Me.BGridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.False
        Me.BGridView1.OptionsView.ShowGroupPanel = False
        Me.BGridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.BGridView1.OptionsView.ShowIndicator = False
        Me.BGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        Me.BGridView1.RowHeight = 10
        Me.BGridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GCPorCislo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GCPopis
        '
        Me.GCPopis.AppearanceCell.Options.UseTextOptions = True
        Me.GCPopis.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        resources.ApplyResources(Me.GCPopis, "GCPopis")
        Me.GCPopis.FieldName = "Popis"
        Me.GCPopis.Name = "GCPopis"
        '
        'GCPorCislo
        '
        Me.GCPorCislo.AppearanceCell.Options.UseTextOptions = True
        Me.GCPorCislo.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        resources.ApplyResources(Me.GCPorCislo, "GCPorCislo")
        Me.GCPorCislo.FieldName = "PorCislo"
        Me.GCPorCislo.Name = "GCPorCislo"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = My.Resources.MenuBar_Print
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItemNadpis, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem4})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(767, 450)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridControl1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(767, 388)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemNadpis
        '
        Me.LayoutControlItemNadpis.Control = Me.BMemoEdit1
        resources.ApplyResources(Me.LayoutControlItemNadpis, "LayoutControlItemNadpis")
        Me.LayoutControlItemNadpis.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemNadpis.Name = "LayoutControlItemNadpis"
        Me.LayoutControlItemNadpis.Size = New System.Drawing.Size(643, 30)
        Me.LayoutControlItemNadpis.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemNadpis.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(573, 418)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(101, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 418)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(573, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(674, 418)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(93, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.ImageComboBoxEdit1
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(643, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(124, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(41, 13)
        '
        'InfoListZoznam
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LayNewPouzit = False
        Me.Name = "InfoListZoznam"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.ImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNadpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BGridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BGridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GCObrazok As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GCPopis As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GCPorCislo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GCPoznamka As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BMemoEdit1 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItemNadpis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As bSimpleButton
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents ImageComboBoxEdit1 As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
End Class
