Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExportObrarelVp
	Inherits ObneDor.Fw.Win.bXtraForm

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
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
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportObrarelVp))
		Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
		Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.BDateEditDatumOD = New ObneDor.Fw.Win.bDateEdit()
		Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.BDateEditDatumDO = New ObneDor.Fw.Win.bDateEdit()
		Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BButtonEditAdresaVP = New ObneDor.Fw.Win.bButtonEdit()
		Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.BSimpleButtonExportCSV = New ObneDor.Fw.Win.bSimpleButton()
		Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
		Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BDateEditDatumOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BDateEditDatumOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BDateEditDatumDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BDateEditDatumDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BButtonEditAdresaVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BLayoutControl1
		'
		Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
		Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonExportCSV)
		Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresaVP)
		Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDO)
		Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOD)
		Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(806, 43, 650, 400)
		Me.BLayoutControl1.Root = Me.Root
		Me.BLayoutControl1.Size = New System.Drawing.Size(533, 189)
		Me.BLayoutControl1.TabIndex = 0
		Me.BLayoutControl1.Text = "BLayoutControl1"
		Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
		'
		'Root
		'
		Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.Root.GroupBordersVisible = False
		Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlGroup1, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
		Me.Root.Name = "Root"
		Me.Root.Size = New System.Drawing.Size(533, 189)
		Me.Root.TextVisible = False
		'
		'BDateEditDatumOD
		'
		Me.BDateEditDatumOD.EditValue = Nothing
		Me.BDateEditDatumOD.EnterIndex = 0
		Me.BDateEditDatumOD.EnterStop = False
		Me.BDateEditDatumOD.HodnotaAutomatickyPamatat = False
		Me.BDateEditDatumOD.Location = New System.Drawing.Point(113, 45)
		Me.BDateEditDatumOD.Name = "BDateEditDatumOD"
		Me.BDateEditDatumOD.NoUpAndDown = True
		Me.BDateEditDatumOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BDateEditDatumOD.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BDateEditDatumOD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
		Me.BDateEditDatumOD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
		Me.BDateEditDatumOD.Size = New System.Drawing.Size(159, 20)
		Me.BDateEditDatumOD.StyleController = Me.BLayoutControl1
		Me.BDateEditDatumOD.TabIndex = 4
		'
		'BLayoutControlItem1
		'
		Me.BLayoutControlItem1.Control = Me.BDateEditDatumOD
		Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
		Me.BLayoutControlItem1.Size = New System.Drawing.Size(252, 24)
		Me.BLayoutControlItem1.Text = "Dátum OD"
		Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(77, 13)
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 117)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(513, 26)
		'
		'BDateEditDatumDO
		'
		Me.BDateEditDatumDO.EditValue = Nothing
		Me.BDateEditDatumDO.EnterIndex = 0
		Me.BDateEditDatumDO.EnterStop = False
		Me.BDateEditDatumDO.HodnotaAutomatickyPamatat = False
		Me.BDateEditDatumDO.Location = New System.Drawing.Point(113, 69)
		Me.BDateEditDatumDO.Name = "BDateEditDatumDO"
		Me.BDateEditDatumDO.NoUpAndDown = True
		Me.BDateEditDatumDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BDateEditDatumDO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BDateEditDatumDO.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
		Me.BDateEditDatumDO.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
		Me.BDateEditDatumDO.Size = New System.Drawing.Size(159, 20)
		Me.BDateEditDatumDO.StyleController = Me.BLayoutControl1
		Me.BDateEditDatumDO.TabIndex = 5
		'
		'BLayoutControlItem2
		'
		Me.BLayoutControlItem2.Control = Me.BDateEditDatumDO
		Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
		Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
		Me.BLayoutControlItem2.Size = New System.Drawing.Size(252, 24)
		Me.BLayoutControlItem2.Text = "Dátum DO"
		Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(77, 13)
		'
		'BButtonEditAdresaVP
		'
		Me.BButtonEditAdresaVP.EnterIndex = 0
		Me.BButtonEditAdresaVP.EnterStop = False
		Me.BButtonEditAdresaVP.HodnotaAutomatickyPamatat = True
		Me.BButtonEditAdresaVP.Location = New System.Drawing.Point(113, 93)
		Me.BButtonEditAdresaVP.Name = "BButtonEditAdresaVP"
		Me.BButtonEditAdresaVP.NoUpAndDown = True
		EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions3.Image"), System.Drawing.Image)
		EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
		Me.BButtonEditAdresaVP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Nový", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Prehľad", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
		Me.BButtonEditAdresaVP.Size = New System.Drawing.Size(396, 20)
		Me.BButtonEditAdresaVP.StyleController = Me.BLayoutControl1
		Me.BButtonEditAdresaVP.TabIndex = 16
		'
		'BLayoutControlItem3
		'
		Me.BLayoutControlItem3.Control = Me.BButtonEditAdresaVP
		Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
		Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
		Me.BLayoutControlItem3.Size = New System.Drawing.Size(489, 24)
		Me.BLayoutControlItem3.Text = "Cieľový adresár"
		Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(77, 13)
		'
		'EmptySpaceItem2
		'
		Me.EmptySpaceItem2.Location = New System.Drawing.Point(252, 0)
		Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
		Me.EmptySpaceItem2.Size = New System.Drawing.Size(237, 48)
		'
		'BLayoutControlGroup1
		'
		Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem2})
		Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
		Me.BLayoutControlGroup1.Size = New System.Drawing.Size(513, 117)
		Me.BLayoutControlGroup1.Text = "Výber obdobia a priečinka na uloženie exportovaného súboru"
		'
		'BSimpleButtonExportCSV
		'
		Me.BSimpleButtonExportCSV.EnterIndex = 0
		Me.BSimpleButtonExportCSV.EnterMoveNextControl = False
		Me.BSimpleButtonExportCSV.EnterStop = False
		Me.BSimpleButtonExportCSV.Location = New System.Drawing.Point(116, 155)
		Me.BSimpleButtonExportCSV.Name = "BSimpleButtonExportCSV"
		Me.BSimpleButtonExportCSV.PaintDisabledAsEnabled = False
		Me.BSimpleButtonExportCSV.Size = New System.Drawing.Size(153, 22)
		Me.BSimpleButtonExportCSV.StyleController = Me.BLayoutControl1
		Me.BSimpleButtonExportCSV.TabIndex = 17
		Me.BSimpleButtonExportCSV.Text = "Export CSV"
		'
		'BLayoutControlItem4
		'
		Me.BLayoutControlItem4.Control = Me.BSimpleButtonExportCSV
		Me.BLayoutControlItem4.Location = New System.Drawing.Point(104, 143)
		Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
		Me.BLayoutControlItem4.Size = New System.Drawing.Size(157, 26)
		Me.BLayoutControlItem4.TextVisible = False
		'
		'BSimpleButtonKoniec
		'
		Me.BSimpleButtonKoniec.EnterIndex = 0
		Me.BSimpleButtonKoniec.EnterMoveNextControl = False
		Me.BSimpleButtonKoniec.EnterStop = False
		Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(296, 155)
		Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
		Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
		Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(123, 22)
		Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
		Me.BSimpleButtonKoniec.TabIndex = 18
		Me.BSimpleButtonKoniec.Text = "Koniec"
		'
		'BLayoutControlItem5
		'
		Me.BLayoutControlItem5.Control = Me.BSimpleButtonKoniec
		Me.BLayoutControlItem5.Location = New System.Drawing.Point(284, 143)
		Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
		Me.BLayoutControlItem5.Size = New System.Drawing.Size(127, 26)
		Me.BLayoutControlItem5.TextVisible = False
		'
		'EmptySpaceItem3
		'
		Me.EmptySpaceItem3.Location = New System.Drawing.Point(261, 143)
		Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(23, 0)
		Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(23, 10)
		Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
		Me.EmptySpaceItem3.Size = New System.Drawing.Size(23, 26)
		Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		'
		'EmptySpaceItem4
		'
		Me.EmptySpaceItem4.Location = New System.Drawing.Point(411, 143)
		Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
		Me.EmptySpaceItem4.Size = New System.Drawing.Size(102, 26)
		'
		'EmptySpaceItem5
		'
		Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 143)
		Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
		Me.EmptySpaceItem5.Size = New System.Drawing.Size(104, 26)
		'
		'ExportObrarelVp
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(533, 189)
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "ExportObrarelVp"
		Me.Text = "Export OBRAREL VP"
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BDateEditDatumOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BDateEditDatumOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BDateEditDatumDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BDateEditDatumDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BButtonEditAdresaVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
	Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
	Friend WithEvents BDateEditDatumDO As ObneDor.Fw.Win.bDateEdit
	Friend WithEvents BDateEditDatumOD As ObneDor.Fw.Win.bDateEdit
	Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BButtonEditAdresaVP As ObneDor.Fw.Win.bButtonEdit
	Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents BSimpleButtonExportCSV As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
	Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
