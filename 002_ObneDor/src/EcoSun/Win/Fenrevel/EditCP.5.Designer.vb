Namespace EcoSun.Win.Fenrevel
Partial Class EditCP
    Inherits EditDokladExterny

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCP))
        DirectCast(Me.BCalcEditZlavaVPercentachZNakupuZariadenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZlavaVPercentachZNakupuZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BCalcEditZlavaVPercentachZNakupuZariadenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).MaskSettings.Set("mask", "P")
        DirectCast(Me.BCalcEditZlavaVPercentachZNakupuZariadenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = resources.GetString("BCalcEditZlavaVPercentachZNakupuZariadenia.Properties.NullValuePrompt")
        DirectCast(Me.BCalcEditZlavaVPercentachZNakupuZariadenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditZlavaVPercentachZNakupuZariadenia.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditZlavaVPercentachZNakupuZariadenia.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlavaVPercentachZNakupuZariadenia.ZobrazovatNulyZaDesCiarkou = False
        Me.ZKatalógu.Control = Me.BCheckEditKatalog
        resources.ApplyResources(Me.ZKatalógu, "ZKatalógu")
        Me.ZKatalógu.Location = New System.Drawing.Point(394, 106)
        Me.ZKatalógu.Name = "ZKatalógu"
        Me.ZKatalógu.Size = New System.Drawing.Size(394, 24)
        Me.ZKatalógu.TextSize = New System.Drawing.Size(0, 0)
        Me.ZKatalógu.TextVisible = False
        Me.LayoutKS2.Control = Me.BTextEditCOP
        resources.ApplyResources(Me.LayoutKS2, "LayoutKS2")
        Me.LayoutKS2.Location = New System.Drawing.Point(394, 82)
        Me.LayoutKS2.Name = "LayoutKS2"
        Me.LayoutKS2.Size = New System.Drawing.Size(394, 24)
        Me.LayoutKS2.TextSize = New System.Drawing.Size(58, 13)
        Me.LayoutKS.Control = Me.BTextEditVlICDPH
        resources.ApplyResources(Me.LayoutKS, "LayoutKS")
        Me.LayoutKS.Location = New System.Drawing.Point(394, 58)
        Me.LayoutKS.Name = "LayoutKS"
        Me.LayoutKS.Size = New System.Drawing.Size(394, 24)
        Me.LayoutKS.TextSize = New System.Drawing.Size(58, 13)
        Me.BLayoutControlItemPlatnostText.Control = Me.BTextEditPlatnostText
        Me.BLayoutControlItemPlatnostText.Location = New System.Drawing.Point(672, 215)
        Me.BLayoutControlItemPlatnostText.Name = "BLayoutControlItemPlatnostText"
        Me.BLayoutControlItemPlatnostText.Size = New System.Drawing.Size(158, 30)
        resources.ApplyResources(Me.BLayoutControlItemPlatnostText, "BLayoutControlItemPlatnostText")
        Me.BLayoutControlItemPlatnostText.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItemPlatobnePodmienky2.Control = Me.BTextEditPlatobnePodmienky2
        Me.BLayoutControlItemPlatobnePodmienky2.Location = New System.Drawing.Point(474, 215)
        Me.BLayoutControlItemPlatobnePodmienky2.Name = "BLayoutControlItemPlatobnePodmienky2"
        Me.BLayoutControlItemPlatobnePodmienky2.Size = New System.Drawing.Size(198, 30)
        resources.ApplyResources(Me.BLayoutControlItemPlatobnePodmienky2, "BLayoutControlItemPlatobnePodmienky2")
        Me.BLayoutControlItemPlatobnePodmienky2.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItemDodanie.Control = Me.BTextEditDodanie
        Me.BLayoutControlItemDodanie.Location = New System.Drawing.Point(316, 215)
        Me.BLayoutControlItemDodanie.Name = "BLayoutControlItemDodanie"
        Me.BLayoutControlItemDodanie.Size = New System.Drawing.Size(158, 30)
        resources.ApplyResources(Me.BLayoutControlItemDodanie, "BLayoutControlItemDodanie")
        Me.BLayoutControlItemDodanie.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItemZaruka.Control = Me.BTextEditZaruka
        Me.BLayoutControlItemZaruka.Location = New System.Drawing.Point(158, 215)
        Me.BLayoutControlItemZaruka.Name = "BLayoutControlItemZaruka"
        Me.BLayoutControlItemZaruka.Size = New System.Drawing.Size(158, 30)
        resources.ApplyResources(Me.BLayoutControlItemZaruka, "BLayoutControlItemZaruka")
        Me.BLayoutControlItemZaruka.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItemPlatobnePodmienky1.Control = Me.BTextEditPlatobnePodmienky1
        Me.BLayoutControlItemPlatobnePodmienky1.Location = New System.Drawing.Point(0, 215)
        Me.BLayoutControlItemPlatobnePodmienky1.Name = "BLayoutControlItemPlatobnePodmienky1"
        Me.BLayoutControlItemPlatobnePodmienky1.Size = New System.Drawing.Size(158, 30)
        resources.ApplyResources(Me.BLayoutControlItemPlatobnePodmienky1, "BLayoutControlItemPlatobnePodmienky1")
        Me.BLayoutControlItemPlatobnePodmienky1.TextSize = New System.Drawing.Size(50, 20)
        Me.layPlatobnePodmienky3.Control = Me.BTextEditPlatobnePodmienky3
        Me.layPlatobnePodmienky3.Location = New System.Drawing.Point(0, 215)
        Me.layPlatobnePodmienky3.Name = "layPlatobnePodmienky3"
        Me.layPlatobnePodmienky3.Size = New System.Drawing.Size(474, 24)
        resources.ApplyResources(Me.layPlatobnePodmienky3, "layPlatobnePodmienky3")
        Me.layPlatobnePodmienky3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPlatobnePodmienky3.TextSize = New System.Drawing.Size(105, 13)
        Me.layPlatobnePodmienky3.TextToControlDistance = 5
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupVycislenie, Me.LayoutControlItem6, Me.TabbedControlGroup1, Me.SplitterItemPolozky})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1013, 519)
        Me.LayoutControlGroup1.TextVisible = False
        Me.LayoutControlGroupVycislenie.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroupVycislenie.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroupVycislenie.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroupVycislenie, "LayoutControlGroupVycislenie")
        Me.LayoutControlGroupVycislenie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutZaklad, Me.LayoutCelkom, Me.LayoutCMZaklad, Me.LayoutCMCelkom, Me.EmptySpaceItem1, Me.BLayoutControlItemMarza, Me.EmptySpaceItem20})
        Me.LayoutControlGroupVycislenie.Location = New System.Drawing.Point(0, 443)
        Me.LayoutControlGroupVycislenie.Name = "LayoutControlGroupVycislenie"
        Me.LayoutControlGroupVycislenie.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupVycislenie.Size = New System.Drawing.Size(993, 56)
        Me.LayoutControlGroupVycislenie.TextVisible = False
        Me.LayoutZaklad.Control = Me.BTextEditZaklad
        resources.ApplyResources(Me.LayoutZaklad, "LayoutZaklad")
        Me.LayoutZaklad.ImageOptions.Image = My.Resources.Resources.summary_16x16
        Me.LayoutZaklad.Location = New System.Drawing.Point(0, 0)
        Me.LayoutZaklad.MaxSize = New System.Drawing.Size(163, 32)
        Me.LayoutZaklad.MinSize = New System.Drawing.Size(163, 32)
        Me.LayoutZaklad.Name = "LayoutZaklad"
        Me.LayoutZaklad.Size = New System.Drawing.Size(163, 32)
        Me.LayoutZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutZaklad.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutZaklad.TextToControlDistance = 5
        Me.LayoutCelkom.Control = Me.BTextEditCelkom
        resources.ApplyResources(Me.LayoutCelkom, "LayoutCelkom")
        Me.LayoutCelkom.Location = New System.Drawing.Point(163, 0)
        Me.LayoutCelkom.MaxSize = New System.Drawing.Size(135, 32)
        Me.LayoutCelkom.MinSize = New System.Drawing.Size(135, 32)
        Me.LayoutCelkom.Name = "LayoutCelkom"
        Me.LayoutCelkom.Size = New System.Drawing.Size(135, 32)
        Me.LayoutCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCelkom.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCelkom.TextVisible = False
        Me.LayoutCMZaklad.Control = Me.BTextEditCMZaklad
        resources.ApplyResources(Me.LayoutCMZaklad, "LayoutCMZaklad")
        Me.LayoutCMZaklad.Location = New System.Drawing.Point(679, 0)
        Me.LayoutCMZaklad.MaxSize = New System.Drawing.Size(155, 32)
        Me.LayoutCMZaklad.MinSize = New System.Drawing.Size(155, 32)
        Me.LayoutCMZaklad.Name = "LayoutCMZaklad"
        Me.LayoutCMZaklad.Size = New System.Drawing.Size(155, 32)
        Me.LayoutCMZaklad.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMZaklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutCMZaklad.TextSize = New System.Drawing.Size(15, 13)
        Me.LayoutCMZaklad.TextToControlDistance = 5
        Me.LayoutCMCelkom.Control = Me.BTextEditCMCelkom
        resources.ApplyResources(Me.LayoutCMCelkom, "LayoutCMCelkom")
        Me.LayoutCMCelkom.Location = New System.Drawing.Point(834, 0)
        Me.LayoutCMCelkom.MaxSize = New System.Drawing.Size(135, 32)
        Me.LayoutCMCelkom.MinSize = New System.Drawing.Size(135, 32)
        Me.LayoutCMCelkom.Name = "LayoutCMCelkom"
        Me.LayoutCMCelkom.Size = New System.Drawing.Size(135, 32)
        Me.LayoutCMCelkom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutCMCelkom.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutCMCelkom.TextVisible = False
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(417, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(262, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemMarza.Control = Me.BLabelControlMarza
        Me.BLayoutControlItemMarza.Location = New System.Drawing.Point(308, 0)
        Me.BLayoutControlItemMarza.Name = "BLayoutControlItemMarza"
        Me.BLayoutControlItemMarza.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 6, 2)
        Me.BLayoutControlItemMarza.Size = New System.Drawing.Size(109, 32)
        resources.ApplyResources(Me.BLayoutControlItemMarza, "BLayoutControlItemMarza")
        Me.BLayoutControlItemMarza.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemMarza.TextSize = New System.Drawing.Size(89, 13)
        Me.BLayoutControlItemMarza.TextToControlDistance = 5
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(298, 0)
        Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.Control = Me.BXtraTabControlCP
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 319)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(993, 124)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroupCenovaPonuka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(993, 309)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupCenovaPonuka, Me.LayoutControlGroup3, Me.BLayoutControlGroup1, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3})
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BEmptySpaceItem3, Me.BLayoutControlItem3, Me.EmptySpaceItem18, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem8, Me.EmptySpaceItem24, Me.EmptySpaceItem25, Me.BLayoutControlItem6, Me.EmptySpaceItem23, Me.EmptySpaceItem26, Me.BLayoutControlItem21, Me.EmptySpaceItem29, Me.BLayoutControlItem22, Me.layNakupZariadeniaPoZlave, Me.layZlavaVPercentachZNakupuZariadenia, Me.BLayoutControlItem43, Me.BLayoutControlItem44, Me.BLayoutControlItem45, Me.BLayoutControlItem46, Me.BLayoutControlItem7, Me.BLayoutControlItem23, Me.BEmptySpaceItem7, Me.BLayoutControlItem47, Me.BLayoutControlItem48, Me.BEmptySpaceItem9, Me.BEmptySpaceItem10, Me.BEmptySpaceItem11, Me.BEmptySpaceItem12, Me.BEmptySpaceItem13})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(967, 260)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 208)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(967, 52)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.Control = Me.BCalcEditNakupZariadenia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.MinSize = New System.Drawing.Size(141, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(189, 24)
        Me.BLayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(82, 13)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(189, 55)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(277, 65)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.Control = Me.BCalcEditSluzby
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(141, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(189, 24)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(82, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        Me.BLayoutControlItem5.Control = Me.BCalcEditSucet
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(141, 24)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(189, 24)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(82, 13)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        Me.BLayoutControlItem8.Control = Me.BCalcEditPredajnaCena
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 136)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.OptionsToolTip.ToolTip = resources.GetString("resource.ToolTip")
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(181, 13)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem24.MaxSize = New System.Drawing.Size(0, 16)
        Me.EmptySpaceItem24.MinSize = New System.Drawing.Size(10, 16)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(967, 16)
        Me.EmptySpaceItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem25.AllowHotTrack = False
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(947, 184)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(20, 24)
        Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.Control = Me.BCalcEditHrubaMarzaPercenta
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(466, 0)
        Me.BLayoutControlItem6.MinSize = New System.Drawing.Size(215, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(232, 24)
        Me.BLayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(61, 13)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(466, 96)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(491, 24)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(957, 0)
        Me.EmptySpaceItem26.MaxSize = New System.Drawing.Size(0, 18)
        Me.EmptySpaceItem26.MinSize = New System.Drawing.Size(10, 18)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem21.Control = Me.BCalcEditHrubaMarza
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(698, 0)
        Me.BLayoutControlItem21.MinSize = New System.Drawing.Size(141, 24)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem21, "BLayoutControlItem21")
        Me.BLayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(82, 13)
        Me.BLayoutControlItem21.TextToControlDistance = 5
        Me.EmptySpaceItem29.AllowHotTrack = False
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(698, 48)
        Me.EmptySpaceItem29.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(259, 24)
        Me.EmptySpaceItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem22.Control = Me.BSimpleButtonPrepocet
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(293, 24)
        Me.BLayoutControlItem22.MinSize = New System.Drawing.Size(54, 26)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(69, 31)
        Me.BLayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem22.TextVisible = False
        Me.layNakupZariadeniaPoZlave.Control = Me.BCalcEditNakupZariadeniaPoZlave
        resources.ApplyResources(Me.layNakupZariadeniaPoZlave, "layNakupZariadeniaPoZlave")
        Me.layNakupZariadeniaPoZlave.Location = New System.Drawing.Point(0, 48)
        Me.layNakupZariadeniaPoZlave.MinSize = New System.Drawing.Size(189, 24)
        Me.layNakupZariadeniaPoZlave.Name = "layNakupZariadeniaPoZlave"
        Me.layNakupZariadeniaPoZlave.Size = New System.Drawing.Size(189, 24)
        Me.layNakupZariadeniaPoZlave.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layNakupZariadeniaPoZlave.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layNakupZariadeniaPoZlave.TextSize = New System.Drawing.Size(130, 20)
        Me.layNakupZariadeniaPoZlave.TextToControlDistance = 5
        Me.layZlavaVPercentachZNakupuZariadenia.Control = Me.BCalcEditZlavaVPercentachZNakupuZariadenia
        resources.ApplyResources(Me.layZlavaVPercentachZNakupuZariadenia, "layZlavaVPercentachZNakupuZariadenia")
        Me.layZlavaVPercentachZNakupuZariadenia.Location = New System.Drawing.Point(0, 24)
        Me.layZlavaVPercentachZNakupuZariadenia.MinSize = New System.Drawing.Size(189, 24)
        Me.layZlavaVPercentachZNakupuZariadenia.Name = "layZlavaVPercentachZNakupuZariadenia"
        Me.layZlavaVPercentachZNakupuZariadenia.Size = New System.Drawing.Size(189, 24)
        Me.layZlavaVPercentachZNakupuZariadenia.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layZlavaVPercentachZNakupuZariadenia.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layZlavaVPercentachZNakupuZariadenia.TextSize = New System.Drawing.Size(130, 20)
        Me.layZlavaVPercentachZNakupuZariadenia.TextToControlDistance = 5
        Me.BLayoutControlItem43.AppearanceItemCaption.Font = CType(resources.GetObject("BLayoutControlItem43.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.BLayoutControlItem43.AppearanceItemCaption.Options.UseFont = True
        Me.BLayoutControlItem43.Control = Me.BCalcEditFinalnaCena
        Me.BLayoutControlItem43.Location = New System.Drawing.Point(0, 184)
        Me.BLayoutControlItem43.Name = "BLayoutControlItem43"
        Me.BLayoutControlItem43.OptionsToolTip.ToolTip = resources.GetString("resource.ToolTip1")
        Me.BLayoutControlItem43.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.BLayoutControlItem43, "BLayoutControlItem43")
        Me.BLayoutControlItem43.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem43.TextSize = New System.Drawing.Size(70, 13)
        Me.BLayoutControlItem43.TextToControlDistance = 5
        Me.BLayoutControlItem44.Control = Me.BCalcEditKonecnaMarza
        Me.BLayoutControlItem44.Location = New System.Drawing.Point(466, 48)
        Me.BLayoutControlItem44.MinSize = New System.Drawing.Size(215, 24)
        Me.BLayoutControlItem44.Name = "BLayoutControlItem44"
        Me.BLayoutControlItem44.Size = New System.Drawing.Size(232, 24)
        Me.BLayoutControlItem44.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem44, "BLayoutControlItem44")
        Me.BLayoutControlItem44.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem44.TextSize = New System.Drawing.Size(73, 13)
        Me.BLayoutControlItem44.TextToControlDistance = 5
        Me.BLayoutControlItem45.Control = Me.BLabel8
        Me.BLayoutControlItem45.Location = New System.Drawing.Point(308, 136)
        Me.BLayoutControlItem45.MinSize = New System.Drawing.Size(24, 24)
        Me.BLayoutControlItem45.Name = "BLayoutControlItem45"
        Me.BLayoutControlItem45.Size = New System.Drawing.Size(659, 48)
        Me.BLayoutControlItem45.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem45.TextVisible = False
        Me.BLayoutControlItem46.Control = Me.BLabel9
        Me.BLayoutControlItem46.Location = New System.Drawing.Point(308, 184)
        Me.BLayoutControlItem46.Name = "BLayoutControlItem46"
        Me.BLayoutControlItem46.Size = New System.Drawing.Size(639, 24)
        Me.BLayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem46.TextVisible = False
        Me.BLayoutControlItem7.Control = Me.BCalcEditZlavaPMPercenta
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(466, 72)
        Me.BLayoutControlItem7.MinSize = New System.Drawing.Size(215, 24)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(232, 24)
        Me.BLayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(104, 13)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        Me.BLayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLayoutControlItem23.Control = Me.BCalcEditZlavaPMEur
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(466, 24)
        Me.BLayoutControlItem23.MinSize = New System.Drawing.Size(215, 24)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(232, 24)
        Me.BLayoutControlItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem23, "BLayoutControlItem23")
        Me.BLayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Left
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(104, 13)
        Me.BLayoutControlItem23.TextToControlDistance = 5
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(698, 24)
        Me.BEmptySpaceItem7.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(259, 24)
        Me.BEmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem47.Control = Me.BCalcEditPredajnaCenaPoZlave
        Me.BLayoutControlItem47.Location = New System.Drawing.Point(0, 160)
        Me.BLayoutControlItem47.Name = "BLayoutControlItem47"
        Me.BLayoutControlItem47.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.BLayoutControlItem47, "BLayoutControlItem47")
        Me.BLayoutControlItem47.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem47.TextSize = New System.Drawing.Size(156, 13)
        Me.BLayoutControlItem47.TextToControlDistance = 5
        Me.BLayoutControlItem48.Control = Me.BComboBoxEditPrepocet
        Me.BLayoutControlItem48.Location = New System.Drawing.Point(204, 0)
        Me.BLayoutControlItem48.MinSize = New System.Drawing.Size(140, 24)
        Me.BLayoutControlItem48.Name = "BLayoutControlItem48"
        Me.BLayoutControlItem48.Size = New System.Drawing.Size(158, 24)
        Me.BLayoutControlItem48.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem48, "BLayoutControlItem48")
        Me.BLayoutControlItem48.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem48.TextSize = New System.Drawing.Size(81, 13)
        Me.BLayoutControlItem48.TextToControlDistance = 5
        Me.BEmptySpaceItem9.AllowHotTrack = False
        Me.BEmptySpaceItem9.Location = New System.Drawing.Point(189, 24)
        Me.BEmptySpaceItem9.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem9.Name = "BEmptySpaceItem9"
        Me.BEmptySpaceItem9.Size = New System.Drawing.Size(104, 31)
        Me.BEmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BEmptySpaceItem10.AllowHotTrack = False
        Me.BEmptySpaceItem10.Location = New System.Drawing.Point(362, 24)
        Me.BEmptySpaceItem10.MinSize = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem10.Name = "BEmptySpaceItem10"
        Me.BEmptySpaceItem10.Size = New System.Drawing.Size(104, 31)
        Me.BEmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BEmptySpaceItem11.AllowHotTrack = False
        Me.BEmptySpaceItem11.Location = New System.Drawing.Point(698, 72)
        Me.BEmptySpaceItem11.Name = "BEmptySpaceItem11"
        Me.BEmptySpaceItem11.Size = New System.Drawing.Size(259, 24)
        Me.BEmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BEmptySpaceItem12.AllowHotTrack = False
        Me.BEmptySpaceItem12.Location = New System.Drawing.Point(189, 0)
        Me.BEmptySpaceItem12.Name = "BEmptySpaceItem12"
        Me.BEmptySpaceItem12.Size = New System.Drawing.Size(15, 24)
        Me.BEmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BEmptySpaceItem13.AllowHotTrack = False
        Me.BEmptySpaceItem13.Location = New System.Drawing.Point(362, 0)
        Me.BEmptySpaceItem13.Name = "BEmptySpaceItem13"
        Me.BEmptySpaceItem13.Size = New System.Drawing.Size(104, 24)
        Me.BEmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        resources.ApplyResources(Me.LayoutControlGroupCenovaPonuka, "LayoutControlGroupCenovaPonuka")
        Me.LayoutControlGroupCenovaPonuka.ExpandButtonVisible = True
        Me.LayoutControlGroupCenovaPonuka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutDátu, Me.LayoutSplatnost, Me.LayoutOrganizacia, Me.LayoutFakturacnaAdresa, Me.LayoutTyp, Me.LayoutMena, Me.EmptySpaceItem12, Me.EmptySpaceItem11, Me.LayoutVlBankovyUcet, Me.LayoutControlItem4, Me.LayoutICDPH, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutHS, Me.LayoutZakazka, Me.LayoutKS1, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem13, Me.EmptySpaceItem15, Me.LayoutControlGroup2, Me.LayoutControlItem5, Me.LayoutControlItem23, Me.BLayoutControlItem1, Me.LayoutAdresaDorucenia, Me.LayoutDoprava, Me.EmptySpaceItem4, Me.EmptySpaceItem16, Me.BLayoutControlItem2, Me.EmptySpaceItem21, Me.BLayoutControlItemOdberZlava})
        Me.LayoutControlGroupCenovaPonuka.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupCenovaPonuka.Name = "LayoutControlGroupCenovaPonuka"
        Me.LayoutControlGroupCenovaPonuka.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCenovaPonuka.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroupCenovaPonuka.Size = New System.Drawing.Size(967, 260)
        Me.LayoutDátu.Control = Me.BDateEditDatUctPln
        resources.ApplyResources(Me.LayoutDátu, "LayoutDátu")
        Me.LayoutDátu.Location = New System.Drawing.Point(0, 197)
        Me.LayoutDátu.Name = "LayoutDátu"
        Me.LayoutDátu.Size = New System.Drawing.Size(243, 24)
        Me.LayoutDátu.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutSplatnost.Control = Me.BDateEditDatumPlatnosti
        resources.ApplyResources(Me.LayoutSplatnost, "LayoutSplatnost")
        Me.LayoutSplatnost.Location = New System.Drawing.Point(253, 197)
        Me.LayoutSplatnost.Name = "LayoutSplatnost"
        Me.LayoutSplatnost.Size = New System.Drawing.Size(235, 24)
        Me.LayoutSplatnost.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutOrganizacia.Control = Me.BSearchLookUpEditOrganizacia
        resources.ApplyResources(Me.LayoutOrganizacia, "LayoutOrganizacia")
        Me.LayoutOrganizacia.Location = New System.Drawing.Point(0, 35)
        Me.LayoutOrganizacia.Name = "LayoutOrganizacia"
        Me.LayoutOrganizacia.Size = New System.Drawing.Size(490, 24)
        Me.LayoutOrganizacia.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutFakturacnaAdresa.Control = Me.BGridLookUpEditFaktAdresa
        resources.ApplyResources(Me.LayoutFakturacnaAdresa, "LayoutFakturacnaAdresa")
        Me.LayoutFakturacnaAdresa.Location = New System.Drawing.Point(0, 59)
        Me.LayoutFakturacnaAdresa.Name = "LayoutFakturacnaAdresa"
        Me.LayoutFakturacnaAdresa.Size = New System.Drawing.Size(490, 24)
        Me.LayoutFakturacnaAdresa.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutTyp.Control = Me.BLookUpTypDokladu
        resources.ApplyResources(Me.LayoutTyp, "LayoutTyp")
        Me.LayoutTyp.Location = New System.Drawing.Point(0, 127)
        Me.LayoutTyp.Name = "LayoutTyp"
        Me.LayoutTyp.Size = New System.Drawing.Size(488, 24)
        Me.LayoutTyp.TextSize = New System.Drawing.Size(64, 13)
        Me.LayoutMena.Control = Me.BLookUpEditMena
        resources.ApplyResources(Me.LayoutMena, "LayoutMena")
        Me.LayoutMena.Location = New System.Drawing.Point(0, 151)
        Me.LayoutMena.Name = "LayoutMena"
        Me.LayoutMena.Size = New System.Drawing.Size(245, 26)
        Me.LayoutMena.TextSize = New System.Drawing.Size(64, 13)
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(770, 59)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(197, 48)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(770, 35)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(197, 24)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutVlBankovyUcet.Control = Me.BLookUpEditVlBankovyUcet
        resources.ApplyResources(Me.LayoutVlBankovyUcet, "LayoutVlBankovyUcet")
        Me.LayoutVlBankovyUcet.Location = New System.Drawing.Point(508, 127)
        Me.LayoutVlBankovyUcet.Name = "LayoutVlBankovyUcet"
    End Sub

End Class
End Namespace
