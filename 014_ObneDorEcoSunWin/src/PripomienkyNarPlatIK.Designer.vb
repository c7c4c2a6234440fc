<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PripomienkyNarPlatIK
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PripomienkyNarPlatIK))
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZatvorit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridControlZoznam = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewZoznam = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnOsoba = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnDni = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTyp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BCheckEditDnesUzNie = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemDnesUzNie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZoznam = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZatvorit = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDnesUzNie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDnesUzNie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZoznam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZatvorit)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlZoznam)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditDnesUzNie)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(640, 271)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonZatvorit
        '
        Me.BSimpleButtonZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZatvorit.EnterIndex = 0
        Me.BSimpleButtonZatvorit.EnterMoveNextControl = False
        Me.BSimpleButtonZatvorit.EnterStop = False
        Me.BSimpleButtonZatvorit.Image = CType(resources.GetObject("BSimpleButtonZatvorit.Image"), System.Drawing.Image)
        Me.BSimpleButtonZatvorit.Location = New System.Drawing.Point(474, 234)
        Me.BSimpleButtonZatvorit.Name = "BSimpleButtonZatvorit"
        Me.BSimpleButtonZatvorit.Size = New System.Drawing.Size(151, 22)
        Me.BSimpleButtonZatvorit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZatvorit.TabIndex = 6
        Me.BSimpleButtonZatvorit.Text = resources.GetString("BSimpleButtonZatvorit.Text")
        '
        'BGridControlZoznam
        '
        Me.BGridControlZoznam.Location = New System.Drawing.Point(15, 15)
        Me.BGridControlZoznam.MainView = Me.BGridViewZoznam
        Me.BGridControlZoznam.Name = "BGridControlZoznam"
        Me.BGridControlZoznam.ShowOnlyPredefinedDetails = True
        Me.BGridControlZoznam.Size = New System.Drawing.Size(610, 209)
        Me.BGridControlZoznam.TabIndex = 5
        Me.BGridControlZoznam.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewZoznam})
        '
        'BGridViewZoznam
        '
        Me.BGridViewZoznam.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewZoznam.CallingControl = Nothing
        Me.BGridViewZoznam.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnOsoba, Me.GridColumnDni, Me.GridColumnTyp})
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
        Me.BGridViewZoznam.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.ShowInnerCollections
        '
        'GridColumnOsoba
        '
        Me.GridColumnOsoba.Caption = resources.GetString("GridColumnOsoba.Caption")
        Me.GridColumnOsoba.FieldName = "Osoba.PriezviskoMenoTitul"
        Me.GridColumnOsoba.Name = "GridColumnOsoba"
        Me.GridColumnOsoba.Visible = True
        Me.GridColumnOsoba.VisibleIndex = 0
        Me.GridColumnOsoba.Width = 253
        '
        'GridColumnDni
        '
        Me.GridColumnDni.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnDni.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDni.Caption = resources.GetString("GridColumnDni.Caption")
        Me.GridColumnDni.FieldName = "Dni"
        Me.GridColumnDni.Name = "GridColumnDni"
        Me.GridColumnDni.Visible = True
        Me.GridColumnDni.VisibleIndex = 1
        Me.GridColumnDni.Width = 131
        '
        'GridColumnTyp
        '
        Me.GridColumnTyp.Caption = resources.GetString("GridColumnTyp.Caption")
        Me.GridColumnTyp.FieldName = "Typ"
        Me.GridColumnTyp.Name = "GridColumnTyp"
        Me.GridColumnTyp.Visible = True
        Me.GridColumnTyp.VisibleIndex = 2
        Me.GridColumnTyp.Width = 178
        '
        'BCheckEditDnesUzNie
        '
        Me.BCheckEditDnesUzNie.EnterIndex = 0
        Me.BCheckEditDnesUzNie.EnterStop = False
        Me.BCheckEditDnesUzNie.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDnesUzNie.Location = New System.Drawing.Point(15, 234)
        Me.BCheckEditDnesUzNie.Name = "BCheckEditDnesUzNie"
        Me.BCheckEditDnesUzNie.Properties.Caption = resources.GetString("BCheckEditDnesUzNie.Properties.Caption")
        Me.BCheckEditDnesUzNie.Size = New System.Drawing.Size(449, 19)
        Me.BCheckEditDnesUzNie.StyleController = Me.BLayoutControlMain
        Me.BCheckEditDnesUzNie.TabIndex = 4
        '
        'LayoutControlGroupRoot
        '
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDnesUzNie, Me.LayoutControlItemZoznam, Me.LayoutControlItemZatvorit})
        Me.LayoutControlGroupRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupRoot.Name = "LayoutControlGroupRoot"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(640, 271)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'LayoutControlItemDnesUzNie
        '
        Me.LayoutControlItemDnesUzNie.Control = Me.BCheckEditDnesUzNie
        Me.LayoutControlItemDnesUzNie.Location = New System.Drawing.Point(0, 219)
        Me.LayoutControlItemDnesUzNie.Name = "LayoutControlItemDnesUzNie"
        Me.LayoutControlItemDnesUzNie.Size = New System.Drawing.Size(459, 32)
        Me.LayoutControlItemDnesUzNie.Text = resources.GetString("LayoutControlItemDnesUzNie.Text")
        Me.LayoutControlItemDnesUzNie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDnesUzNie.TextVisible = False
        '
        'LayoutControlItemZoznam
        '
        Me.LayoutControlItemZoznam.Control = Me.BGridControlZoznam
        Me.LayoutControlItemZoznam.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemZoznam.Name = "LayoutControlItemZoznam"
        Me.LayoutControlItemZoznam.Size = New System.Drawing.Size(620, 219)
        Me.LayoutControlItemZoznam.Text = resources.GetString("LayoutControlItemZoznam.Text")
        Me.LayoutControlItemZoznam.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZoznam.TextVisible = False
        '
        'LayoutControlItemZatvorit
        '
        Me.LayoutControlItemZatvorit.Control = Me.BSimpleButtonZatvorit
        Me.LayoutControlItemZatvorit.Location = New System.Drawing.Point(459, 219)
        Me.LayoutControlItemZatvorit.Name = "LayoutControlItemZatvorit"
        Me.LayoutControlItemZatvorit.Size = New System.Drawing.Size(161, 32)
        Me.LayoutControlItemZatvorit.Text = resources.GetString("LayoutControlItemZatvorit.Text")
        Me.LayoutControlItemZatvorit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZatvorit.TextVisible = False
        '
        'PripomienkyNarPlatIK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZatvorit
        Me.ClientSize = New System.Drawing.Size(640, 271)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "PripomienkyNarPlatIK"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDnesUzNie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDnesUzNie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZoznam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZatvorit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCheckEditDnesUzNie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItemDnesUzNie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridControlZoznam As ObneDor.Fw.Win.bGridControl
    Friend WithEvents BGridViewZoznam As ObneDor.Fw.Win.bGridView
    Friend WithEvents LayoutControlItemZoznam As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnOsoba As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDni As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTyp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BSimpleButtonZatvorit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemZatvorit As ObneDor.Fw.Win.bLayoutControlItem
End Class
