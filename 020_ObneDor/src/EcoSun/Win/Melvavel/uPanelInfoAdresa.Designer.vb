Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelInfoAdresa
	Inherits uPanelInfo

	'UserControl overrides dispose to clean up the component list.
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
		Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
		Me.BTextEditMesto = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditKraj = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditOkres = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
		Me.BLookUpStat = New ObneDor.Fw.Win.bLookUpEditXpc()
		Me.BTextEdiPopisneCis = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditPSC = New ObneDor.Fw.Win.bTextEdit()
		Me.BTextEditUlica = New ObneDor.Fw.Win.bTextEdit()
		Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
		Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.BLayoutControl1.SuspendLayout()
		CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditKraj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditOkres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BLookUpStat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEdiPopisneCis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BLayoutControl1
		'
		Me.BLayoutControl1.Controls.Add(Me.BTextEditMesto)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditKraj)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditOkres)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
		Me.BLayoutControl1.Controls.Add(Me.BLookUpStat)
		Me.BLayoutControl1.Controls.Add(Me.BTextEdiPopisneCis)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditPSC)
		Me.BLayoutControl1.Controls.Add(Me.BTextEditUlica)
		Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
		Me.BLayoutControl1.Name = "BLayoutControl1"
		Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
		Me.BLayoutControl1.OptionsView.UseSkinIndents = False
		Me.BLayoutControl1.Root = Me.LayoutControlGroup1
		Me.BLayoutControl1.Size = New System.Drawing.Size(748, 106)
		Me.BLayoutControl1.TabIndex = 0
		Me.BLayoutControl1.Text = "BLayoutControl1"
		'
		'BTextEditMesto
		'
		Me.BTextEditMesto.EnterMoveNextControl = True
		Me.BTextEditMesto.HodnotaAutomatickyPamatat = False
		Me.BTextEditMesto.Location = New System.Drawing.Point(551, 5)
		Me.BTextEditMesto.Name = "BTextEditMesto"
		Me.BTextEditMesto.NoUpAndDown = True
		Me.BTextEditMesto.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEditMesto.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditMesto.Size = New System.Drawing.Size(192, 20)
		Me.BTextEditMesto.StyleController = Me.BLayoutControl1
		SuperToolTip19.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
		SuperToolTip19.Items.Add(ToolTipItem19)
		Me.BTextEditMesto.SuperTip = SuperToolTip19
		Me.BTextEditMesto.TabIndex = 17
		'
		'BTextEditKraj
		'
		Me.BTextEditKraj.EnterMoveNextControl = True
		Me.BTextEditKraj.HodnotaAutomatickyPamatat = False
		Me.BTextEditKraj.Location = New System.Drawing.Point(323, 35)
		Me.BTextEditKraj.Name = "BTextEditKraj"
		Me.BTextEditKraj.NoUpAndDown = True
		Me.BTextEditKraj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEditKraj.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditKraj.Size = New System.Drawing.Size(184, 20)
		Me.BTextEditKraj.StyleController = Me.BLayoutControl1
		SuperToolTip20.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
		SuperToolTip20.Items.Add(ToolTipItem20)
		Me.BTextEditKraj.SuperTip = SuperToolTip20
		Me.BTextEditKraj.TabIndex = 16
		'
		'BTextEditOkres
		'
		Me.BTextEditOkres.EnterMoveNextControl = True
		Me.BTextEditOkres.HodnotaAutomatickyPamatat = False
		Me.BTextEditOkres.Location = New System.Drawing.Point(40, 35)
		Me.BTextEditOkres.Name = "BTextEditOkres"
		Me.BTextEditOkres.NoUpAndDown = True
		Me.BTextEditOkres.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEditOkres.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditOkres.Size = New System.Drawing.Size(223, 20)
		Me.BTextEditOkres.StyleController = Me.BLayoutControl1
		SuperToolTip21.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
		SuperToolTip21.Items.Add(ToolTipItem21)
		Me.BTextEditOkres.SuperTip = SuperToolTip21
		Me.BTextEditOkres.TabIndex = 15
		'
		'BTextEditPopis
		'
		Me.BTextEditPopis.EnterMoveNextControl = True
		Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
		Me.BTextEditPopis.Location = New System.Drawing.Point(40, 65)
		Me.BTextEditPopis.Name = "BTextEditPopis"
		Me.BTextEditPopis.NoUpAndDown = True
		Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditPopis.Size = New System.Drawing.Size(703, 20)
		Me.BTextEditPopis.StyleController = Me.BLayoutControl1
		SuperToolTip22.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
		SuperToolTip22.Items.Add(ToolTipItem22)
		Me.BTextEditPopis.SuperTip = SuperToolTip22
		Me.BTextEditPopis.TabIndex = 11
		'
		'BLookUpStat
		'
		Me.BLookUpStat.EditValueObject = Nothing
		Me.BLookUpStat.EnterMoveNextControl = True
		Me.BLookUpStat.HodnotaAutomatickyPamatat = True
		Me.BLookUpStat.Location = New System.Drawing.Point(551, 35)
		Me.BLookUpStat.Name = "BLookUpStat"
		Me.BLookUpStat.NoCriteriaAutoHodnota = False
		Me.BLookUpStat.NoUpAndDown = True
		Me.BLookUpStat.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
		Me.BLookUpStat.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BLookUpStat.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BLookUpStat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
		Me.BLookUpStat.Properties.NullText = "-"
		Me.BLookUpStat.Size = New System.Drawing.Size(192, 20)
		Me.BLookUpStat.StyleController = Me.BLayoutControl1
		SuperToolTip23.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
		SuperToolTip23.Items.Add(ToolTipItem23)
		Me.BLookUpStat.SuperTip = SuperToolTip23
		Me.BLookUpStat.TabIndex = 8
		Me.BLookUpStat.VypniTriBodkyTlacitka = False
		'
		'BTextEdiPopisneCis
		'
		Me.BTextEdiPopisneCis.EnterMoveNextControl = True
		Me.BTextEdiPopisneCis.HodnotaAutomatickyPamatat = False
		Me.BTextEdiPopisneCis.Location = New System.Drawing.Point(323, 5)
		Me.BTextEdiPopisneCis.Name = "BTextEdiPopisneCis"
		Me.BTextEdiPopisneCis.NoUpAndDown = True
		Me.BTextEdiPopisneCis.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEdiPopisneCis.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEdiPopisneCis.Properties.Mask.IgnoreMaskBlank = False
		Me.BTextEdiPopisneCis.Properties.Mask.SaveLiteral = False
		Me.BTextEdiPopisneCis.Size = New System.Drawing.Size(100, 20)
		Me.BTextEdiPopisneCis.StyleController = Me.BLayoutControl1
		SuperToolTip24.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
		SuperToolTip24.Items.Add(ToolTipItem24)
		Me.BTextEdiPopisneCis.SuperTip = SuperToolTip24
		Me.BTextEdiPopisneCis.TabIndex = 10
		'
		'BTextEditPSC
		'
		Me.BTextEditPSC.EnterMoveNextControl = True
		Me.BTextEditPSC.HodnotaAutomatickyPamatat = False
		Me.BTextEditPSC.Location = New System.Drawing.Point(457, 5)
		Me.BTextEditPSC.Name = "BTextEditPSC"
		Me.BTextEditPSC.NoUpAndDown = True
		Me.BTextEditPSC.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEditPSC.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditPSC.Properties.Mask.BeepOnError = True
		Me.BTextEditPSC.Properties.Mask.EditMask = "000 00"
		Me.BTextEditPSC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
		Me.BTextEditPSC.Size = New System.Drawing.Size(50, 20)
		Me.BTextEditPSC.StyleController = Me.BLayoutControl1
		SuperToolTip25.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
		SuperToolTip25.Items.Add(ToolTipItem25)
		Me.BTextEditPSC.SuperTip = SuperToolTip25
		Me.BTextEditPSC.TabIndex = 7
		'
		'BTextEditUlica
		'
		Me.BTextEditUlica.EnterMoveNextControl = True
		Me.BTextEditUlica.HodnotaAutomatickyPamatat = False
		Me.BTextEditUlica.Location = New System.Drawing.Point(40, 5)
		Me.BTextEditUlica.Name = "BTextEditUlica"
		Me.BTextEditUlica.NoUpAndDown = True
		Me.BTextEditUlica.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
		Me.BTextEditUlica.Properties.AppearanceDisabled.Options.UseForeColor = True
		Me.BTextEditUlica.Size = New System.Drawing.Size(223, 20)
		Me.BTextEditUlica.StyleController = Me.BLayoutControl1
		SuperToolTip26.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[False]
		SuperToolTip26.Items.Add(ToolTipItem26)
		Me.BTextEditUlica.SuperTip = SuperToolTip26
		Me.BTextEditUlica.TabIndex = 5
		'
		'LayoutControlGroup1
		'
		Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.LayoutControlItem3})
		Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
		Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(748, 106)
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.BTextEditUlica
		Me.LayoutControlItem1.CustomizationFormText = "Ulica"
		Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(268, 30)
		Me.LayoutControlItem1.Text = "Ulica"
		Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(30, 13)
		Me.LayoutControlItem1.TextToControlDistance = 5
		'
		'LayoutControlItem4
		'
		Me.LayoutControlItem4.Control = Me.BTextEdiPopisneCis
		Me.LayoutControlItem4.CustomizationFormText = "Súpisné číslo"
		Me.LayoutControlItem4.Location = New System.Drawing.Point(268, 0)
		Me.LayoutControlItem4.Name = "LayoutControlItem4"
		Me.LayoutControlItem4.Size = New System.Drawing.Size(160, 30)
		Me.LayoutControlItem4.Text = "Súp.číslo"
		Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.LayoutControlItem4.TextSize = New System.Drawing.Size(45, 13)
		Me.LayoutControlItem4.TextToControlDistance = 5
		'
		'LayoutControlItem3
		'
		Me.LayoutControlItem3.Control = Me.BTextEditPSC
		Me.LayoutControlItem3.CustomizationFormText = "PSČ"
		Me.LayoutControlItem3.Location = New System.Drawing.Point(428, 0)
		Me.LayoutControlItem3.Name = "LayoutControlItem3"
		Me.LayoutControlItem3.Size = New System.Drawing.Size(84, 30)
		Me.LayoutControlItem3.Text = "PSČ"
		Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
		Me.LayoutControlItem3.TextSize = New System.Drawing.Size(19, 13)
		Me.LayoutControlItem3.TextToControlDistance = 5
		'
		'LayoutControlItem5
		'
		Me.LayoutControlItem5.Control = Me.BLookUpStat
		Me.LayoutControlItem5.CustomizationFormText = "Štát"
		Me.LayoutControlItem5.Location = New System.Drawing.Point(512, 30)
		Me.LayoutControlItem5.Name = "LayoutControlItem5"
		Me.LayoutControlItem5.Size = New System.Drawing.Size(236, 30)
		Me.LayoutControlItem5.Text = "Štát"
		Me.LayoutControlItem5.TextSize = New System.Drawing.Size(29, 13)
		'
		'EmptySpaceItem1
		'
		Me.EmptySpaceItem1.AllowHotTrack = False
		Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 90)
		Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
		Me.EmptySpaceItem1.Size = New System.Drawing.Size(748, 16)
		Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
		'
		'LayoutControlItem6
		'
		Me.LayoutControlItem6.Control = Me.BTextEditPopis
		Me.LayoutControlItem6.CustomizationFormText = "Popis"
		Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 60)
		Me.LayoutControlItem6.Name = "LayoutControlItem6"
		Me.LayoutControlItem6.Size = New System.Drawing.Size(748, 30)
		Me.LayoutControlItem6.Text = "Popis"
		Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.LayoutControlItem6.TextSize = New System.Drawing.Size(30, 13)
		Me.LayoutControlItem6.TextToControlDistance = 5
		'
		'LayoutControlItem9
		'
		Me.LayoutControlItem9.Control = Me.BTextEditOkres
		Me.LayoutControlItem9.CustomizationFormText = "Okres"
		Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 30)
		Me.LayoutControlItem9.Name = "LayoutControlItem9"
		Me.LayoutControlItem9.Size = New System.Drawing.Size(268, 30)
		Me.LayoutControlItem9.Text = "Okres"
		Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.LayoutControlItem9.TextSize = New System.Drawing.Size(30, 13)
		Me.LayoutControlItem9.TextToControlDistance = 5
		'
		'LayoutControlItem7
		'
		Me.LayoutControlItem7.Control = Me.BTextEditKraj
		Me.LayoutControlItem7.CustomizationFormText = "Kraj"
		Me.LayoutControlItem7.Location = New System.Drawing.Point(268, 30)
		Me.LayoutControlItem7.Name = "LayoutControlItem7"
		Me.LayoutControlItem7.Size = New System.Drawing.Size(244, 30)
		Me.LayoutControlItem7.Text = "Kraj"
		Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.LayoutControlItem7.TextSize = New System.Drawing.Size(45, 13)
		Me.LayoutControlItem7.TextToControlDistance = 5
		'
		'LayoutControlItem8
		'
		Me.LayoutControlItem8.Control = Me.BTextEditMesto
		Me.LayoutControlItem8.CustomizationFormText = "Mesto"
		Me.LayoutControlItem8.Location = New System.Drawing.Point(512, 0)
		Me.LayoutControlItem8.Name = "LayoutControlItem8"
		Me.LayoutControlItem8.Size = New System.Drawing.Size(236, 30)
		Me.LayoutControlItem8.Text = "Mesto"
		Me.LayoutControlItem8.TextSize = New System.Drawing.Size(29, 13)
		'
		'uPanelInfoAdresa
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.BLayoutControl1)
		Me.Name = "uPanelInfoAdresa"
		Me.Size = New System.Drawing.Size(748, 106)
		CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.BLayoutControl1.ResumeLayout(False)
		CType(Me.BTextEditMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditKraj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditOkres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BLookUpStat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEdiPopisneCis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditPSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.BTextEditUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
	Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents BTextEditUlica As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents BTextEditPSC As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents BTextEdiPopisneCis As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents BLookUpStat As Fw.Win.bLookUpEditXpc
	Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
	Friend WithEvents BTextEditMesto As Fw.Win.bTextEdit
	Friend WithEvents BTextEditKraj As Fw.Win.bTextEdit
	Friend WithEvents BTextEditOkres As Fw.Win.bTextEdit
	Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem

End Class
End Namespace
