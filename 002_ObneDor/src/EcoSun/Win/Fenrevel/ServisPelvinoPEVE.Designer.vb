Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServisPelvinoPEVE
	Inherits ObneDor.Fw.Win.bXtraForm

	'Form overrides dispose to clean up the component list.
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

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ServisPelvinoPEVE))
		Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
		Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
		Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
		Me.BImageComboBoxEditStav = New ObneDor.Fw.Win.bImageComboBoxEdit()
		Me.BImageComboBoxEditVyber = New ObneDor.Fw.Win.bImageComboBoxEdit()
		Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.BLayoutControlItemVyber = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemStav = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemOK = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.BCheckEditScanH = New ObneDor.Fw.Win.bCheckEdit()
		Me.BLayoutControlItemScanH = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BCheckEditScanP = New ObneDor.Fw.Win.bCheckEdit()
		Me.BLayoutControlItemScanP = New ObneDor.Fw.Win.bLayoutControlItem()
		CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControlMain.SuspendLayout()
		CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BImageComboBoxEditVyber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemVyber, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCheckEditScanH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemScanH, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCheckEditScanP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemScanP, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BLayoutControlMain
		'
		Me.BLayoutControlMain.Controls.Add(Me.BCheckEditScanP)
		Me.BLayoutControlMain.Controls.Add(Me.BCheckEditScanH)
		Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
		Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOK)
		Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditStav)
		Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditVyber)
		Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlMain.Name = "BLayoutControlMain"
		Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1128, 190, 650, 400)
		Me.BLayoutControlMain.Root = Me.Root
		Me.BLayoutControlMain.Size = New System.Drawing.Size(450, 171)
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
		Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(334, 137)
		Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
		Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
		Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(104, 22)
		Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
		Me.BSimpleButtonZrusit.TabIndex = 9
		Me.BSimpleButtonZrusit.Text = "Zrušiť"
		'
		'BSimpleButtonOK
		'
		Me.BSimpleButtonOK.EnterIndex = 0
		Me.BSimpleButtonOK.EnterMoveNextControl = False
		Me.BSimpleButtonOK.EnterStop = False
		Me.BSimpleButtonOK.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOK.ImageOptions.Image"), System.Drawing.Image)
		Me.BSimpleButtonOK.Location = New System.Drawing.Point(227, 137)
		Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
		Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
		Me.BSimpleButtonOK.Size = New System.Drawing.Size(103, 22)
		Me.BSimpleButtonOK.StyleController = Me.BLayoutControlMain
		Me.BSimpleButtonOK.TabIndex = 8
		Me.BSimpleButtonOK.Text = "OK"
		'
		'BImageComboBoxEditStav
		'
		Me.BImageComboBoxEditStav.EnterIndex = 0
		Me.BImageComboBoxEditStav.EnterStop = False
		Me.BImageComboBoxEditStav.HodnotaAutomatickyPamatat = False
		Me.BImageComboBoxEditStav.Location = New System.Drawing.Point(89, 46)
		Me.BImageComboBoxEditStav.Name = "BImageComboBoxEditStav"
		Me.BImageComboBoxEditStav.NoUpAndDown = True
		Me.BImageComboBoxEditStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BImageComboBoxEditStav.Size = New System.Drawing.Size(349, 20)
		Me.BImageComboBoxEditStav.StyleController = Me.BLayoutControlMain
		Me.BImageComboBoxEditStav.TabIndex = 7
		'
		'BImageComboBoxEditVyber
		'
		Me.BImageComboBoxEditVyber.EnterIndex = 0
		Me.BImageComboBoxEditVyber.EnterStop = False
		Me.BImageComboBoxEditVyber.HodnotaAutomatickyPamatat = False
		Me.BImageComboBoxEditVyber.Location = New System.Drawing.Point(89, 12)
		Me.BImageComboBoxEditVyber.Name = "BImageComboBoxEditVyber"
		Me.BImageComboBoxEditVyber.NoUpAndDown = True
		Me.BImageComboBoxEditVyber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BImageComboBoxEditVyber.Size = New System.Drawing.Size(349, 20)
		Me.BImageComboBoxEditVyber.StyleController = Me.BLayoutControlMain
		Me.BImageComboBoxEditVyber.TabIndex = 4
		'
		'Root
		'
		Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.Root.GroupBordersVisible = False
		Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.BLayoutControlItemVyber, Me.BLayoutControlItemStav, Me.BLayoutControlItemOK, Me.BLayoutControlItemZrusit, Me.EmptySpaceItem3, Me.BLayoutControlItemScanH, Me.BLayoutControlItemScanP})
		Me.Root.Name = "Root"
		Me.Root.Size = New System.Drawing.Size(450, 171)
		Me.Root.TextVisible = False
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 104)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(430, 21)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'EmptySpaceItem2
		'
		Me.EmptySpaceItem2.AllowHotTrack = False
		Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 125)
		Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
		Me.EmptySpaceItem2.Size = New System.Drawing.Size(215, 26)
		Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
		'
		'BLayoutControlItemVyber
		'
		Me.BLayoutControlItemVyber.Control = Me.BImageComboBoxEditVyber
		Me.BLayoutControlItemVyber.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControlItemVyber.Name = "BLayoutControlItemVyber"
		Me.BLayoutControlItemVyber.Size = New System.Drawing.Size(430, 24)
		Me.BLayoutControlItemVyber.Text = "Výber dokladov"
		Me.BLayoutControlItemVyber.TextSize = New System.Drawing.Size(74, 13)
		'
		'BLayoutControlItemStav
		'
		Me.BLayoutControlItemStav.Control = Me.BImageComboBoxEditStav
		Me.BLayoutControlItemStav.Location = New System.Drawing.Point(0, 34)
		Me.BLayoutControlItemStav.Name = "BLayoutControlItemStav"
		Me.BLayoutControlItemStav.Size = New System.Drawing.Size(430, 24)
		Me.BLayoutControlItemStav.Text = "Stav"
		Me.BLayoutControlItemStav.TextSize = New System.Drawing.Size(74, 13)
		'
		'BLayoutControlItemOK
		'
		Me.BLayoutControlItemOK.Control = Me.BSimpleButtonOK
		Me.BLayoutControlItemOK.Location = New System.Drawing.Point(215, 125)
		Me.BLayoutControlItemOK.Name = "BLayoutControlItemOK"
		Me.BLayoutControlItemOK.Size = New System.Drawing.Size(107, 26)
		Me.BLayoutControlItemOK.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemOK.TextVisible = False
		'
		'BLayoutControlItemZrusit
		'
		Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
		Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(322, 125)
		Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
		Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(108, 26)
		Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemZrusit.TextVisible = False
		'
		'EmptySpaceItem3
		'
		Me.EmptySpaceItem3.AllowHotTrack = False
		Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 24)
		Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
		Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
		Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
		Me.EmptySpaceItem3.Size = New System.Drawing.Size(430, 10)
		Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
		Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
		'
		'BCheckEditScanH
		'
		Me.BCheckEditScanH.EnterIndex = 0
		Me.BCheckEditScanH.EnterStop = False
		Me.BCheckEditScanH.HodnotaAutomatickyPamatat = False
		Me.BCheckEditScanH.Location = New System.Drawing.Point(12, 70)
		Me.BCheckEditScanH.Name = "BCheckEditScanH"
		Me.BCheckEditScanH.Properties.Caption = "Príznak SCAN na hlavičkách"
		Me.BCheckEditScanH.Size = New System.Drawing.Size(426, 19)
		Me.BCheckEditScanH.StyleController = Me.BLayoutControlMain
		Me.BCheckEditScanH.TabIndex = 10
		'
		'BLayoutControlItemScanH
		'
		Me.BLayoutControlItemScanH.Control = Me.BCheckEditScanH
		Me.BLayoutControlItemScanH.Location = New System.Drawing.Point(0, 58)
		Me.BLayoutControlItemScanH.Name = "BLayoutControlItemScanH"
		Me.BLayoutControlItemScanH.Size = New System.Drawing.Size(430, 23)
		Me.BLayoutControlItemScanH.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemScanH.TextVisible = False
		'
		'BCheckEditScanP
		'
		Me.BCheckEditScanP.EnterIndex = 0
		Me.BCheckEditScanP.EnterStop = False
		Me.BCheckEditScanP.HodnotaAutomatickyPamatat = False
		Me.BCheckEditScanP.Location = New System.Drawing.Point(12, 93)
		Me.BCheckEditScanP.Name = "BCheckEditScanP"
		Me.BCheckEditScanP.Properties.Caption = "Nulovať množstvo SCAN na položkách"
		Me.BCheckEditScanP.Size = New System.Drawing.Size(426, 19)
		Me.BCheckEditScanP.StyleController = Me.BLayoutControlMain
		Me.BCheckEditScanP.TabIndex = 11
		'
		'BLayoutControlItemScanP
		'
		Me.BLayoutControlItemScanP.Control = Me.BCheckEditScanP
		Me.BLayoutControlItemScanP.Location = New System.Drawing.Point(0, 81)
		Me.BLayoutControlItemScanP.Name = "BLayoutControlItemScanP"
		Me.BLayoutControlItemScanP.Size = New System.Drawing.Size(430, 23)
		Me.BLayoutControlItemScanP.TextSize = New System.Drawing.Size(0, 0)
		Me.BLayoutControlItemScanP.TextVisible = False
		'
		'ServisPelvinoVE
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.BSimpleButtonZrusit
		Me.ClientSize = New System.Drawing.Size(450, 171)
		Me.Controls.Add(Me.BLayoutControlMain)
		Me.Name = "ServisPelvinoVE"
		Me.Text = "Servisné funkcie"
		CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControlMain.ResumeLayout(False)
		CType(Me.BImageComboBoxEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BImageComboBoxEditVyber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemVyber, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemStav, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemOK, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCheckEditScanH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemScanH, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCheckEditScanP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemScanP, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
	Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
	Friend WithEvents BImageComboBoxEditStav As ObneDor.Fw.Win.bImageComboBoxEdit
	Friend WithEvents BImageComboBoxEditVyber As ObneDor.Fw.Win.bImageComboBoxEdit
	Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BLayoutControlItemVyber As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BLayoutControlItemStav As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
	Friend WithEvents BLayoutControlItemOK As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BCheckEditScanP As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents BCheckEditScanH As ObneDor.Fw.Win.bCheckEdit
	Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BLayoutControlItemScanH As ObneDor.Fw.Win.bLayoutControlItem
	Friend WithEvents BLayoutControlItemScanP As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
