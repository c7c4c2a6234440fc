<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPodPodKategoriaPripadu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPodPodKategoriaPripadu))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoPodkategoria = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoKategoria = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoPodkategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 224)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(417, 42)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTyp)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoPodkategoria)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoKategoria)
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
        Me.BLayoutControl1.Size = New System.Drawing.Size(417, 193)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditTyp
        '
        Me.BLookUpEditTyp.EnterMoveNextControl = True
        Me.BLookUpEditTyp.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTyp.Location = New System.Drawing.Point(73, 5)
        Me.BLookUpEditTyp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTyp.Name = "BLookUpEditTyp"
        Me.BLookUpEditTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTyp.Properties.NullText = "-"
        Me.BLookUpEditTyp.Size = New System.Drawing.Size(339, 20)
        Me.BLookUpEditTyp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTyp.TabIndex = 8
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(76, 147)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(333, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 7
        '
        'BCalcEditCislo
        '
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCislo.Location = New System.Drawing.Point(119, 117)
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCislo.Size = New System.Drawing.Size(62, 20)
        Me.BCalcEditCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo.TabIndex = 6
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoPodkategoria
        '
        Me.BLookUpEditXnoPodkategoria.DetailMember = Nothing
        Me.BLookUpEditXnoPodkategoria.EditValueObject = Nothing
        Me.BLookUpEditXnoPodkategoria.EnterMoveNextControl = True
        Me.BLookUpEditXnoPodkategoria.Funkcie = Nothing
        Me.BLookUpEditXnoPodkategoria.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoPodkategoria.Location = New System.Drawing.Point(73, 65)
        Me.BLookUpEditXnoPodkategoria.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPodkategoria.Name = "BLookUpEditXnoPodkategoria"
        Me.BLookUpEditXnoPodkategoria.NoUpAndDown = True
        Me.BLookUpEditXnoPodkategoria.ParentObject = Nothing
        Me.BLookUpEditXnoPodkategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPodkategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPodkategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPodkategoria.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoPodkategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoPodkategoria.Properties.NullText = "-"
        Me.BLookUpEditXnoPodkategoria.Size = New System.Drawing.Size(339, 20)
        Me.BLookUpEditXnoPodkategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPodkategoria.TabIndex = 5
        Me.BLookUpEditXnoPodkategoria.VypniEditTlacitka = False
        Me.BLookUpEditXnoPodkategoria.VypniGridTlacitko = False
        Me.BLookUpEditXnoPodkategoria.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoKategoria
        '
        Me.BLookUpEditXnoKategoria.DetailMember = Nothing
        Me.BLookUpEditXnoKategoria.EditValueObject = Nothing
        Me.BLookUpEditXnoKategoria.EnterMoveNextControl = True
        Me.BLookUpEditXnoKategoria.Funkcie = Nothing
        Me.BLookUpEditXnoKategoria.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoKategoria.Location = New System.Drawing.Point(73, 35)
        Me.BLookUpEditXnoKategoria.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoKategoria.Name = "BLookUpEditXnoKategoria"
        Me.BLookUpEditXnoKategoria.NoUpAndDown = True
        Me.BLookUpEditXnoKategoria.ParentObject = Nothing
        Me.BLookUpEditXnoKategoria.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoKategoria.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoKategoria.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoKategoria.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoKategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoKategoria.Properties.NullText = "-"
        Me.BLookUpEditXnoKategoria.Size = New System.Drawing.Size(339, 20)
        Me.BLookUpEditXnoKategoria.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoKategoria.TabIndex = 4
        Me.BLookUpEditXnoKategoria.VypniEditTlacitka = False
        Me.BLookUpEditXnoKategoria.VypniGridTlacitko = False
        Me.BLookUpEditXnoKategoria.VypniTriBodkyTlacitka = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlGroup1, Me.LayoutControlItem5})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(417, 193)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoKategoria
        Me.LayoutControlItem1.CustomizationFormText = "Kategória"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(417, 30)
        Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditXnoPodkategoria
        Me.LayoutControlItem2.CustomizationFormText = "Podkategória"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(417, 30)
        Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.AppearanceGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LayoutControlGroup1.AppearanceGroup.Options.UseFont = True
        Me.LayoutControlGroup1.CustomizationFormText = "Podpodkategória"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(417, 103)
        Me.LayoutControlGroup1.Text = resources.GetString("LayoutControlGroup1.Text")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCislo
        Me.LayoutControlItem3.CustomizationFormText = "Číslo podpodkategórie"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(183, 30)
        Me.LayoutControlItem3.Text = resources.GetString("LayoutControlItem3.Text")
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(106, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(183, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(228, 30)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        Me.LayoutControlItem4.CustomizationFormText = "Názov"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(411, 48)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(63, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditTyp
        Me.LayoutControlItem5.CustomizationFormText = "Typ"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(417, 30)
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(63, 13)
        '
        'EditPodPodKategoriaPripadu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(417, 266)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditPodPodKategoriaPripadu"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoPodkategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoKategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditXnoPodkategoria As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLookUpEditXnoKategoria As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditTyp As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
End Class
