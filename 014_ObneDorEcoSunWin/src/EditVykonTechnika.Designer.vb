<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVykonTechnika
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVykonTechnika))
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.BSimpleButtonZobrazitVykonTechnika = New ObneDor.Fw.Win.bSimpleButton()
		Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
		Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
		Me.BLookUpEditXpcTechnik = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditXpcTechnik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BLayoutControl1
		'
		Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZobrazitVykonTechnika)
		Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
		Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTechnik)
		Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.OptionsView.UseSkinIndents = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		Me.BLayoutControl1.Size = New System.Drawing.Size(354, 101)
		Me.BLayoutControl1.TabIndex = 0
		Me.BLayoutControl1.Text = "BLayoutControl1"
		'
		'BSimpleButtonZobrazitVykonTechnika
		'
		Me.BSimpleButtonZobrazitVykonTechnika.EnterIndex = 0
		Me.BSimpleButtonZobrazitVykonTechnika.EnterMoveNextControl = False
		Me.BSimpleButtonZobrazitVykonTechnika.EnterStop = False
		Me.BSimpleButtonZobrazitVykonTechnika.Image = My.Resources.Resources.graph_sales_employee
		Me.BSimpleButtonZobrazitVykonTechnika.Location = New System.Drawing.Point(188, 65)
		Me.BSimpleButtonZobrazitVykonTechnika.Name = "BSimpleButtonZobrazitVykonTechnika"
		Me.BSimpleButtonZobrazitVykonTechnika.Size = New System.Drawing.Size(161, 22)
		Me.BSimpleButtonZobrazitVykonTechnika.StyleController = Me.BLayoutControl1
		Me.BSimpleButtonZobrazitVykonTechnika.TabIndex = 7
		Me.BSimpleButtonZobrazitVykonTechnika.Text = "Zobraziť výkon technika"
		'
		'BDateEditDatumDo
		'
		Me.BDateEditDatumDo.EditValue = Nothing
		Me.BDateEditDatumDo.EnterIndex = 0
		Me.BDateEditDatumDo.EnterStop = False
		Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = False
		Me.BDateEditDatumDo.Location = New System.Drawing.Point(239, 35)
		Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
		Me.BDateEditDatumDo.NoUpAndDown = True
		Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
		Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
		Me.BDateEditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
		Me.BDateEditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
		Me.BDateEditDatumDo.Size = New System.Drawing.Size(110, 20)
		Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
		Me.BDateEditDatumDo.TabIndex = 6
		'
		'BDateEditDatumOd
		'
		Me.BDateEditDatumOd.EditValue = Nothing
		Me.BDateEditDatumOd.EnterIndex = 0
		Me.BDateEditDatumOd.EnterStop = False
		Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = False
		Me.BDateEditDatumOd.Location = New System.Drawing.Point(56, 35)
		Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
		Me.BDateEditDatumOd.NoUpAndDown = True
		Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
		Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
		Me.BDateEditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
		Me.BDateEditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
		Me.BDateEditDatumOd.Size = New System.Drawing.Size(122, 20)
		Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
		Me.BDateEditDatumOd.TabIndex = 5
		'
		'BLookUpEditXpcTechnik
		'
		Me.BLookUpEditXpcTechnik.DajLenPrezeranie = False
		Me.BLookUpEditXpcTechnik.EditValueObject = Nothing
		Me.BLookUpEditXpcTechnik.EnterIndex = 0
		Me.BLookUpEditXpcTechnik.EnterStop = False
		Me.BLookUpEditXpcTechnik.HodnotaAutomatickyPamatat = False
		Me.BLookUpEditXpcTechnik.Location = New System.Drawing.Point(56, 5)
		Me.BLookUpEditXpcTechnik.Name = "BLookUpEditXpcTechnik"
		Me.BLookUpEditXpcTechnik.NoCriteriaAutoHodnota = False
		Me.BLookUpEditXpcTechnik.NoUpAndDown = True
		Me.BLookUpEditXpcTechnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
		Me.BLookUpEditXpcTechnik.Size = New System.Drawing.Size(293, 20)
		Me.BLookUpEditXpcTechnik.StyleController = Me.BLayoutControl1
		Me.BLookUpEditXpcTechnik.TabIndex = 4
		Me.BLookUpEditXpcTechnik.VypniTriBodkyTlacitka = True
		'
		'LayoutControlGroup1
		'
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem4})
		Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(354, 101)
		Me.LayoutControlGroup1.TextVisible = False
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.BLookUpEditXpcTechnik
		Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(354, 30)
		Me.LayoutControlItem1.Text = "Technik"
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
		'
		'LayoutControlItem2
		'
		Me.LayoutControlItem2.Control = Me.BDateEditDatumOd
		Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
		Me.LayoutControlItem2.Name = "LayoutControlItem2"
		Me.LayoutControlItem2.Size = New System.Drawing.Size(183, 30)
		Me.LayoutControlItem2.Text = "Dátum od"
		Me.LayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
		'
		'LayoutControlItem3
		'
		Me.LayoutControlItem3.Control = Me.BDateEditDatumDo
		Me.LayoutControlItem3.Location = New System.Drawing.Point(183, 30)
		Me.LayoutControlItem3.Name = "LayoutControlItem3"
		Me.LayoutControlItem3.Size = New System.Drawing.Size(171, 30)
		Me.LayoutControlItem3.Text = "Dátum do"
		Me.LayoutControlItem3.TextSize = New System.Drawing.Size(46, 13)
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(183, 41)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'LayoutControlItem4
		'
		Me.LayoutControlItem4.Control = Me.BSimpleButtonZobrazitVykonTechnika
		Me.LayoutControlItem4.Location = New System.Drawing.Point(183, 60)
		Me.LayoutControlItem4.Name = "LayoutControlItem4"
		Me.LayoutControlItem4.Size = New System.Drawing.Size(171, 41)
		Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem4.TextVisible = False
		'
		'EditVykonTechnika
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.ClientSize = New System.Drawing.Size(354, 101)
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "EditVykonTechnika"
		Me.Text = "Výkon technika"
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditXpcTechnik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
	Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
	Friend WithEvents BLookUpEditXpcTechnik As ObneDor.Fw.Win.bLookUpEditXpc
	Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
	Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
	Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
	Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BSimpleButtonZobrazitVykonTechnika As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
