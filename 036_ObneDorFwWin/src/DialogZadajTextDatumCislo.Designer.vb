<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogZadajTextDatumCislo
    Inherits ObneDor.Fw.Win._frmDialog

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogZadajTextDatumCislo))
        Me.cmdOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BDateEditDatum1 = New ObneDor.Fw.Win.bDateEdit()
        Me.BSpinEditCislo1 = New ObneDor.Fw.Win.bSpinEdit()
        Me.BTextEditText1 = New ObneDor.Fw.Win.bTextEdit()
        Me.cmdZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.layText1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layCislo1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layDatum1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.labelPopisText1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.labelPopisDatum1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BDateEditDatum1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditCislo1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditText1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCislo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDatum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labelPopisText1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.labelPopisDatum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.EnterIndex = 0
        Me.cmdOK.EnterMoveNextControl = False
        Me.cmdOK.EnterStop = False
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.PaintDisabledAsEnabled = False
        Me.cmdOK.StyleController = Me.BLayoutControl1
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum1)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditCislo1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditText1)
        Me.BLayoutControl1.Controls.Add(Me.cmdOK)
        Me.BLayoutControl1.Controls.Add(Me.cmdZrusit)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BDateEditDatum1
        '
        resources.ApplyResources(Me.BDateEditDatum1, "BDateEditDatum1")
        Me.BDateEditDatum1.EnterIndex = 0
        Me.BDateEditDatum1.EnterStop = False
        Me.BDateEditDatum1.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum1.Name = "BDateEditDatum1"
        Me.BDateEditDatum1.NoUpAndDown = True
        Me.BDateEditDatum1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum1.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.False
        Me.BDateEditDatum1.StyleController = Me.BLayoutControl1
        '
        'BSpinEditCislo1
        '
        resources.ApplyResources(Me.BSpinEditCislo1, "BSpinEditCislo1")
        Me.BSpinEditCislo1.Name = "BSpinEditCislo1"
        Me.BSpinEditCislo1.NoUpAndDown = True
        Me.BSpinEditCislo1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditCislo1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditCislo1.StyleController = Me.BLayoutControl1
        '
        'BTextEditText1
        '
        resources.ApplyResources(Me.BTextEditText1, "BTextEditText1")
        Me.BTextEditText1.EnterIndex = 0
        Me.BTextEditText1.EnterMoveNextControl = True
        Me.BTextEditText1.EnterStop = False
        Me.BTextEditText1.HodnotaAutomatickyPamatat = False
        Me.BTextEditText1.Name = "BTextEditText1"
        Me.BTextEditText1.NoUpAndDown = True
        Me.BTextEditText1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditText1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditText1.ReadOnlyKeepNormalColors = True
        Me.BTextEditText1.StyleController = Me.BLayoutControl1
        '
        'cmdZrusit
        '
        resources.ApplyResources(Me.cmdZrusit, "cmdZrusit")
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.EnterIndex = 0
        Me.cmdZrusit.EnterMoveNextControl = False
        Me.cmdZrusit.EnterStop = False
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.PaintDisabledAsEnabled = False
        Me.cmdZrusit.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layText1, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.layCislo1, Me.layDatum1, Me.labelPopisText1, Me.labelPopisDatum1, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2, Me.BEmptySpaceItem3})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(453, 190)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layText1
        '
        Me.layText1.Control = Me.BTextEditText1
        resources.ApplyResources(Me.layText1, "layText1")
        Me.layText1.Location = New System.Drawing.Point(0, 10)
        Me.layText1.Name = "layText1"
        Me.layText1.Size = New System.Drawing.Size(226, 30)
        Me.layText1.TextLocation = DevExpress.Utils.Locations.Left
        Me.layText1.TextSize = New System.Drawing.Size(35, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdOK
        Me.LayoutControlItem3.Location = New System.Drawing.Point(209, 158)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(123, 32)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdZrusit
        Me.LayoutControlItem2.Location = New System.Drawing.Point(332, 158)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(121, 32)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 158)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(209, 32)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 146)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(453, 12)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(453, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layCislo1
        '
        Me.layCislo1.Control = Me.BSpinEditCislo1
        Me.layCislo1.Location = New System.Drawing.Point(0, 116)
        Me.layCislo1.Name = "layCislo1"
        Me.layCislo1.Size = New System.Drawing.Size(226, 30)
        resources.ApplyResources(Me.layCislo1, "layCislo1")
        Me.layCislo1.TextSize = New System.Drawing.Size(35, 13)
        '
        'layDatum1
        '
        Me.layDatum1.Control = Me.BDateEditDatum1
        Me.layDatum1.Location = New System.Drawing.Point(0, 63)
        Me.layDatum1.Name = "layDatum1"
        Me.layDatum1.Size = New System.Drawing.Size(226, 30)
        resources.ApplyResources(Me.layDatum1, "layDatum1")
        Me.layDatum1.TextSize = New System.Drawing.Size(35, 13)
        '
        'labelPopisText1
        '
        Me.labelPopisText1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("labelPopisText1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.labelPopisText1.AppearanceItemCaption.Options.UseFont = True
        Me.labelPopisText1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.labelPopisText1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.labelPopisText1.Location = New System.Drawing.Point(0, 40)
        Me.labelPopisText1.Name = "labelText1Popis"
        Me.labelPopisText1.Size = New System.Drawing.Size(453, 23)
        resources.ApplyResources(Me.labelPopisText1, "labelPopisText1")
        Me.labelPopisText1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.labelPopisText1.TextSize = New System.Drawing.Size(54, 13)
        '
        'labelPopisDatum1
        '
        Me.labelPopisDatum1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("labelPopisDatum1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.labelPopisDatum1.AppearanceItemCaption.Options.UseFont = True
        Me.labelPopisDatum1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.labelPopisDatum1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.labelPopisDatum1.Location = New System.Drawing.Point(0, 93)
        Me.labelPopisDatum1.Name = "labelDatumPopis"
        Me.labelPopisDatum1.Size = New System.Drawing.Size(453, 23)
        resources.ApplyResources(Me.labelPopisDatum1, "labelPopisDatum1")
        Me.labelPopisDatum1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.labelPopisDatum1.TextSize = New System.Drawing.Size(63, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(226, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(227, 30)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(226, 63)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(227, 30)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(226, 116)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(227, 30)
        '
        'DialogZadajTextDatumCislo
        '
        Me.AcceptButton = Me.cmdOK
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZrusit
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "DialogZadajTextDatumCislo"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BDateEditDatum1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditCislo1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditText1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCislo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDatum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labelPopisText1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.labelPopisDatum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As bSimpleButton
    Friend WithEvents cmdZrusit As bSimpleButton
    Friend WithEvents BTextEditText1 As bTextEdit
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents layText1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BSpinEditCislo1 As bSpinEdit
    Friend WithEvents layCislo1 As bLayoutControlItem
    Friend WithEvents BDateEditDatum1 As bDateEdit
    Friend WithEvents layDatum1 As bLayoutControlItem
    Friend WithEvents labelPopisText1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents labelPopisDatum1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
End Class
