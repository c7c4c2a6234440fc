Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditKontrola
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditKontrola))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRadioGroupVysledok = New ObneDor.Fw.Win.bRadioGroup()
        Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BGridLookUpEditXnoDruhKontroly = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCalcEditPoradie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BGridLookUpEditXnoZariadenie = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BRadioGroupVysledok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoDruhKontroly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 218)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(484, 42)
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
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupVysledok)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoDruhKontroly)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZariadenie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = System.Drawing.Color.LightGray
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = New System.Drawing.Font("Tahoma", 10.25!)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(484, 187)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BRadioGroupVysledok
        '
        Me.BRadioGroupVysledok.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupVysledok.Location = New System.Drawing.Point(94, 159)
        Me.BRadioGroupVysledok.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupVysledok.Name = "BRadioGroupVysledok"
        Me.BRadioGroupVysledok.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupVysledok.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupVysledok.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupVysledok.Properties.Columns = 2
        Me.BRadioGroupVysledok.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "VysledokJePozitivny"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "VysledokJeNegativny")})
        Me.BRadioGroupVysledok.Size = New System.Drawing.Size(385, 23)
        Me.BRadioGroupVysledok.StyleController = Me.BLayoutControl1
        Me.BRadioGroupVysledok.TabIndex = 8
        '
        'BMemoEditPopis
        '
        Me.BMemoEditPopis.Location = New System.Drawing.Point(94, 65)
        Me.BMemoEditPopis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.Size = New System.Drawing.Size(385, 84)
        Me.BMemoEditPopis.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopis.TabIndex = 7
        '
        'BGridLookUpEditXnoDruhKontroly
        '
        Me.BGridLookUpEditXnoDruhKontroly.DetailMember = Nothing
        Me.BGridLookUpEditXnoDruhKontroly.Funkcie = Nothing
        Me.BGridLookUpEditXnoDruhKontroly.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoDruhKontroly.Location = New System.Drawing.Point(243, 35)
        Me.BGridLookUpEditXnoDruhKontroly.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoDruhKontroly.Name = "BGridLookUpEditXnoDruhKontroly"
        Me.BGridLookUpEditXnoDruhKontroly.NoUpAndDown = False
        Me.BGridLookUpEditXnoDruhKontroly.ParentObject = Nothing
        Me.BGridLookUpEditXnoDruhKontroly.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoDruhKontroly.Properties.View = Me.GridView1
        Me.BGridLookUpEditXnoDruhKontroly.Size = New System.Drawing.Size(236, 20)
        Me.BGridLookUpEditXnoDruhKontroly.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoDruhKontroly.TabIndex = 6
        Me.BGridLookUpEditXnoDruhKontroly.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoDruhKontroly.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoDruhKontroly.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditPoradie
        '
        Me.BCalcEditPoradie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoradie.Location = New System.Drawing.Point(94, 35)
        Me.BCalcEditPoradie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoradie.Name = "BCalcEditPoradie"
        Me.BCalcEditPoradie.NezobrazovatNulu = False
        Me.BCalcEditPoradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoradie.Size = New System.Drawing.Size(50, 20)
        Me.BCalcEditPoradie.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoradie.TabIndex = 5
        Me.BCalcEditPoradie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BGridLookUpEditXnoZariadenie
        '
        Me.BGridLookUpEditXnoZariadenie.DetailMember = Nothing
        Me.BGridLookUpEditXnoZariadenie.Funkcie = Nothing
        Me.BGridLookUpEditXnoZariadenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoZariadenie.Location = New System.Drawing.Point(94, 5)
        Me.BGridLookUpEditXnoZariadenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoZariadenie.Name = "BGridLookUpEditXnoZariadenie"
        Me.BGridLookUpEditXnoZariadenie.NoUpAndDown = False
        Me.BGridLookUpEditXnoZariadenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoZariadenie.Properties.View = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoZariadenie.Size = New System.Drawing.Size(385, 20)
        Me.BGridLookUpEditXnoZariadenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZariadenie.TabIndex = 4
        Me.BGridLookUpEditXnoZariadenie.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoZariadenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoZariadenie.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(484, 187)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BGridLookUpEditXnoZariadenie
        Me.LayoutControlItem1.CustomizationFormText = "Zariadenie"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(484, 30)
        Me.LayoutControlItem1.Text = "Zariadenie"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditPoradie
        Me.LayoutControlItem2.CustomizationFormText = "Poradie riadku"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(149, 30)
        Me.LayoutControlItem2.Text = "Poradie riadku"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BGridLookUpEditXnoDruhKontroly
        Me.LayoutControlItem3.CustomizationFormText = "Druh kontroly"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(149, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(335, 30)
        Me.LayoutControlItem3.Text = "Druh kontroly"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BMemoEditPopis
        Me.LayoutControlItem4.CustomizationFormText = "Popis"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(484, 94)
        Me.LayoutControlItem4.Text = "Popis"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BRadioGroupVysledok
        Me.LayoutControlItem5.CustomizationFormText = "Výsledok kontroly"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 154)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(484, 33)
        Me.LayoutControlItem5.Text = "Výsledok kontroly"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(84, 13)
        '
        'EditKontrola
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(484, 260)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditKontrola"
        Me.Text = "Kontrola"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BRadioGroupVysledok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoDruhKontroly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridLookUpEditXnoZariadenie As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPoradie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoDruhKontroly As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPopis As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupVysledok As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
