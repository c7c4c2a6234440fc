Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZapocetVyberOrganizacie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZapocetVyberOrganizacie))
        Dim GridViewMoveHistory1 As ObneDor.Fw.Win.GridViewMoveHistory = New ObneDor.Fw.Win.GridViewMoveHistory()
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BGridControlOrganizacie = New ObneDor.Fw.Win.bGridControl()
        Me.BGridViewOrganizacie = New ObneDor.Fw.Win.bGridView()
        Me.GridColumnOrganizacia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSumaLava = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSumaPrava = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMena = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemOrganizacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BGridControlOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridViewOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControlMain.Controls.Add(Me.BGridControlOrganizacie)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(663, 62, 450, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(759, 310)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(617, 276)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(130, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 6
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(429, 276)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(184, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOK.TabIndex = 5
        Me.BSimpleButtonOK.Text = "Vybrať"
        '
        'BGridControlOrganizacie
        '
        Me.BGridControlOrganizacie.Location = New System.Drawing.Point(12, 12)
        Me.BGridControlOrganizacie.MainView = Me.BGridViewOrganizacie
        Me.BGridControlOrganizacie.Name = "BGridControlOrganizacie"
        Me.BGridControlOrganizacie.ShowOnlyPredefinedDetails = True
        Me.BGridControlOrganizacie.Size = New System.Drawing.Size(735, 250)
        Me.BGridControlOrganizacie.TabIndex = 4
        Me.BGridControlOrganizacie.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BGridViewOrganizacie})
        '
        'BGridViewOrganizacie
        '
        Me.BGridViewOrganizacie.Appearance.EvenRow.Options.UseBackColor = True
        Me.BGridViewOrganizacie.CallingControl = Nothing
        Me.BGridViewOrganizacie.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnOrganizacia, Me.GridColumnSumaLava, Me.GridColumnSumaPrava, Me.GridColumnMena})
        Me.BGridViewOrganizacie.GridControl = Me.BGridControlOrganizacie
        Me.BGridViewOrganizacie.MoveHistory = GridViewMoveHistory1
        Me.BGridViewOrganizacie.Name = "BGridViewOrganizacie"
        Me.BGridViewOrganizacie.Nastavovac = False
        Me.BGridViewOrganizacie.OptionsBehavior.AllowIncrementalSearch = True
        Me.BGridViewOrganizacie.OptionsBehavior.Editable = False
        Me.BGridViewOrganizacie.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
        Me.BGridViewOrganizacie.OptionsMenu.ShowConditionalFormattingItem = True
        Me.BGridViewOrganizacie.OptionsSelection.MultiSelect = True
        Me.BGridViewOrganizacie.OptionsView.ColumnAutoWidth = False
        Me.BGridViewOrganizacie.OptionsView.EnableAppearanceEvenRow = True
        Me.BGridViewOrganizacie.OptionsView.ShowGroupPanel = False
        Me.BGridViewOrganizacie.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewOrganizacie.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.BGridViewOrganizacie.VirtualMasterDetailMode = ObneDor.Fw.Win.VirtualMasterDetailMode.WithoutDetails
        '
        'GridColumnOrganizacia
        '
        Me.GridColumnOrganizacia.Caption = "Organizácia"
        Me.GridColumnOrganizacia.FieldName = "Organizacia.Nazov"
        Me.GridColumnOrganizacia.Name = "GridColumnOrganizacia"
        Me.GridColumnOrganizacia.Visible = True
        Me.GridColumnOrganizacia.VisibleIndex = 0
        Me.GridColumnOrganizacia.Width = 280
        '
        'GridColumnSumaLava
        '
        Me.GridColumnSumaLava.Caption = "Suma ľavá"
        Me.GridColumnSumaLava.DisplayFormat.FormatString = "n2"
        Me.GridColumnSumaLava.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSumaLava.FieldName = "SumaLava"
        Me.GridColumnSumaLava.Name = "GridColumnSumaLava"
        Me.GridColumnSumaLava.Visible = True
        Me.GridColumnSumaLava.VisibleIndex = 1
        Me.GridColumnSumaLava.Width = 165
        '
        'GridColumnSumaPrava
        '
        Me.GridColumnSumaPrava.Caption = "Suma pravá"
        Me.GridColumnSumaPrava.DisplayFormat.FormatString = "n2"
        Me.GridColumnSumaPrava.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnSumaPrava.FieldName = "SumaPrava"
        Me.GridColumnSumaPrava.Name = "GridColumnSumaPrava"
        Me.GridColumnSumaPrava.Visible = True
        Me.GridColumnSumaPrava.VisibleIndex = 2
        Me.GridColumnSumaPrava.Width = 165
        '
        'GridColumnMena
        '
        Me.GridColumnMena.Caption = "Mena"
        Me.GridColumnMena.FieldName = "Mena.KodMeny"
        Me.GridColumnMena.Name = "GridColumnMena"
        Me.GridColumnMena.Visible = True
        Me.GridColumnMena.VisibleIndex = 3
        Me.GridColumnMena.Width = 51
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOrganizacie, Me.LayoutControlItem1, Me.LayoutControlItemZrusit, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(759, 310)
        Me.Root.TextVisible = False
        '
        'LayoutControlItemOrganizacie
        '
        Me.LayoutControlItemOrganizacie.Control = Me.BGridControlOrganizacie
        Me.LayoutControlItemOrganizacie.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemOrganizacie.Name = "LayoutControlItemOrganizacie"
        Me.LayoutControlItemOrganizacie.Size = New System.Drawing.Size(739, 254)
        Me.LayoutControlItemOrganizacie.Text = "Organizácie"
        Me.LayoutControlItemOrganizacie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemOrganizacie.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem1.Location = New System.Drawing.Point(417, 264)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(188, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemZrusit
        '
        Me.LayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.LayoutControlItemZrusit.Location = New System.Drawing.Point(605, 264)
        Me.LayoutControlItemZrusit.Name = "LayoutControlItemZrusit"
        Me.LayoutControlItemZrusit.Size = New System.Drawing.Size(134, 26)
        Me.LayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZrusit.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 264)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(417, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 254)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(739, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ZapocetVyberOrganizacie
        '
        Me.AcceptButton = Me.BSimpleButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(759, 310)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "ZapocetVyberOrganizacie"
        Me.Text = "Nový zápočet - výber organizácie"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BGridControlOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridViewOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents Root As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As Fw.Win.bSimpleButton
    Friend WithEvents BGridControlOrganizacie As Fw.Win.bGridControl
    Friend WithEvents BGridViewOrganizacie As Fw.Win.bGridView
    Friend WithEvents LayoutControlItemOrganizacie As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZrusit As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents GridColumnOrganizacia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSumaLava As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSumaPrava As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents GridColumnMena As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace
