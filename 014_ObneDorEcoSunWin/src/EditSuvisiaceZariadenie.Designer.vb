<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSuvisiaceZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSuvisiaceZariadenie))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BGridLookUpEditXnoZariadenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BGridLookUpEditXnoPripad = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPripad = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZariadenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoPripad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPripad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 216)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZariadenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPripad)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(480, 185)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BGridLookUpEditXnoZariadenie
        '
        Me.BGridLookUpEditXnoZariadenie.DetailMember = Nothing
        Me.BGridLookUpEditXnoZariadenie.EditValue = "-"
        Me.BGridLookUpEditXnoZariadenie.EnterMoveNextControl = True
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoZariadenie.Funkcie = LookUpEditFunkcie1
        Me.BGridLookUpEditXnoZariadenie.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoZariadenie.Location = New System.Drawing.Point(72, 35)
        Me.BGridLookUpEditXnoZariadenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoZariadenie.Name = "BGridLookUpEditXnoZariadenie"
        Me.BGridLookUpEditXnoZariadenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoZariadenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoZariadenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoZariadenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoZariadenie.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoZariadenie.Properties.NullText = "-"
        Me.BGridLookUpEditXnoZariadenie.Properties.View = Me.GridView2
        Me.BGridLookUpEditXnoZariadenie.Size = New System.Drawing.Size(403, 20)
        Me.BGridLookUpEditXnoZariadenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZariadenie.TabIndex = 10
        Me.BGridLookUpEditXnoZariadenie.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoZariadenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoZariadenie.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoPripad
        '
        Me.BGridLookUpEditXnoPripad.DetailMember = Nothing
        Me.BGridLookUpEditXnoPripad.EditValue = "-"
        Me.BGridLookUpEditXnoPripad.EnterMoveNextControl = True
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPripad.Funkcie = LookUpEditFunkcie2
        Me.BGridLookUpEditXnoPripad.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPripad.Location = New System.Drawing.Point(72, 5)
        Me.BGridLookUpEditXnoPripad.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPripad.Name = "BGridLookUpEditXnoPripad"
        Me.BGridLookUpEditXnoPripad.ParentObject = Nothing
        Me.BGridLookUpEditXnoPripad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPripad.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoPripad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPripad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoPripad.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPripad.Properties.NullText = "-"
        Me.BGridLookUpEditXnoPripad.Properties.View = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPripad.Size = New System.Drawing.Size(403, 20)
        Me.BGridLookUpEditXnoPripad.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPripad.TabIndex = 10
        Me.BGridLookUpEditXnoPripad.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPripad.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPripad.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPripad, Me.LayoutControlItemZariadenie})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(480, 185)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemPripad
        '
        Me.LayoutControlItemPripad.Control = Me.BGridLookUpEditXnoPripad
        Me.LayoutControlItemPripad.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItemPripad.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPripad.Name = "LayoutControlItemPripad"
        Me.LayoutControlItemPripad.Size = New System.Drawing.Size(480, 30)
        Me.LayoutControlItemPripad.Text = resources.GetString("LayoutControlItemPripad.Text")
        Me.LayoutControlItemPripad.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItemPripad.TextToControlDistance = 5
        '
        'LayoutControlItemZariadenie
        '
        Me.LayoutControlItemZariadenie.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlItemZariadenie.Control = Me.BGridLookUpEditXnoZariadenie
        Me.LayoutControlItemZariadenie.CustomizationFormText = "Zariadenie"
        Me.LayoutControlItemZariadenie.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemZariadenie.Name = "LayoutControlItemZariadenie"
        Me.LayoutControlItemZariadenie.Size = New System.Drawing.Size(480, 155)
        Me.LayoutControlItemZariadenie.Text = resources.GetString("LayoutControlItemZariadenie.Text")
        Me.LayoutControlItemZariadenie.TextSize = New System.Drawing.Size(62, 13)
        Me.LayoutControlItemZariadenie.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BGridLookUpEditXnoPripad
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem1"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditXnoZariadenie
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(440, 30)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'EditSuvisiaceZariadenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(480, 261)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSuvisiaceZariadenie"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoPripad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPripad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZariadenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridLookUpEditXnoPripad As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPripad As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoZariadenie As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemZariadenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
