Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKartaPriemCeny
    Inherits ObneDor.Fw.Win.uPanelEmpty

    'UserControl reimplements Dispose so that it calls 
    'Dispose(true) on the component list created during 
    'InitializeComponent(). - DO NOT DELETE OR MOVE THIS COMMENT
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer - DO NOT DELETE OR MODIFY
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor. - DO NOT DELETE OR MOVE THIS COMMENT
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonPriemCeny = New ObneDor.Fw.Win.bSimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnMesiac = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPrimeCena = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnStav = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnHodnota = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnEmpty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BComboBoxEditSklad = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemVyberSkladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyberObdobia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemPriemCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyberSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPriemCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPriemCeny)
        Me.BLayoutControl1.Controls.Add(Me.GridControl1)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditSklad)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdobie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(858, 470)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButtonPriemCeny
        '
        Me.BSimpleButtonPriemCeny.EnterIndex = 0
        Me.BSimpleButtonPriemCeny.EnterMoveNextControl = False
        Me.BSimpleButtonPriemCeny.EnterStop = False
        Me.BSimpleButtonPriemCeny.Location = New System.Drawing.Point(777, 2)
        Me.BSimpleButtonPriemCeny.Name = "BSimpleButtonPriemCeny"
        Me.BSimpleButtonPriemCeny.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPriemCeny.Size = New System.Drawing.Size(79, 22)
        Me.BSimpleButtonPriemCeny.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPriemCeny.TabIndex = 18
        Me.BSimpleButtonPriemCeny.Text = "Tlač"
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(2, 28)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(854, 440)
        Me.GridControl1.TabIndex = 17
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnMesiac, Me.GridColumnPrimeCena, Me.GridColumnStav, Me.GridColumnHodnota, Me.GridColumnEmpty})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupedColumns = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumnMesiac
        '
        Me.GridColumnMesiac.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnMesiac.AppearanceHeader.Options.UseFont = True
        Me.GridColumnMesiac.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnMesiac.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnMesiac.Caption = "Mesiac"
        Me.GridColumnMesiac.DisplayFormat.FormatString = "D2"
        Me.GridColumnMesiac.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMesiac.FieldName = "Mesiac"
        Me.GridColumnMesiac.Name = "GridColumnMesiac"
        Me.GridColumnMesiac.OptionsColumn.AllowMove = False
        Me.GridColumnMesiac.OptionsColumn.AllowSize = False
        Me.GridColumnMesiac.OptionsColumn.FixedWidth = True
        Me.GridColumnMesiac.Visible = True
        Me.GridColumnMesiac.VisibleIndex = 0
        Me.GridColumnMesiac.Width = 67
        '
        'GridColumnPrimeCena
        '
        Me.GridColumnPrimeCena.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnPrimeCena.AppearanceHeader.Options.UseFont = True
        Me.GridColumnPrimeCena.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPrimeCena.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPrimeCena.Caption = "Priemerná cena"
        Me.GridColumnPrimeCena.DisplayFormat.FormatString = "N4"
        Me.GridColumnPrimeCena.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPrimeCena.FieldName = "PriemCena"
        Me.GridColumnPrimeCena.Name = "GridColumnPrimeCena"
        Me.GridColumnPrimeCena.OptionsColumn.AllowMove = False
        Me.GridColumnPrimeCena.OptionsColumn.AllowSize = False
        Me.GridColumnPrimeCena.OptionsColumn.FixedWidth = True
        Me.GridColumnPrimeCena.Visible = True
        Me.GridColumnPrimeCena.VisibleIndex = 1
        Me.GridColumnPrimeCena.Width = 132
        '
        'GridColumnStav
        '
        Me.GridColumnStav.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnStav.AppearanceHeader.Options.UseFont = True
        Me.GridColumnStav.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnStav.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnStav.Caption = "Stav"
        Me.GridColumnStav.DisplayFormat.FormatString = "N4"
        Me.GridColumnStav.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnStav.FieldName = "Stav"
        Me.GridColumnStav.Name = "GridColumnStav"
        Me.GridColumnStav.OptionsColumn.AllowMove = False
        Me.GridColumnStav.OptionsColumn.AllowSize = False
        Me.GridColumnStav.OptionsColumn.FixedWidth = True
        Me.GridColumnStav.Visible = True
        Me.GridColumnStav.VisibleIndex = 2
        Me.GridColumnStav.Width = 132
        '
        'GridColumnHodnota
        '
        Me.GridColumnHodnota.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.GridColumnHodnota.AppearanceHeader.Options.UseFont = True
        Me.GridColumnHodnota.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnHodnota.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnHodnota.Caption = "Hodnota"
        Me.GridColumnHodnota.DisplayFormat.FormatString = "N5"
        Me.GridColumnHodnota.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnHodnota.FieldName = "Hodnota"
        Me.GridColumnHodnota.Name = "GridColumnHodnota"
        Me.GridColumnHodnota.OptionsColumn.AllowMove = False
        Me.GridColumnHodnota.OptionsColumn.AllowSize = False
        Me.GridColumnHodnota.OptionsColumn.FixedWidth = True
        Me.GridColumnHodnota.Visible = True
        Me.GridColumnHodnota.VisibleIndex = 3
        Me.GridColumnHodnota.Width = 132
        '
        'GridColumnEmpty
        '
        Me.GridColumnEmpty.Caption = "..."
        Me.GridColumnEmpty.Name = "GridColumnEmpty"
        Me.GridColumnEmpty.OptionsColumn.AllowMove = False
        Me.GridColumnEmpty.OptionsColumn.AllowSize = False
        Me.GridColumnEmpty.Visible = True
        Me.GridColumnEmpty.VisibleIndex = 4
        '
        'BComboBoxEditSklad
        '
        Me.BComboBoxEditSklad.EnterIndex = 0
        Me.BComboBoxEditSklad.EnterStop = False
        Me.BComboBoxEditSklad.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditSklad.Location = New System.Drawing.Point(77, 2)
        Me.BComboBoxEditSklad.Name = "BComboBoxEditSklad"
        Me.BComboBoxEditSklad.NoUpAndDown = False
        Me.BComboBoxEditSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditSklad.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditSklad.Size = New System.Drawing.Size(152, 20)
        Me.BComboBoxEditSklad.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditSklad.TabIndex = 4
        '
        'BLookUpEditObdobie
        '
        Me.BLookUpEditObdobie.DajLenPrezeranie = False
        Me.BLookUpEditObdobie.EditValueObject = Nothing
        Me.BLookUpEditObdobie.EnterIndex = 0
        Me.BLookUpEditObdobie.EnterStop = False
        Me.BLookUpEditObdobie.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditObdobie.Location = New System.Drawing.Point(317, 2)
        Me.BLookUpEditObdobie.Name = "BLookUpEditObdobie"
        Me.BLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdobie.NoUpAndDown = True
        Me.BLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObdobie.Size = New System.Drawing.Size(107, 20)
        Me.BLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdobie.TabIndex = 16
        Me.BLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVyberSkladu, Me.LayoutControlItemVyberObdobia, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.BLayoutControlItemPriemCeny})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(858, 470)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemVyberSkladu
        '
        Me.LayoutControlItemVyberSkladu.Control = Me.BComboBoxEditSklad
        Me.LayoutControlItemVyberSkladu.CustomizationFormText = "Výber skladu"
        Me.LayoutControlItemVyberSkladu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemVyberSkladu.MaxSize = New System.Drawing.Size(231, 0)
        Me.LayoutControlItemVyberSkladu.MinSize = New System.Drawing.Size(231, 24)
        Me.LayoutControlItemVyberSkladu.Name = "LayoutControlItemVyberSkladu"
        Me.LayoutControlItemVyberSkladu.Size = New System.Drawing.Size(231, 26)
        Me.LayoutControlItemVyberSkladu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVyberSkladu.Text = "Výber skladu"
        Me.LayoutControlItemVyberSkladu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemVyberSkladu.TextSize = New System.Drawing.Size(61, 13)
        Me.LayoutControlItemVyberSkladu.TextToControlDistance = 14
        '
        'LayoutControlItemVyberObdobia
        '
        Me.LayoutControlItemVyberObdobia.Control = Me.BLookUpEditObdobie
        Me.LayoutControlItemVyberObdobia.CustomizationFormText = "Výber obdobia"
        Me.LayoutControlItemVyberObdobia.Location = New System.Drawing.Point(241, 0)
        Me.LayoutControlItemVyberObdobia.MaxSize = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemVyberObdobia.MinSize = New System.Drawing.Size(185, 24)
        Me.LayoutControlItemVyberObdobia.Name = "LayoutControlItemVyberObdobia"
        Me.LayoutControlItemVyberObdobia.Size = New System.Drawing.Size(185, 26)
        Me.LayoutControlItemVyberObdobia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemVyberObdobia.Text = "Výber obdobia"
        Me.LayoutControlItemVyberObdobia.TextSize = New System.Drawing.Size(69, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(426, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(349, 26)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(858, 444)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(231, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPriemCeny
        '
        Me.BLayoutControlItemPriemCeny.Control = Me.BSimpleButtonPriemCeny
        Me.BLayoutControlItemPriemCeny.Location = New System.Drawing.Point(775, 0)
        Me.BLayoutControlItemPriemCeny.Name = "BLayoutControlItemPriemCeny"
        Me.BLayoutControlItemPriemCeny.Size = New System.Drawing.Size(83, 26)
        Me.BLayoutControlItemPriemCeny.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPriemCeny.TextVisible = False
        '
        'uPanelKartaPriemCeny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelKartaPriemCeny"
        Me.Size = New System.Drawing.Size(858, 470)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyberSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPriemCeny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BComboBoxEditSklad As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItemVyberSkladu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditObdobie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItemVyberObdobia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GridColumnMesiac As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPrimeCena As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnStav As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnHodnota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEmpty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonPriemCeny As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItemPriemCeny As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
