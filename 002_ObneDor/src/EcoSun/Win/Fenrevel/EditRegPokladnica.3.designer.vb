Namespace EcoSun.Win.Fenrevel
Partial Class EditRegPokladnica
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub InitializeComponentPart3()
        Me.BSimpleButtonRead.ImageOptions.Image = My.Resources.Resources.cashier_info
        Me.BSimpleButtonRead.Location = New System.Drawing.Point(456, 372)
        Me.BSimpleButtonRead.Name = "BSimpleButtonRead"
        Me.BSimpleButtonRead.PaintDisabledAsEnabled = False
        Me.BSimpleButtonRead.Size = New System.Drawing.Size(205, 22)
        Me.BSimpleButtonRead.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonRead.TabIndex = 16
        Me.BSimpleButtonRead.Text = "Inicializovať RP"
        '
        'BLabelSwVerziaData
        '
        Me.BLabelSwVerziaData.Location = New System.Drawing.Point(133, 374)
        Me.BLabelSwVerziaData.Name = "BLabelSwVerziaData"
        Me.BLabelSwVerziaData.Size = New System.Drawing.Size(316, 20)
        Me.BLabelSwVerziaData.TabIndex = 15
        Me.BLabelSwVerziaData.Text = "-"
        '
        'BLabelRpNazovData
        '
        Me.BLabelRpNazovData.Location = New System.Drawing.Point(133, 350)
        Me.BLabelRpNazovData.Name = "BLabelRpNazovData"
        Me.BLabelRpNazovData.Size = New System.Drawing.Size(316, 20)
        Me.BLabelRpNazovData.TabIndex = 13
        Me.BLabelRpNazovData.Text = "-"
        '
        'BLabelSwVerzia
        '
        Me.BLabelSwVerzia.Location = New System.Drawing.Point(15, 374)
        Me.BLabelSwVerzia.Name = "BLabelSwVerzia"
        Me.BLabelSwVerzia.Size = New System.Drawing.Size(114, 20)
        Me.BLabelSwVerzia.TabIndex = 12
        Me.BLabelSwVerzia.Text = "Verzia SW:"
        '
        'BLabelErpNazov
        '
        Me.BLabelErpNazov.Location = New System.Drawing.Point(15, 350)
        Me.BLabelErpNazov.Name = "BLabelErpNazov"
        Me.BLabelErpNazov.Size = New System.Drawing.Size(114, 20)
        Me.BLabelErpNazov.TabIndex = 10
        Me.BLabelErpNazov.Text = "Názov:"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(18, 326)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(643, 20)
        Me.SeparatorControl1.TabIndex = 9
        '
        'BImageComboBoxEditVyrobca
        '
        Me.BImageComboBoxEditVyrobca.EnterIndex = 0
        Me.BImageComboBoxEditVyrobca.EnterStop = False
        Me.BImageComboBoxEditVyrobca.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditVyrobca.Location = New System.Drawing.Point(141, 62)
        Me.BImageComboBoxEditVyrobca.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditVyrobca.Name = "BImageComboBoxEditVyrobca"
        Me.BImageComboBoxEditVyrobca.NoUpAndDown = True
        Me.BImageComboBoxEditVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditVyrobca.Size = New System.Drawing.Size(228, 20)
        Me.BImageComboBoxEditVyrobca.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditVyrobca.TabIndex = 4
        '
        'BImageComboBoxEditKrajina
        '
        Me.BImageComboBoxEditKrajina.EnterIndex = 0
        Me.BImageComboBoxEditKrajina.EnterStop = False
        Me.BImageComboBoxEditKrajina.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditKrajina.Location = New System.Drawing.Point(509, 38)
        Me.BImageComboBoxEditKrajina.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditKrajina.Name = "BImageComboBoxEditKrajina"
        Me.BImageComboBoxEditKrajina.NoUpAndDown = True
        Me.BImageComboBoxEditKrajina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditKrajina.Size = New System.Drawing.Size(155, 20)
        Me.BImageComboBoxEditKrajina.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditKrajina.TabIndex = 8
        '
        'BLookUpEditTyp
        '
        Me.BLookUpEditTyp.DajLenPrezeranie = False
        Me.BLookUpEditTyp.EditValueObject = Nothing
        Me.BLookUpEditTyp.EnterIndex = 0
        Me.BLookUpEditTyp.EnterStop = False
        Me.BLookUpEditTyp.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditTyp.Location = New System.Drawing.Point(141, 86)
        Me.BLookUpEditTyp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTyp.Name = "BLookUpEditTyp"
        Me.BLookUpEditTyp.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTyp.NoUpAndDown = True
        Me.BLookUpEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditTyp.Properties.NullText = "-"
        Me.BLookUpEditTyp.Size = New System.Drawing.Size(228, 20)
        Me.BLookUpEditTyp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditTyp.TabIndex = 6
        Me.BLookUpEditTyp.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoPort
        '
        Me.BLookUpEditXnoPort.DajLenPrezeranie = False
        Me.BLookUpEditXnoPort.DetailMember = Nothing
        Me.BLookUpEditXnoPort.EditValueObject = Nothing
        Me.BLookUpEditXnoPort.EnterIndex = 0
        Me.BLookUpEditXnoPort.EnterStop = False
        Me.BLookUpEditXnoPort.Funkcie = Nothing
        Me.BLookUpEditXnoPort.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoPort.Location = New System.Drawing.Point(141, 110)
        Me.BLookUpEditXnoPort.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPort.Name = "BLookUpEditXnoPort"
        Me.BLookUpEditXnoPort.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPort.NoUpAndDown = True
        Me.BLookUpEditXnoPort.ParentObject = Nothing
        Me.BLookUpEditXnoPort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoPort.Properties.NullText = "-"
        Me.BLookUpEditXnoPort.Size = New System.Drawing.Size(228, 20)
        Me.BLookUpEditXnoPort.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPort.TabIndex = 7
        Me.BLookUpEditXnoPort.VypniEditTlacitka = False
        Me.BLookUpEditXnoPort.VypniGridTlacitko = False
        Me.BLookUpEditXnoPort.VypniNovy = False
        Me.BLookUpEditXnoPort.VypniTriBodkyTlacitka = False
        '
        'BLabelControl3
        '
        Me.BLabelControl3.Appearance.FontSizeDelta = 1
        Me.BLabelControl3.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLabelControl3.Appearance.Options.UseFont = True
        Me.BLabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelControl3.FontAutoSize = False
        Me.BLabelControl3.Location = New System.Drawing.Point(18, 41)
        Me.BLabelControl3.Name = "BLabelControl3"
        Me.BLabelControl3.Size = New System.Drawing.Size(316, 14)
        Me.BLabelControl3.StyleController = Me.BLayoutControl1
        Me.BLabelControl3.TabIndex = 37
        Me.BLabelControl3.Text = "Horné grafické logo"
        '
        'BLabelControl4
        '
        Me.BLabelControl4.Appearance.FontSizeDelta = 1
        Me.BLabelControl4.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLabelControl4.Appearance.Options.UseFont = True
        Me.BLabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BLabelControl4.FontAutoSize = False
        Me.BLabelControl4.Location = New System.Drawing.Point(354, 41)
        Me.BLabelControl4.Name = "BLabelControl4"
        Me.BLabelControl4.Size = New System.Drawing.Size(307, 14)
        Me.BLabelControl4.StyleController = Me.BLayoutControl1
        Me.BLabelControl4.TabIndex = 51
        Me.BLabelControl4.Text = "Dolné grafické logo"
        '
        'BPictureEditHorneLogo
        '
        Me.BPictureEditHorneLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BPictureEditHorneLogo.Location = New System.Drawing.Point(15, 62)
        Me.BPictureEditHorneLogo.Name = "BPictureEditHorneLogo"
        Me.BPictureEditHorneLogo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BPictureEditHorneLogo.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEditHorneLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.BPictureEditHorneLogo.Properties.NullText = "Bez obrázku"
        Me.BPictureEditHorneLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.BPictureEditHorneLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.BPictureEditHorneLogo.Size = New System.Drawing.Size(322, 173)
        Me.BPictureEditHorneLogo.StyleController = Me.BLayoutControl1
        Me.BPictureEditHorneLogo.TabIndex = 38
        '
        'BPictureEditDolneLogo
        '
        Me.BPictureEditDolneLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BPictureEditDolneLogo.Location = New System.Drawing.Point(351, 62)
        Me.BPictureEditDolneLogo.Name = "BPictureEditDolneLogo"
        Me.BPictureEditDolneLogo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BPictureEditDolneLogo.Properties.Appearance.Options.UseBackColor = True
        Me.BPictureEditDolneLogo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.BPictureEditDolneLogo.Properties.NullText = "Bez obrázku"
        Me.BPictureEditDolneLogo.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.BPictureEditDolneLogo.Size = New System.Drawing.Size(313, 173)
        Me.BPictureEditDolneLogo.StyleController = Me.BLayoutControl1
        Me.BPictureEditDolneLogo.TabIndex = 52
        '
        'BSimpleButtonSelectHorneLogo
        '
        Me.BSimpleButtonSelectHorneLogo.EnterIndex = 0
        Me.BSimpleButtonSelectHorneLogo.EnterMoveNextControl = False
        Me.BSimpleButtonSelectHorneLogo.EnterStop = False
        Me.BSimpleButtonSelectHorneLogo.Location = New System.Drawing.Point(309, 239)
        Me.BSimpleButtonSelectHorneLogo.Name = "BSimpleButtonSelectHorneLogo"
        Me.BSimpleButtonSelectHorneLogo.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSelectHorneLogo.Size = New System.Drawing.Size(28, 22)
        Me.BSimpleButtonSelectHorneLogo.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSelectHorneLogo.TabIndex = 39
        Me.BSimpleButtonSelectHorneLogo.Text = "..."
        '
        'BSimpleButtonSelectDolneLogo
        '
        Me.BSimpleButtonSelectDolneLogo.EnterIndex = 0
        Me.BSimpleButtonSelectDolneLogo.EnterMoveNextControl = False
        Me.BSimpleButtonSelectDolneLogo.EnterStop = False
        Me.BSimpleButtonSelectDolneLogo.Location = New System.Drawing.Point(636, 239)
        Me.BSimpleButtonSelectDolneLogo.Name = "BSimpleButtonSelectDolneLogo"
        Me.BSimpleButtonSelectDolneLogo.PaintDisabledAsEnabled = False
        Me.BSimpleButtonSelectDolneLogo.Size = New System.Drawing.Size(28, 22)
        Me.BSimpleButtonSelectDolneLogo.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSelectDolneLogo.TabIndex = 53
        Me.BSimpleButtonSelectDolneLogo.Text = "..."
        '
        'BLabelInfoHGL
        '
        Me.BLabelInfoHGL.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BLabelInfoHGL.FontAutoSize = False
        Me.BLabelInfoHGL.Location = New System.Drawing.Point(18, 268)
        Me.BLabelInfoHGL.Name = "BLabelInfoHGL"
        Me.BLabelInfoHGL.Size = New System.Drawing.Size(316, 13)
        Me.BLabelInfoHGL.StyleController = Me.BLayoutControl1
        Me.BLabelInfoHGL.TabIndex = 56
        Me.BLabelInfoHGL.Text = "BLabelControl5"
        '
        'BLabelInfoDGL
        '
        Me.BLabelInfoDGL.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BLabelInfoDGL.FontAutoSize = False
        Me.BLabelInfoDGL.Location = New System.Drawing.Point(354, 268)
        Me.BLabelInfoDGL.Name = "BLabelInfoDGL"
        Me.BLabelInfoDGL.Size = New System.Drawing.Size(307, 13)
        Me.BLabelInfoDGL.StyleController = Me.BLayoutControl1
        Me.BLabelInfoDGL.TabIndex = 57
        Me.BLabelInfoDGL.Text = "BLabelControl5"
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BLabelDKP
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 239)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem31.Size = New System.Drawing.Size(117, 24)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLabelJeFiskal
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 263)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(117, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLabelJeFiskalData
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 263)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BLabelDKPData
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 239)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem32.Size = New System.Drawing.Size(435, 24)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabbedControlGroup1, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(675, 541)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'tabbedControlGroup1
        '
        Me.tabbedControlGroup1.CustomizationFormText = "tabbedControlGroup1"
        Me.tabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.tabbedControlGroup1.Name = "tabbedControlGroup1"
        Me.tabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.tabbedControlGroup1.SelectedTabPage = Me.layoutControlGroupParams
        Me.tabbedControlGroup1.Size = New System.Drawing.Size(675, 517)
        Me.tabbedControlGroup1.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, -2, 2, -2)
        Me.tabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlGroupParams, Me.LayoutControlGroupTabTXTLogos, Me.LayoutControlGroupGFXLogos, Me.LayoutControlGroupTS, Me.layoutControlGroupKarty, Me.LayoutControlGroupTrzby, Me.BLayoutControlGroup1})
        '
        'layoutControlGroupParams
        '
        Me.layoutControlGroupParams.CustomizationFormText = "Tab1"
        Me.layoutControlGroupParams.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.layoutControlGroupParams.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroupParams.Name = "layoutControlGroupParams"
        Me.layoutControlGroupParams.Padding = New DevExpress.XtraLayout.Utils.Padding(9, 9, 9, 9)
        Me.layoutControlGroupParams.Size = New System.Drawing.Size(663, 482)
        Me.layoutControlGroupParams.Text = "Nastavenie"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemSeparator, Me.EmptySpaceItem5, Me.EmptySpaceItem3, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.LayoutControlItemKrajina, Me.EmptySpaceItem4, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem30, Me.LayoutControlItemTypDokladu, Me.LayoutControlItem25, Me.LayoutControlItemPort, Me.LayoutControlItemTyp, Me.LayoutControlItemVyrobca, Me.LayoutControlItem33, Me.BLayoutControlItem1, Me.layMeno, Me.layHeslo, Me.layCennik, Me.layZariadenia})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(663, 482)
        Me.LayoutControlGroup2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        '
        'LayoutControlItemSeparator
        '
        Me.LayoutControlItemSeparator.Control = Me.SeparatorControl1
        Me.LayoutControlItemSeparator.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItemSeparator.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItemSeparator.MinSize = New System.Drawing.Size(110, 24)
        Me.LayoutControlItemSeparator.Name = "LayoutControlItemSeparator"
        Me.LayoutControlItemSeparator.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSeparator.Size = New System.Drawing.Size(653, 24)
        Me.LayoutControlItemSeparator.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemSeparator.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemSeparator.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(438, 312)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(215, 22)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(368, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(285, 264)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonRead
        Me.LayoutControlItem7.Location = New System.Drawing.Point(438, 334)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(103, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(215, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 360)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(653, 112)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemKrajina
        '
        Me.LayoutControlItemKrajina.Control = Me.BImageComboBoxEditKrajina
        Me.LayoutControlItemKrajina.Location = New System.Drawing.Point(368, 0)
        Me.LayoutControlItemKrajina.Name = "LayoutControlItemKrajina"
        Me.LayoutControlItemKrajina.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemKrajina.Size = New System.Drawing.Size(285, 24)
        Me.LayoutControlItemKrajina.Text = "Krajina"
        Me.LayoutControlItemKrajina.TextSize = New System.Drawing.Size(121, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(358, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 288)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabelSwVerzia
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(118, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLabelSwVerziaData
        Me.LayoutControlItem6.Location = New System.Drawing.Point(118, 336)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLabelErpNazov
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 312)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(118, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLabelRpNazovData
        Me.LayoutControlItem4.Location = New System.Drawing.Point(118, 312)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(320, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BCheckEditZmenaCeny
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem30.Size = New System.Drawing.Size(358, 24)
        Me.LayoutControlItem30.Text = " "
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItemTypDokladu
        '
        Me.LayoutControlItemTypDokladu.Control = Me.BLookUpEditXnoTypDokladu
        Me.LayoutControlItemTypDokladu.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItemTypDokladu.Name = "LayoutControlItemTypDokladu"
        Me.LayoutControlItemTypDokladu.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemTypDokladu.Size = New System.Drawing.Size(358, 24)
        Me.LayoutControlItemTypDokladu.Text = "Typ dokladu tržby"
        Me.LayoutControlItemTypDokladu.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BLookUpEditXnoSklad
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(358, 24)
        Me.LayoutControlItem25.Text = "Sklad pre RP"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItemPort
        '
        Me.LayoutControlItemPort.Control = Me.BLookUpEditXnoPort
        Me.LayoutControlItemPort.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemPort.Name = "LayoutControlItemPort"
        Me.LayoutControlItemPort.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemPort.Size = New System.Drawing.Size(358, 24)
        Me.LayoutControlItemPort.Text = "Port"
        Me.LayoutControlItemPort.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItemTyp
        '
        Me.LayoutControlItemTyp.Control = Me.BLookUpEditTyp
        Me.LayoutControlItemTyp.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemTyp.Name = "LayoutControlItemTyp"
        Me.LayoutControlItemTyp.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemTyp.Size = New System.Drawing.Size(358, 24)
        Me.LayoutControlItemTyp.Text = "Typ RP"
        Me.LayoutControlItemTyp.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItemVyrobca
        '
        Me.LayoutControlItemVyrobca.Control = Me.BImageComboBoxEditVyrobca
        Me.LayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemVyrobca.Name = "LayoutControlItemVyrobca"
        Me.LayoutControlItemVyrobca.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemVyrobca.Size = New System.Drawing.Size(358, 24)
        Me.LayoutControlItemVyrobca.Text = "Výrobca"
        Me.LayoutControlItemVyrobca.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.PopupContainerEdit1
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem33.Size = New System.Drawing.Size(358, 24)
        Me.LayoutControlItem33.Text = "Hladina predajnej ceny"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(121, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditPoradoveCisloRP
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(358, 24)
        Me.BLayoutControlItem1.Text = "Poradové číslo RP"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(121, 13)
        '
        'layMeno
        '
        Me.layMeno.Control = Me.BTextEditMeno
        Me.layMeno.Location = New System.Drawing.Point(0, 96)
        Me.layMeno.Name = "layMeno"
        Me.layMeno.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layMeno.Size = New System.Drawing.Size(358, 24)
        Me.layMeno.Text = "Meno"
        Me.layMeno.TextSize = New System.Drawing.Size(121, 13)
        '
        'layHeslo
        '
        Me.layHeslo.Control = Me.BTextEditHeslo
        Me.layHeslo.Location = New System.Drawing.Point(0, 120)
        Me.layHeslo.Name = "layHeslo"
        Me.layHeslo.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layHeslo.Size = New System.Drawing.Size(358, 24)
        Me.layHeslo.Text = "Heslo"
        Me.layHeslo.TextSize = New System.Drawing.Size(121, 13)
        '
        'layCennik
        '
        Me.layCennik.Control = Me.BLookUpEditCennik
        Me.layCennik.Location = New System.Drawing.Point(0, 144)
        Me.layCennik.Name = "layCennik1"
        Me.layCennik.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layCennik.Size = New System.Drawing.Size(358, 24)
        Me.layCennik.Text = "Id / cenník"
        Me.layCennik.TextSize = New System.Drawing.Size(121, 13)
        '
        'layZariadenia
        '
        Me.layZariadenia.Control = Me.BCheckedComboBoxEditZariadenia
        Me.layZariadenia.Location = New System.Drawing.Point(0, 240)
        Me.layZariadenia.Name = "layZariadenia"
        Me.layZariadenia.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layZariadenia.Size = New System.Drawing.Size(358, 24)
        Me.layZariadenia.Text = "Zariadenia (import tržieb)"
        Me.layZariadenia.TextSize = New System.Drawing.Size(121, 13)
        '
        'LayoutControlGroupTabTXTLogos
        '
        Me.LayoutControlGroupTabTXTLogos.CustomizationFormText = "Textové logá"
        Me.LayoutControlGroupTabTXTLogos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupTXTLogos})
        Me.LayoutControlGroupTabTXTLogos.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupTabTXTLogos.Name = "LayoutControlGroupTabTXTLogos"
        Me.LayoutControlGroupTabTXTLogos.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTabTXTLogos.Size = New System.Drawing.Size(663, 482)
        Me.LayoutControlGroupTabTXTLogos.Text = "Textové logá"
        '
        'LayoutControlGroupTXTLogos
        '
        Me.LayoutControlGroupTXTLogos.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupTXTLogos.GroupBordersVisible = False
        Me.LayoutControlGroupTXTLogos.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem9, Me.LayoutControlItem13, Me.LayoutControlItemH1, Me.LayoutControlItemH2, Me.LayoutControlItemR3, Me.LayoutControlItemR4, Me.LayoutControlItemR5, Me.LayoutControlItemR6, Me.LayoutControlItemR7, Me.LayoutControlItemR8, Me.LayoutControlItemR9, Me.LayoutControlItemR10, Me.LayoutControlItemR11, Me.LayoutControlItem16, Me.EmptySpaceItem10, Me.LayoutControlItem17, Me.LayoutControlItemD9, Me.LayoutControlItemD8, Me.LayoutControlItemD7, Me.LayoutControlItemD6, Me.LayoutControlItemD5, Me.LayoutControlItemD4, Me.LayoutControlItemD3, Me.LayoutControlItemD2, Me.LayoutControlItemD1, Me.LayoutControlItem11, Me.LayoutControlItem15, Me.EmptySpaceItem8, Me.LayoutControlItem9, Me.LayoutControlItem8, Me.EmptySpaceItem2, Me.EmptySpaceItem15})
        Me.LayoutControlGroupTXTLogos.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupTXTLogos.Name = "LayoutControlGroupTXTLogos"
        Me.LayoutControlGroupTXTLogos.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTXTLogos.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        Me.LayoutControlGroupTXTLogos.Size = New System.Drawing.Size(663, 482)
        Me.LayoutControlGroupTXTLogos.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(258, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(29, 336)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BLabelControl1
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItem13.Text = "gf"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItemH1
        '
        Me.LayoutControlItemH1.Control = Me.BTextEditHorneLogo1
        Me.LayoutControlItemH1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemH1.Name = "LayoutControlItemH1"
        Me.LayoutControlItemH1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemH1.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItemH1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemH1.TextVisible = False
        '
        'LayoutControlItemH2
        '
        Me.LayoutControlItemH2.Control = Me.BTextEditHorneLogo2
        Me.LayoutControlItemH2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemH2.Name = "LayoutControlItemH2"
        Me.LayoutControlItemH2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemH2.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItemH2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemH2.TextVisible = False
        '
        'LayoutControlItemR3
        '
        Me.LayoutControlItemR3.Control = Me.BTextEditHorneLogo3
        Me.LayoutControlItemR3.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemR3.Name = "LayoutControlItemR3"
        Me.LayoutControlItemR3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemR3.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItemR3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemR3.TextVisible = False
        '
        'LayoutControlItemR4
        '
        Me.LayoutControlItemR4.Control = Me.BTextEditHorneLogo4
        Me.LayoutControlItemR4.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItemR4.Name = "LayoutControlItemR4"
        Me.LayoutControlItemR4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemR4.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItemR4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemR4.TextVisible = False
        '
        'LayoutControlItemR5
        '
        Me.LayoutControlItemR5.Control = Me.BTextEditHorneLogo5
        Me.LayoutControlItemR5.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemR5.Name = "LayoutControlItemR5"
        Me.LayoutControlItemR5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemR5.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItemR5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemR5.TextVisible = False
        '
        'LayoutControlItemR6
        '
        Me.LayoutControlItemR6.Control = Me.BTextEditHorneLogo6
        Me.LayoutControlItemR6.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItemR6.Name = "LayoutControlItemR6"
        Me.LayoutControlItemR6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemR6.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItemR6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemR6.TextVisible = False
        '
        'LayoutControlItemR7
        '
        Me.LayoutControlItemR7.Control = Me.BTextEditHorneLogo7
        Me.LayoutControlItemR7.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItemR7.Name = "LayoutControlItemR7"
        Me.LayoutControlItemR7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemR7.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItemR7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemR7.TextVisible = False
        '
        'LayoutControlItemR8
        '
        Me.LayoutControlItemR8.Control = Me.BTextEditHorneLogo8
        Me.LayoutControlItemR8.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItemR8.Name = "LayoutControlItemR8"
        Me.LayoutControlItemR8.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemR8.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItemR8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemR8.TextVisible = False
        '
        'LayoutControlItemR9
        '
        Me.LayoutControlItemR9.Control = Me.BTextEditHorneLogo9
        Me.LayoutControlItemR9.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItemR9.Name = "LayoutControlItemR9"
        Me.LayoutControlItemR9.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemR9.Size = New System.Drawing.Size(258, 24)
        Me.LayoutControlItemR9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemR9.TextVisible = False
        '
        'LayoutControlItemR10
        '
        Me.LayoutControlItemR10.Control = Me.BTextEditHorneLogo10
    End Sub

End Class
End Namespace
