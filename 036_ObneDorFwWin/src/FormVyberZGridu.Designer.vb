<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormVyberZGridu
	Inherits bXtraForm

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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVyberZGridu))
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.BCalcEditOd = New ObneDor.Fw.Win.bCalcEdit()
		Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
		Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
		Me.btnOK = New ObneDor.Fw.Win.bSimpleButton()
		Me.BCalcEditDo = New ObneDor.Fw.Win.bCalcEdit()
		Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
		Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemOd = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BLayoutControlItemDo = New ObneDor.Fw.Win.bLayoutControlItem()
		Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
		Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.BCalcEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BCalcEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BLayoutControl1
		'
		Me.BLayoutControl1.Controls.Add(Me.BCalcEditOd)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypVyberu)
		Me.BLayoutControl1.Controls.Add(Me.btnCancel)
		Me.BLayoutControl1.Controls.Add(Me.btnOK)
		Me.BLayoutControl1.Controls.Add(Me.BCalcEditDo)
		resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
		Me.BLayoutControl1.LayoutVersion = "2"
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1213, 104, 650, 400)
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.Root = Me.Root
		'
		'BCalcEditOd
		'
		Me.BCalcEditOd.EnterIndex = 0
		Me.BCalcEditOd.EnterStop = False
		Me.BCalcEditOd.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCalcEditOd, "BCalcEditOd")
		Me.BCalcEditOd.Name = "BCalcEditOd"
		Me.BCalcEditOd.NemenitDisabledColor = False
		Me.BCalcEditOd.NezobrazovatKalkulacku = True
		Me.BCalcEditOd.NezobrazovatNulu = False
		Me.BCalcEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCalcEditOd.Properties.MaskSettings.Set("mask", "n0")
		Me.BCalcEditOd.Properties.Precision = 0
		Me.BCalcEditOd.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditOd.Properties.UseMaskAsDisplayFormat"), Boolean)
		Me.BCalcEditOd.StyleController = Me.BLayoutControl1
		Me.BCalcEditOd.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLookUpEditTypVyberu
		'
		Me.BLookUpEditTypVyberu.EnterIndex = 0
		Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
		Me.BLookUpEditTypVyberu.EnterStop = False
		Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BLookUpEditTypVyberu, "BLookUpEditTypVyberu")
		Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
		Me.BLookUpEditTypVyberu.NoUpAndDown = True
		Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
		Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypVyberu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BLookUpEditTypVyberu.Properties.NullText = resources.GetString("BLookUpEditTypVyberu.Properties.NullText")
		Me.BLookUpEditTypVyberu.StyleController = Me.BLayoutControl1
		'
		'btnCancel
		'
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.EnterIndex = 0
		Me.btnCancel.EnterMoveNextControl = False
		Me.btnCancel.EnterStop = False
		Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Action_Close
		resources.ApplyResources(Me.btnCancel, "btnCancel")
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.PaintDisabledAsEnabled = False
		Me.btnCancel.StyleController = Me.BLayoutControl1
		'
		'btnOK
		'
		Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.btnOK.EnterIndex = 0
		Me.btnOK.EnterMoveNextControl = False
		Me.btnOK.EnterStop = False
		Me.btnOK.ImageOptions.Image = My.Resources.Resources.Action_Grant
		resources.ApplyResources(Me.btnOK, "btnOK")
		Me.btnOK.Name = "btnOK"
		Me.btnOK.PaintDisabledAsEnabled = False
		Me.btnOK.StyleController = Me.BLayoutControl1
		'
		'BCalcEditDo
		'
		Me.BCalcEditDo.EnterIndex = 0
		Me.BCalcEditDo.EnterStop = False
		Me.BCalcEditDo.HodnotaAutomatickyPamatat = False
		resources.ApplyResources(Me.BCalcEditDo, "BCalcEditDo")
		Me.BCalcEditDo.Name = "BCalcEditDo"
		Me.BCalcEditDo.NemenitDisabledColor = False
		Me.BCalcEditDo.NezobrazovatKalkulacku = True
		Me.BCalcEditDo.NezobrazovatNulu = False
		Me.BCalcEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
		Me.BCalcEditDo.Properties.MaskSettings.Set("mask", "n0")
		Me.BCalcEditDo.Properties.Precision = 0
		Me.BCalcEditDo.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDo.Properties.UseMaskAsDisplayFormat"), Boolean)
		Me.BCalcEditDo.StyleController = Me.BLayoutControl1
		Me.BCalcEditDo.ZobrazovatNulyZaDesCiarkou = False
		'
		'Root
		'
		resources.ApplyResources(Me.Root, "Root")
		Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.Root.GroupBordersVisible = False
		Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem25, Me.EmptySpaceItem6, Me.LayoutControlItem15, Me.BLayoutControlItemOd, Me.BLayoutControlItemDo, Me.BEmptySpaceItem1, Me.EmptySpaceItem1})
		Me.Root.Name = "Root"
		Me.Root.OptionsItemText.TextToControlDistance = 5
		Me.Root.Size = New System.Drawing.Size(360, 110)
		Me.Root.TextVisible = False
		'
		'LayoutControlItem24
		'
		Me.LayoutControlItem24.Control = Me.btnOK
		resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
		Me.LayoutControlItem24.Location = New System.Drawing.Point(137, 64)
		Me.LayoutControlItem24.Name = "LayoutControlItem24"
		Me.LayoutControlItem24.Size = New System.Drawing.Size(118, 26)
		Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem24.TextVisible = False
		'
		'LayoutControlItem25
		'
		Me.LayoutControlItem25.Control = Me.btnCancel
		resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
		Me.LayoutControlItem25.Location = New System.Drawing.Point(255, 64)
		Me.LayoutControlItem25.Name = "LayoutControlItem25"
		Me.LayoutControlItem25.Size = New System.Drawing.Size(85, 26)
		Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem25.TextVisible = False
		'
		'EmptySpaceItem6
		'
		Me.EmptySpaceItem6.AllowHotTrack = False
		resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
		Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 64)
		Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
		Me.EmptySpaceItem6.Size = New System.Drawing.Size(137, 26)
		Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
		'
		'LayoutControlItem15
		'
		Me.LayoutControlItem15.Control = Me.BLookUpEditTypVyberu
		resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
		Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem15.Name = "LayoutControlItem15"
		Me.LayoutControlItem15.Size = New System.Drawing.Size(340, 24)
		Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.LayoutControlItem15.TextSize = New System.Drawing.Size(72, 13)
		Me.LayoutControlItem15.TextToControlDistance = 5
		'
		'BLayoutControlItemOd
		'
		Me.BLayoutControlItemOd.Control = Me.BCalcEditOd
		Me.BLayoutControlItemOd.Location = New System.Drawing.Point(0, 24)
		Me.BLayoutControlItemOd.Name = "BLayoutControlItemOd"
		Me.BLayoutControlItemOd.Size = New System.Drawing.Size(164, 24)
		resources.ApplyResources(Me.BLayoutControlItemOd, "BLayoutControlItemOd")
		Me.BLayoutControlItemOd.TextSize = New System.Drawing.Size(14, 13)
		'
		'BLayoutControlItemDo
		'
		Me.BLayoutControlItemDo.Control = Me.BCalcEditDo
		resources.ApplyResources(Me.BLayoutControlItemDo, "BLayoutControlItemDo")
		Me.BLayoutControlItemDo.Location = New System.Drawing.Point(176, 24)
		Me.BLayoutControlItemDo.Name = "BLayoutControlItemDo"
		Me.BLayoutControlItemDo.Size = New System.Drawing.Size(164, 24)
		Me.BLayoutControlItemDo.TextSize = New System.Drawing.Size(14, 13)
		'
		'BEmptySpaceItem1
		'
		Me.BEmptySpaceItem1.AllowHotTrack = False
		Me.BEmptySpaceItem1.Location = New System.Drawing.Point(164, 24)
		Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
		Me.BEmptySpaceItem1.Size = New System.Drawing.Size(12, 24)
		Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(340, 16)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'FormVyberZGridu
		'
		resources.ApplyResources(Me, "$this")
		Me.CancelButton = Me.btnCancel
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "FormVyberZGridu"
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.BCalcEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BCalcEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents btnCancel As bSimpleButton
    Friend WithEvents btnOK As bSimpleButton
    Public WithEvents BLookUpEditTypVyberu As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCalcEditOd As bCalcEdit
    Friend WithEvents BLayoutControlItemOd As bLayoutControlItem
    Friend WithEvents BCalcEditDo As bCalcEdit
    Friend WithEvents BLayoutControlItemDo As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
