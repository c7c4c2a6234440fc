Namespace EcoSun.Win.Pam
Partial Class TlacakVykazyZP
    Inherits TlacakEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVykazyZP))
        Me.BCheckEditGenerovatCSV.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditGenerovatCSV.Properties.Caption = resources.GetString("BCheckEditGenerovatCSV.Properties.Caption")
        Me.BCheckEditGenerovatCSV.StyleController = Me.BLayoutControl1
        Me.LayoutControlItemGenerovatCSV.Control = Me.BCheckEditGenerovatCSV
        resources.ApplyResources(Me.LayoutControlItemGenerovatCSV, "LayoutControlItemGenerovatCSV")
        Me.LayoutControlItemGenerovatCSV.Location = New System.Drawing.Point(310, 30)
        Me.LayoutControlItemGenerovatCSV.Name = "LayoutControlItemGenerovatCSV"
        Me.LayoutControlItemGenerovatCSV.Size = New System.Drawing.Size(311, 30)
        Me.LayoutControlItemGenerovatCSV.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemGenerovatCSV.TextVisible = False
        resources.ApplyResources(Me.LayoutControlGroupVykaz, "LayoutControlGroupVykaz")
        Me.LayoutControlGroupVykaz.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItemGenerovatCSV, Me.LayoutZdravPoist, Me.LayoutControlItem4})
        Me.LayoutControlGroupVykaz.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroupVykaz.Name = "LayoutControlGroupVykaz"
        Me.LayoutControlGroupVykaz.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVykaz.Size = New System.Drawing.Size(627, 98)
        Me.LayoutControlGroupVykaz.TextVisible = False
        Me.LayoutZdravPoist.Control = Me.BGridLookUpEditXnoZdravPoistovna
        Me.LayoutZdravPoist.Location = New System.Drawing.Point(0, 0)
        Me.LayoutZdravPoist.Name = "LayoutZdravPoist"
        Me.LayoutZdravPoist.Size = New System.Drawing.Size(621, 30)
        resources.ApplyResources(Me.LayoutZdravPoist, "LayoutZdravPoist")
        Me.LayoutZdravPoist.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutZdravPoist.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BGridLookUpEditXnoZdravPoistovna.DetailMember = Nothing
        Me.BGridLookUpEditXnoZdravPoistovna.EditValueObject = Nothing
        Me.BGridLookUpEditXnoZdravPoistovna.EnterIndex = 0
        Me.BGridLookUpEditXnoZdravPoistovna.EnterStop = False
        Me.BGridLookUpEditXnoZdravPoistovna.Funkcie = Nothing
        Me.BGridLookUpEditXnoZdravPoistovna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoZdravPoistovna, "BGridLookUpEditXnoZdravPoistovna")
        Me.BGridLookUpEditXnoZdravPoistovna.Name = "BGridLookUpEditXnoZdravPoistovna"
        Me.BGridLookUpEditXnoZdravPoistovna.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoZdravPoistovna.NoUpAndDown = False
        Me.BGridLookUpEditXnoZdravPoistovna.ParentObject = Nothing
        Me.BGridLookUpEditXnoZdravPoistovna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoZdravPoistovna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoZdravPoistovna.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoZdravPoistovna.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZdravPoistovna.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoZdravPoistovna.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditXnoZdravPoistovna.ZapniPictureButtons = False
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        Me.LayoutControlItem4.Control = Me.BSimpleButtonZoznamZP
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(310, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(311, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        Me.BSimpleButtonZoznamZP.EnterIndex = 0
        Me.BSimpleButtonZoznamZP.EnterMoveNextControl = False
        Me.BSimpleButtonZoznamZP.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonZoznamZP, "BSimpleButtonZoznamZP")
        Me.BSimpleButtonZoznamZP.Name = "BSimpleButtonZoznamZP"
        Me.BSimpleButtonZoznamZP.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZoznamZP.StyleController = Me.BLayoutControl1
        resources.ApplyResources(Me.BLabelR1_1, "BLabelR1_1")
        Me.BLabelR1_1.Name = "BLabelR1_1"
        Me.LCR1.Control = Me.BLabelR1_1
        Me.LCR1.Location = New System.Drawing.Point(0, 0)
        Me.LCR1.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR1.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR1.Name = "LCR1"
        Me.LCR1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR1.Size = New System.Drawing.Size(410, 24)
        Me.LCR1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR1.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR1.TextToControlDistance = 0
        Me.LCR1.TextVisible = False
        resources.ApplyResources(Me.BLabelR1_2, "BLabelR1_2")
        Me.BLabelR1_2.Name = "BLabelR1_2"
        Me.LCR1_2.Control = Me.BLabelR1_2
        Me.LCR1_2.Location = New System.Drawing.Point(410, 0)
        Me.LCR1_2.MaxSize = New System.Drawing.Size(100, 32)
        Me.LCR1_2.MinSize = New System.Drawing.Size(42, 24)
        Me.LCR1_2.Name = "LCR1_2"
        Me.LCR1_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR1_2.Size = New System.Drawing.Size(42, 24)
        Me.LCR1_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR1_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR1_2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR1_2.TextToControlDistance = 0
        Me.LCR1_2.TextVisible = False
        resources.ApplyResources(Me.BLabelR1_3, "BLabelR1_3")
        Me.BLabelR1_3.Name = "BLabelR1_3"
        Me.LCR1_3.Control = Me.BLabelR1_3
        Me.LCR1_3.Location = New System.Drawing.Point(444, 0)
        Me.LCR1_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR1_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR1_3.Name = "LCR1_3"
        Me.LCR1_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR1_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR1_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR1_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR1_3.TextVisible = False
        resources.ApplyResources(Me.BLabelR1A_1, "BLabelR1A_1")
        Me.BLabelR1A_1.Name = "BLabelR1A_1"
        Me.LCR1A.Control = Me.BLabelR1A_1
        Me.LCR1A.Location = New System.Drawing.Point(0, 24)
        Me.LCR1A.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR1A.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR1A.Name = "LCR1A"
        Me.LCR1A.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR1A.Size = New System.Drawing.Size(410, 24)
        Me.LCR1A.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR1A.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR1A.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR1A.TextToControlDistance = 0
        Me.LCR1A.TextVisible = False
        resources.ApplyResources(Me.BLabelR1A_2, "BLabelR1A_2")
        Me.BLabelR1A_2.Name = "BLabelR1A_2"
        Me.LCR1A_2.Control = Me.BLabelR1A_2
        Me.LCR1A_2.Location = New System.Drawing.Point(410, 24)
        Me.LCR1A_2.MaxSize = New System.Drawing.Size(100, 32)
        Me.LCR1A_2.MinSize = New System.Drawing.Size(42, 24)
        Me.LCR1A_2.Name = "LCR1A_2"
        Me.LCR1A_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR1A_2.Size = New System.Drawing.Size(42, 24)
        Me.LCR1A_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR1A_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR1A_2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR1A_2.TextToControlDistance = 0
        Me.LCR1A_2.TextVisible = False
        resources.ApplyResources(Me.BLabelR1A_3, "BLabelR1A_3")
        Me.BLabelR1A_3.Name = "BLabelR1A_3"
        Me.LCR1A_3.Control = Me.BLabelR1A_3
        Me.LCR1A_3.Location = New System.Drawing.Point(444, 24)
        Me.LCR1A_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR1A_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR1A_3.Name = "LCR1A_3"
        Me.LCR1A_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR1A_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR1A_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR1A_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR1A_3.TextVisible = False
        resources.ApplyResources(Me.BLabelSkupinaBezPostinutia_1, "BLabelSkupinaBezPostinutia_1")
        Me.BLabelSkupinaBezPostinutia_1.Name = "BLabelSkupinaBezPostinutia_1"
        Me.LCSkupinaBezPostihnutia.Control = Me.BLabelSkupinaBezPostinutia_1
        Me.LCSkupinaBezPostihnutia.Location = New System.Drawing.Point(0, 48)
        Me.LCSkupinaBezPostihnutia.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCSkupinaBezPostihnutia.MinSize = New System.Drawing.Size(410, 24)
        Me.LCSkupinaBezPostihnutia.Name = "LCSkupinaBezPostihnutia"
        Me.LCSkupinaBezPostihnutia.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSkupinaBezPostihnutia.Size = New System.Drawing.Size(410, 24)
        Me.LCSkupinaBezPostihnutia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCSkupinaBezPostihnutia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSkupinaBezPostihnutia.TextSize = New System.Drawing.Size(0, 0)
        Me.LCSkupinaBezPostihnutia.TextToControlDistance = 0
        Me.LCSkupinaBezPostihnutia.TextVisible = False
        resources.ApplyResources(Me.BLabelSkupinaBezPostihnutia_2, "BLabelSkupinaBezPostihnutia_2")
        Me.BLabelSkupinaBezPostihnutia_2.Name = "BLabelSkupinaBezPostihnutia_2"
        Me.LCSkupinaBezPostihnutia_2.Control = Me.BLabelSkupinaBezPostihnutia_2
        Me.LCSkupinaBezPostihnutia_2.Location = New System.Drawing.Point(410, 48)
        Me.LCSkupinaBezPostihnutia_2.MaxSize = New System.Drawing.Size(100, 32)
        Me.LCSkupinaBezPostihnutia_2.MinSize = New System.Drawing.Size(42, 24)
        Me.LCSkupinaBezPostihnutia_2.Name = "LCSkupinaBezPostihnutia_2"
        Me.LCSkupinaBezPostihnutia_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSkupinaBezPostihnutia_2.Size = New System.Drawing.Size(42, 24)
        Me.LCSkupinaBezPostihnutia_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCSkupinaBezPostihnutia_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSkupinaBezPostihnutia_2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCSkupinaBezPostihnutia_2.TextToControlDistance = 0
        Me.LCSkupinaBezPostihnutia_2.TextVisible = False
        resources.ApplyResources(Me.BLabelSkupinaBezPostihnutia_3, "BLabelSkupinaBezPostihnutia_3")
        Me.BLabelSkupinaBezPostihnutia_3.Name = "BLabelSkupinaBezPostihnutia_3"
        Me.LCSkupinaBezPostihnutia_3.Control = Me.BLabelSkupinaBezPostihnutia_3
        Me.LCSkupinaBezPostihnutia_3.Location = New System.Drawing.Point(452, 48)
        Me.LCSkupinaBezPostihnutia_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCSkupinaBezPostihnutia_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCSkupinaBezPostihnutia_3.Name = "LCSkupinaBezPostihnutia_3"
        Me.LCSkupinaBezPostihnutia_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSkupinaBezPostihnutia_3.Size = New System.Drawing.Size(163, 24)
        Me.LCSkupinaBezPostihnutia_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCSkupinaBezPostihnutia_3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSkupinaBezPostihnutia_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCSkupinaBezPostihnutia_3.TextToControlDistance = 0
        Me.LCSkupinaBezPostihnutia_3.TextVisible = False
        resources.ApplyResources(Me.BLabelR2_1, "BLabelR2_1")
        Me.BLabelR2_1.Name = "BLabelR2_1"
        Me.LCR2.Control = Me.BLabelR2_1
        Me.LCR2.Location = New System.Drawing.Point(0, 72)
        Me.LCR2.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR2.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR2.Name = "LCR2"
        Me.LCR2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR2.Size = New System.Drawing.Size(410, 24)
        Me.LCR2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR2.TextToControlDistance = 0
        Me.LCR2.TextVisible = False
        resources.ApplyResources(Me.BLabelR2_2, "BLabelR2_2")
        Me.BLabelR2_2.Name = "BLabelR2_2"
        Me.LCR2_2.Control = Me.BLabelR2_2
        Me.LCR2_2.Location = New System.Drawing.Point(410, 72)
        Me.LCR2_2.MaxSize = New System.Drawing.Size(100, 32)
        Me.LCR2_2.MinSize = New System.Drawing.Size(42, 24)
        Me.LCR2_2.Name = "LCR2_2"
        Me.LCR2_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR2_2.Size = New System.Drawing.Size(42, 24)
        Me.LCR2_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR2_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR2_2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR2_2.TextToControlDistance = 0
        Me.LCR2_2.TextVisible = False
        resources.ApplyResources(Me.BLabelR2_3, "BLabelR2_3")
        Me.BLabelR2_3.Name = "BLabelR2_3"
        Me.LCR2_3.Control = Me.BLabelR2_3
        Me.LCR2_3.Location = New System.Drawing.Point(444, 72)
        Me.LCR2_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR2_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR2_3.Name = "LCR2_3"
        Me.LCR2_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR2_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR2_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR2_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR2_3.TextVisible = False
        resources.ApplyResources(Me.BLabelR3_1, "BLabelR3_1")
        Me.BLabelR3_1.Name = "BLabelR3_1"
        Me.LCR3.Control = Me.BLabelR3_1
        Me.LCR3.Location = New System.Drawing.Point(0, 96)
        Me.LCR3.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR3.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR3.Name = "LCR3"
        Me.LCR3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR3.Size = New System.Drawing.Size(410, 24)
        Me.LCR3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR3.TextToControlDistance = 0
        Me.LCR3.TextVisible = False
        resources.ApplyResources(Me.BLabelR3_2, "BLabelR3_2")
        Me.BLabelR3_2.Name = "BLabelR3_2"
        Me.LCR3_2.Control = Me.BLabelR3_2
        Me.LCR3_2.Location = New System.Drawing.Point(410, 96)
        Me.LCR3_2.MaxSize = New System.Drawing.Size(100, 32)
        Me.LCR3_2.MinSize = New System.Drawing.Size(42, 24)
        Me.LCR3_2.Name = "LCR3_2"
        Me.LCR3_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR3_2.Size = New System.Drawing.Size(42, 24)
        Me.LCR3_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR3_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR3_2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR3_2.TextToControlDistance = 0
        Me.LCR3_2.TextVisible = False
        resources.ApplyResources(Me.BLabelR3_3, "BLabelR3_3")
        Me.BLabelR3_3.Name = "BLabelR3_3"
        Me.LCR3_3.Control = Me.BLabelR3_3
        Me.LCR3_3.Location = New System.Drawing.Point(444, 96)
        Me.LCR3_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR3_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR3_3.Name = "LCR3_3"
        Me.LCR3_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR3_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR3_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR3_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR3_3.TextVisible = False
        resources.ApplyResources(Me.BLabelR4_1, "BLabelR4_1")
        Me.BLabelR4_1.Name = "BLabelR4_1"
        Me.LCR4.Control = Me.BLabelR4_1
        Me.LCR4.Location = New System.Drawing.Point(0, 120)
        Me.LCR4.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR4.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR4.Name = "LCR4"
        Me.LCR4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR4.Size = New System.Drawing.Size(410, 24)
        Me.LCR4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR4.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR4.TextToControlDistance = 0
        Me.LCR4.TextVisible = False
        resources.ApplyResources(Me.BLabelR4_2, "BLabelR4_2")
        Me.BLabelR4_2.Name = "BLabelR4_2"
        Me.LCR4_2.Control = Me.BLabelR4_2
        Me.LCR4_2.Location = New System.Drawing.Point(410, 120)
        Me.LCR4_2.MaxSize = New System.Drawing.Size(100, 32)
        Me.LCR4_2.MinSize = New System.Drawing.Size(42, 24)
        Me.LCR4_2.Name = "LCR4_2"
        Me.LCR4_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR4_2.Size = New System.Drawing.Size(42, 24)
        Me.LCR4_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR4_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR4_2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR4_2.TextToControlDistance = 0
        Me.LCR4_2.TextVisible = False
        resources.ApplyResources(Me.BLabelR4_3, "BLabelR4_3")
        Me.BLabelR4_3.Name = "BLabelR4_3"
        Me.LCR4_3.Control = Me.BLabelR4_3
        Me.LCR4_3.Location = New System.Drawing.Point(444, 120)
        Me.LCR4_3.MaxSize = New System.Drawing.Size(0, 24)
        Me.LCR4_3.MinSize = New System.Drawing.Size(30, 24)
        Me.LCR4_3.Name = "LCR4_3"
        Me.LCR4_3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR4_3.Size = New System.Drawing.Size(36, 24)
        Me.LCR4_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR4_3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR4_3.TextVisible = False
        Me.LCGroupVypisVykazu.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LClGroupMesacnyVykaz, Me.BLCZamok, Me.LCZPVykaz})
        Me.LCGroupVypisVykazu.Location = New System.Drawing.Point(0, 188)
        Me.LCGroupVypisVykazu.Name = "LCGroupVypisVykazu"
        Me.LCGroupVypisVykazu.OptionsItemText.TextToControlDistance = 5
        Me.LCGroupVypisVykazu.Size = New System.Drawing.Size(627, 545)
        resources.ApplyResources(Me.LCGroupVypisVykazu, "LCGroupVypisVykazu")
        Me.LClGroupMesacnyVykaz.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCR1, Me.LCR1A, Me.LCR1_2, Me.LCR1A_2, Me.LCSkupinaBezPostihnutia, Me.LCR2, Me.LCR3, Me.LCR4, Me.LCR5, Me.LCR6, Me.LCR7, Me.LCR8, Me.LCSkupinaSPostihnutim, Me.LCR9, Me.LCR10, Me.LCR11, Me.LCR12, Me.LCR13, Me.LCR14, Me.LCR15, Me.LCR16, Me.LCSkupinaBezPostihnutia_2, Me.LCR2_2, Me.LCR3_2, Me.LCR4_2, Me.LCR5_2, Me.LCR6_2, Me.LCR7_2, Me.LCR8_2, Me.LCSkupinaSPostihnutim_2, Me.LCR9_2, Me.LCR10_2, Me.LCR11_2, Me.LCR12_2, Me.LCR13_2, Me.LCR14_2, Me.LCR15_2, Me.LCR16_2, Me.LCSkupinaBezPostihnutia_3, Me.LCSkupinaSPostihnutim_3, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19})
        Me.LClGroupMesacnyVykaz.Location = New System.Drawing.Point(0, 32)
        Me.LClGroupMesacnyVykaz.Name = "LClGroupMesacnyVykaz"
        Me.LClGroupMesacnyVykaz.OptionsItemText.TextToControlDistance = 5
        Me.LClGroupMesacnyVykaz.Size = New System.Drawing.Size(621, 486)
        Me.LClGroupMesacnyVykaz.TextVisible = False
        Me.LCR5.Control = Me.BLabelR5_1
        Me.LCR5.Location = New System.Drawing.Point(0, 144)
        Me.LCR5.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR5.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR5.Name = "LCR5"
        Me.LCR5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR5.Size = New System.Drawing.Size(410, 24)
        Me.LCR5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR5.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR5.TextToControlDistance = 0
        Me.LCR5.TextVisible = False
        resources.ApplyResources(Me.BLabelR5_1, "BLabelR5_1")
        Me.BLabelR5_1.Name = "BLabelR5_1"
        Me.LCR6.Control = Me.BLabelR6_1
        Me.LCR6.Location = New System.Drawing.Point(0, 168)
        Me.LCR6.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR6.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR6.Name = "LCR6"
        Me.LCR6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR6.Size = New System.Drawing.Size(410, 24)
        Me.LCR6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR6.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR6.TextToControlDistance = 0
        Me.LCR6.TextVisible = False
        resources.ApplyResources(Me.BLabelR6_1, "BLabelR6_1")
        Me.BLabelR6_1.Name = "BLabelR6_1"
        Me.LCR7.Control = Me.BLabelR7_1
        Me.LCR7.Location = New System.Drawing.Point(0, 192)
        Me.LCR7.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR7.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR7.Name = "LCR7"
        Me.LCR7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR7.Size = New System.Drawing.Size(410, 24)
        Me.LCR7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR7.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR7.TextToControlDistance = 0
        Me.LCR7.TextVisible = False
        resources.ApplyResources(Me.BLabelR7_1, "BLabelR7_1")
        Me.BLabelR7_1.Name = "BLabelR7_1"
        Me.LCR8.Control = Me.BLabelR8_1
        Me.LCR8.Location = New System.Drawing.Point(0, 216)
        Me.LCR8.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR8.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR8.Name = "LCR8"
        Me.LCR8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR8.Size = New System.Drawing.Size(410, 24)
        Me.LCR8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR8.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR8.TextToControlDistance = 0
        Me.LCR8.TextVisible = False
        resources.ApplyResources(Me.BLabelR8_1, "BLabelR8_1")
        Me.BLabelR8_1.Name = "BLabelR8_1"
        Me.LCSkupinaSPostihnutim.Control = Me.BLabelSkupinaSPostihnutim_1
        Me.LCSkupinaSPostihnutim.Location = New System.Drawing.Point(0, 264)
        Me.LCSkupinaSPostihnutim.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCSkupinaSPostihnutim.MinSize = New System.Drawing.Size(410, 24)
        Me.LCSkupinaSPostihnutim.Name = "LCSkupinaSPostihnutim"
        Me.LCSkupinaSPostihnutim.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCSkupinaSPostihnutim.Size = New System.Drawing.Size(410, 24)
        Me.LCSkupinaSPostihnutim.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCSkupinaSPostihnutim.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCSkupinaSPostihnutim.TextSize = New System.Drawing.Size(0, 0)
        Me.LCSkupinaSPostihnutim.TextToControlDistance = 0
        Me.LCSkupinaSPostihnutim.TextVisible = False
        resources.ApplyResources(Me.BLabelSkupinaSPostihnutim_1, "BLabelSkupinaSPostihnutim_1")
        Me.BLabelSkupinaSPostihnutim_1.Name = "BLabelSkupinaSPostihnutim_1"
        Me.LCR9.Control = Me.BLabelR9_1
        Me.LCR9.Location = New System.Drawing.Point(0, 288)
        Me.LCR9.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR9.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR9.Name = "LCR9"
        Me.LCR9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR9.Size = New System.Drawing.Size(410, 24)
        Me.LCR9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR9.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR9.TextToControlDistance = 0
        Me.LCR9.TextVisible = False
        resources.ApplyResources(Me.BLabelR9_1, "BLabelR9_1")
        Me.BLabelR9_1.Name = "BLabelR9_1"
        Me.LCR10.Control = Me.BLabelR10_1
        Me.LCR10.Location = New System.Drawing.Point(0, 312)
        Me.LCR10.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR10.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR10.Name = "LCR10"
        Me.LCR10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR10.Size = New System.Drawing.Size(410, 24)
        Me.LCR10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR10.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR10.TextToControlDistance = 0
        Me.LCR10.TextVisible = False
        resources.ApplyResources(Me.BLabelR10_1, "BLabelR10_1")
        Me.BLabelR10_1.Name = "BLabelR10_1"
        Me.LCR11.Control = Me.BLabelR11_1
        Me.LCR11.Location = New System.Drawing.Point(0, 336)
        Me.LCR11.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR11.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR11.Name = "LCR11"
        Me.LCR11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR11.Size = New System.Drawing.Size(410, 24)
        Me.LCR11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR11.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR11.TextToControlDistance = 0
        Me.LCR11.TextVisible = False
        resources.ApplyResources(Me.BLabelR11_1, "BLabelR11_1")
        Me.BLabelR11_1.Name = "BLabelR11_1"
        Me.LCR12.Control = Me.BLabelR12_1
        Me.LCR12.Location = New System.Drawing.Point(0, 360)
        Me.LCR12.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR12.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR12.Name = "LCR12"
        Me.LCR12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR12.Size = New System.Drawing.Size(410, 24)
        Me.LCR12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR12.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR12.TextToControlDistance = 0
        Me.LCR12.TextVisible = False
        resources.ApplyResources(Me.BLabelR12_1, "BLabelR12_1")
        Me.BLabelR12_1.Name = "BLabelR12_1"
        Me.LCR13.Control = Me.BLabelR13_1
        Me.LCR13.Location = New System.Drawing.Point(0, 384)
        Me.LCR13.Name = "LCR13"
        Me.LCR13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR13.Size = New System.Drawing.Size(410, 24)
        Me.LCR13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR13.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR13.TextToControlDistance = 0
        Me.LCR13.TextVisible = False
        resources.ApplyResources(Me.BLabelR13_1, "BLabelR13_1")
        Me.BLabelR13_1.Name = "BLabelR13_1"
        Me.LCR14.Control = Me.BLabelR14_1
        Me.LCR14.Location = New System.Drawing.Point(0, 408)
        Me.LCR14.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR14.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR14.Name = "LCR14"
        Me.LCR14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR14.Size = New System.Drawing.Size(410, 24)
        Me.LCR14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR14.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR14.TextToControlDistance = 0
        Me.LCR14.TextVisible = False
        resources.ApplyResources(Me.BLabelR14_1, "BLabelR14_1")
        Me.BLabelR14_1.Name = "BLabelR14_1"
        Me.LCR15.Control = Me.BLabelR15_1
        Me.LCR15.Location = New System.Drawing.Point(0, 432)
        Me.LCR15.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR15.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR15.Name = "LCR15"
        Me.LCR15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR15.Size = New System.Drawing.Size(410, 24)
        Me.LCR15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR15.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR15.TextToControlDistance = 0
        Me.LCR15.TextVisible = False
        resources.ApplyResources(Me.BLabelR15_1, "BLabelR15_1")
        Me.BLabelR15_1.Name = "BLabelR15_1"
        Me.LCR16.Control = Me.BLabelR16_1
        Me.LCR16.Location = New System.Drawing.Point(0, 456)
        Me.LCR16.MaxSize = New System.Drawing.Size(410, 24)
        Me.LCR16.MinSize = New System.Drawing.Size(410, 24)
        Me.LCR16.Name = "LCR16"
        Me.LCR16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR16.Size = New System.Drawing.Size(410, 24)
        Me.LCR16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR16.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR16.TextToControlDistance = 0
        Me.LCR16.TextVisible = False
        resources.ApplyResources(Me.BLabelR16_1, "BLabelR16_1")
        Me.BLabelR16_1.Name = "BLabelR16_1"
        Me.LCR5_2.Control = Me.BLabelR5_2
        Me.LCR5_2.Location = New System.Drawing.Point(410, 144)
        Me.LCR5_2.MaxSize = New System.Drawing.Size(100, 32)
        Me.LCR5_2.MinSize = New System.Drawing.Size(42, 24)
        Me.LCR5_2.Name = "LCR5_2"
        Me.LCR5_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR5_2.Size = New System.Drawing.Size(42, 24)
        Me.LCR5_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR5_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR5_2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR5_2.TextToControlDistance = 0
        Me.LCR5_2.TextVisible = False
        resources.ApplyResources(Me.BLabelR5_2, "BLabelR5_2")
        Me.BLabelR5_2.Name = "BLabelR5_2"
        Me.LCR6_2.Control = Me.BLabelR6_2
        Me.LCR6_2.Location = New System.Drawing.Point(410, 168)
        Me.LCR6_2.MaxSize = New System.Drawing.Size(100, 32)
        Me.LCR6_2.MinSize = New System.Drawing.Size(42, 24)
        Me.LCR6_2.Name = "LCR6_2"
        Me.LCR6_2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCR6_2.Size = New System.Drawing.Size(42, 24)
        Me.LCR6_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCR6_2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCR6_2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCR6_2.TextToControlDistance = 0
        Me.LCR6_2.TextVisible = False
        resources.ApplyResources(Me.BLabelR6_2, "BLabelR6_2")
        Me.BLabelR6_2.Name = "BLabelR6_2"
    End Sub
End Class
End Namespace
