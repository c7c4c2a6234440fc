<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisloPridel
	Inherits Fw.Win._frmEditDetail

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<Global.System.Diagnostics.DebuggerNonUserCode()> _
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
	<Global.System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisloPridel))
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.ImageComboBoxEditPriorita = New ObneDor.Fw.Win.bImageComboBoxEdit()
		Me.BLookUpKat1 = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BLookUpTypCisla = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
		Me.BLookUpEditDruh = New ObneDor.Fw.Win.bLookUpEdit()
		Me.BGridLookUpEditOrganizaciaPripad = New ObneDor.Fw.Win.bGridLookUpEditXno()
		Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpTypCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BGridLookUpEditOrganizaciaPripad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'UcStyriEditTlacitka1
		'
		resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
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
		Me.BLayoutControl1.Controls.Add(Me.ImageComboBoxEditPriorita)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpKat1)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpTypCisla)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruh)
		Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditOrganizaciaPripad)
		resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
		Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem6})
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(494, 102, 250, 350))
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.OptionsView.UseSkinIndents = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		'
		'ImageComboBoxEditPriorita
		'
		resources.ApplyResources(Me.ImageComboBoxEditPriorita, "ImageComboBoxEditPriorita")
		Me.ImageComboBoxEditPriorita.EnterMoveNextControl = True
		Me.ImageComboBoxEditPriorita.MenuManager = Me.BarManagerEdit
		Me.ImageComboBoxEditPriorita.Name = "ImageComboBoxEditPriorita"
		Me.ImageComboBoxEditPriorita.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("ImageComboBoxEditPriorita.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.ImageComboBoxEditPriorita.Properties.NullText = resources.GetString("ImageComboBoxEditPriorita.Properties.NullText")
		Me.ImageComboBoxEditPriorita.StyleController = Me.BLayoutControl1
		'
		'BLookUpKat1
		'
		Me.BLookUpKat1.EnterMoveNextControl = True
		Me.BLookUpKat1.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpKat1, "BLookUpKat1")
		Me.BLookUpKat1.MenuManager = Me.BarManagerEdit
		Me.BLookUpKat1.Name = "BLookUpKat1"
		Me.BLookUpKat1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
		Me.BLookUpKat1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpKat1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BLookUpKat1.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpKat1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKat1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpKat1.Properties.NullText = resources.GetString("BLookUpKat1.Properties.NullText")
		Me.BLookUpKat1.StyleController = Me.BLayoutControl1
		Me.BLookUpKat1.VypniTriBodkyTlacitka = False
		'
		'BLookUpTypCisla
		'
		Me.BLookUpTypCisla.EnterMoveNextControl = True
		Me.BLookUpTypCisla.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpTypCisla, "BLookUpTypCisla")
		Me.BLookUpTypCisla.Name = "BLookUpTypCisla"
		Me.BLookUpTypCisla.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
		Me.BLookUpTypCisla.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpTypCisla.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BLookUpTypCisla.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpTypCisla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTypCisla.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpTypCisla.Properties.NullText = resources.GetString("BLookUpTypCisla.Properties.NullText")
		Me.BLookUpTypCisla.Properties.ReadOnly = True
		Me.BLookUpTypCisla.StyleController = Me.BLayoutControl1
		Me.BLookUpTypCisla.VypniTriBodkyTlacitka = False
		'
		'BTextEditPopis
		'
		Me.BTextEditPopis.EnterMoveNextControl = True
		Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
		Me.BTextEditPopis.Name = "BTextEditPopis"
		Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditPopis.StyleController = Me.BLayoutControl1
		'
		'BTextEditCislo
		'
		Me.BTextEditCislo.EnterMoveNextControl = True
		Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
		Me.BTextEditCislo.Name = "BTextEditCislo"
		Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditCislo.Properties.ReadOnly = True
		Me.BTextEditCislo.StyleController = Me.BLayoutControl1
		'
		'BLookUpEditDruh
		'
		Me.BLookUpEditDruh.EnterMoveNextControl = True
		Me.BLookUpEditDruh.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditDruh, "BLookUpEditDruh")
		Me.BLookUpEditDruh.MenuManager = Me.BarManagerEdit
		Me.BLookUpEditDruh.Name = "BLookUpEditDruh"
		Me.BLookUpEditDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
		Me.BLookUpEditDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BLookUpEditDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditDruh.Properties.NullText = resources.GetString("BLookUpEditDruh.Properties.NullText")
		Me.BLookUpEditDruh.StyleController = Me.BLayoutControl1
		Me.BLookUpEditDruh.VypniTriBodkyTlacitka = False
		'
		'BGridLookUpEditOrganizaciaPripad
		'
		Me.BGridLookUpEditOrganizaciaPripad.DetailMember = Nothing
		resources.ApplyResources(Me.BGridLookUpEditOrganizaciaPripad, "BGridLookUpEditOrganizaciaPripad")
		Me.BGridLookUpEditOrganizaciaPripad.EnterMoveNextControl = True
		Me.BGridLookUpEditOrganizaciaPripad.Funkcie = Nothing
		Me.BGridLookUpEditOrganizaciaPripad.HodnotaAutomatickyPamatat = False
		Me.BGridLookUpEditOrganizaciaPripad.MenuManager = Me.BarManagerEdit
		Me.BGridLookUpEditOrganizaciaPripad.Name = "BGridLookUpEditOrganizaciaPripad"
		Me.BGridLookUpEditOrganizaciaPripad.ParentObject = Nothing
		Me.BGridLookUpEditOrganizaciaPripad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
		Me.BGridLookUpEditOrganizaciaPripad.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditOrganizaciaPripad.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
		Me.BGridLookUpEditOrganizaciaPripad.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BGridLookUpEditOrganizaciaPripad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOrganizaciaPripad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BGridLookUpEditOrganizaciaPripad.Properties.ImmediatePopup = True
		Me.BGridLookUpEditOrganizaciaPripad.Properties.NullText = resources.GetString("BGridLookUpEditOrganizaciaPripad.Properties.NullText")
		Me.BGridLookUpEditOrganizaciaPripad.StyleController = Me.BLayoutControl1
		Me.BGridLookUpEditOrganizaciaPripad.VypniEditTlacitka = False
		Me.BGridLookUpEditOrganizaciaPripad.VypniTriBodkyTlacitka = False
		Me.BGridLookUpEditOrganizaciaPripad.ZapniPictureButtons = False
		'
		'LayoutControlItem7
		'
		Me.LayoutControlItem7.Control = Me.ImageComboBoxEditPriorita
		resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
		Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 120)
		Me.LayoutControlItem7.Name = "LayoutControlItem7"
		Me.LayoutControlItem7.Size = New System.Drawing.Size(457, 30)
		Me.LayoutControlItem7.TextSize = New System.Drawing.Size(63, 13)
		Me.LayoutControlItem7.TextToControlDistance = 5
		'
		'LayoutControlItem6
		'
		Me.LayoutControlItem6.Control = Me.BLookUpKat1
		resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
		Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
		Me.LayoutControlItem6.Name = "LayoutControlItem6"
		Me.LayoutControlItem6.Size = New System.Drawing.Size(457, 30)
		Me.LayoutControlItem6.TextSize = New System.Drawing.Size(63, 13)
		Me.LayoutControlItem6.TextToControlDistance = 5
		'
		'LayoutControlGroup1
		'
		resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup2})
		Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(465, 187)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'LayoutControlGroup3
		'
		Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
		Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
		resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
		Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem4})
		Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 121)
		Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
		Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup3.Size = New System.Drawing.Size(463, 64)
		'
		'LayoutControlItem5
		'
		Me.LayoutControlItem5.Control = Me.BLookUpEditDruh
		resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
		Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem5.Name = "LayoutControlItem5"
		Me.LayoutControlItem5.Size = New System.Drawing.Size(109, 33)
		Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem5.TextToControlDistance = 0
		Me.LayoutControlItem5.TextVisible = False
		'
		'LayoutControlItem4
		'
		Me.LayoutControlItem4.Control = Me.BGridLookUpEditOrganizaciaPripad
		resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
		Me.LayoutControlItem4.Location = New System.Drawing.Point(109, 0)
		Me.LayoutControlItem4.Name = "LayoutControlItem4"
		Me.LayoutControlItem4.Size = New System.Drawing.Size(348, 33)
		Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem4.TextToControlDistance = 0
		Me.LayoutControlItem4.TextVisible = False
		'
		'LayoutControlGroup2
		'
		Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
		Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
		Me.LayoutControlGroup2.CaptionImage = CType(resources.GetObject("LayoutControlGroup2.CaptionImage"), System.Drawing.Image)
		resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
		Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1})
		Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
		Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup2.Size = New System.Drawing.Size(463, 121)
		'
		'LayoutControlItem3
		'
		Me.LayoutControlItem3.Control = Me.BLookUpTypCisla
		resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
		Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem3.Name = "LayoutControlItem3"
		Me.LayoutControlItem3.Size = New System.Drawing.Size(272, 30)
		Me.LayoutControlItem3.TextSize = New System.Drawing.Size(63, 13)
		Me.LayoutControlItem3.TextToControlDistance = 5
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.BTextEditCislo
		resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
		Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(457, 30)
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(63, 13)
		Me.LayoutControlItem1.TextToControlDistance = 5
		'
		'LayoutControlItem2
		'
		Me.LayoutControlItem2.Control = Me.BTextEditPopis
		resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
		Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
		Me.LayoutControlItem2.Name = "LayoutControlItem2"
		Me.LayoutControlItem2.Size = New System.Drawing.Size(457, 30)
		Me.LayoutControlItem2.TextSize = New System.Drawing.Size(63, 13)
		Me.LayoutControlItem2.TextToControlDistance = 5
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(272, 0)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(185, 30)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'EmptySpaceItem3
		'
		Me.EmptySpaceItem3.AllowHotTrack = False
		resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
		Me.EmptySpaceItem3.Location = New System.Drawing.Point(296, 0)
		Me.EmptySpaceItem3.Name = "EmptySpaceItem2"
		Me.EmptySpaceItem3.Size = New System.Drawing.Size(138, 30)
		Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
		'
		'EditCisloPridel
		'
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "EditCisloPridel"
		Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
		Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
		CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.ImageComboBoxEditPriorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpKat1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpTypCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BGridLookUpEditOrganizaciaPripad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
	Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
	Friend WithEvents BTextEditCislo As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
	Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
	Friend WithEvents BLookUpTypCisla As Fw.Win.bLookUpEditXpc
	Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
	Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
	Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
	Friend WithEvents BLookUpEditDruh As Fw.Win.bLookUpEdit
	Friend WithEvents BGridLookUpEditOrganizaciaPripad As Fw.Win.bGridLookUpEditXno
	Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
	Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
	Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
	Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
	Friend WithEvents BLookUpKat1 As Fw.Win.bLookUpEditXpc
	Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
	Friend WithEvents ImageComboBoxEditPriorita As Fw.Win.bImageComboBoxEdit
	Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
End Class
