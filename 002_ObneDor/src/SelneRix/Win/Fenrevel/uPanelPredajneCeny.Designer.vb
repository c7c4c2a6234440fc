Namespace EcoSun.Win.Fenrevel
Partial Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelPredajneCeny))
        Me.BCalcEditNakCenSDPHS.Location = New System.Drawing.Point(604, 85)
        Me.BCalcEditNakCenSDPHS.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditNakCenSDPHS.Name = "BCalcEditNakCenSDPHS"
        Me.BCalcEditNakCenSDPHS.NemenitDisabledColor = False
        Me.BCalcEditNakCenSDPHS.NezobrazovatKalkulacku = True
        Me.BCalcEditNakCenSDPHS.NezobrazovatNulu = False
        Me.BCalcEditNakCenSDPHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditNakCenSDPHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditNakCenSDPHS.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditNakCenSDPHS.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditNakCenSDPHS.TabIndex = 18
        Me.BCalcEditNakCenSDPHS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.Appearance.Image = CType(resources.GetObject("BSimpleButton2.Appearance.Image"), System.Drawing.Image)
        Me.BSimpleButton2.Appearance.Options.UseImage = True
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = True
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = CType(resources.GetObject("BSimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButton2.Location = New System.Drawing.Point(408, 437)
        Me.BSimpleButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(186, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControlPredajneCeny
        Me.BSimpleButton2.TabIndex = 33
        Me.BSimpleButton2.Tag = "1"
        Me.BSimpleButton2.Text = "Prepočet všetkých cien"
        '
        'BCheckEditBlok2
        '
        Me.BCheckEditBlok2.EnterIndex = 0
        Me.BCheckEditBlok2.EnterStop = False
        Me.BCheckEditBlok2.HodnotaAutomatickyPamatat = False
        Me.BCheckEditBlok2.Location = New System.Drawing.Point(767, 222)
        Me.BCheckEditBlok2.Name = "BCheckEditBlok2"
        Me.BCheckEditBlok2.Properties.Caption = ""
        Me.BCheckEditBlok2.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditBlok2.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckEditBlok2.TabIndex = 44
        '
        'BCheckEditBlok3
        '
        Me.BCheckEditBlok3.EnterIndex = 0
        Me.BCheckEditBlok3.EnterStop = False
        Me.BCheckEditBlok3.HodnotaAutomatickyPamatat = False
        Me.BCheckEditBlok3.Location = New System.Drawing.Point(767, 248)
        Me.BCheckEditBlok3.Name = "BCheckEditBlok3"
        Me.BCheckEditBlok3.Properties.Caption = ""
        Me.BCheckEditBlok3.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditBlok3.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckEditBlok3.TabIndex = 44
        '
        'BCheckEditBlok4
        '
        Me.BCheckEditBlok4.EnterIndex = 0
        Me.BCheckEditBlok4.EnterStop = False
        Me.BCheckEditBlok4.HodnotaAutomatickyPamatat = False
        Me.BCheckEditBlok4.Location = New System.Drawing.Point(767, 274)
        Me.BCheckEditBlok4.Name = "BCheckEditBlok4"
        Me.BCheckEditBlok4.Properties.Caption = ""
        Me.BCheckEditBlok4.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditBlok4.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckEditBlok4.TabIndex = 44
        '
        'BCheckEditBlok5
        '
        Me.BCheckEditBlok5.EnterIndex = 0
        Me.BCheckEditBlok5.EnterStop = False
        Me.BCheckEditBlok5.HodnotaAutomatickyPamatat = False
        Me.BCheckEditBlok5.Location = New System.Drawing.Point(767, 300)
        Me.BCheckEditBlok5.Name = "BCheckEditBlok5"
        Me.BCheckEditBlok5.Properties.Caption = ""
        Me.BCheckEditBlok5.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditBlok5.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckEditBlok5.TabIndex = 44
        '
        'BCheckEditBlok6
        '
        Me.BCheckEditBlok6.EnterIndex = 0
        Me.BCheckEditBlok6.EnterStop = False
        Me.BCheckEditBlok6.HodnotaAutomatickyPamatat = False
        Me.BCheckEditBlok6.Location = New System.Drawing.Point(767, 326)
        Me.BCheckEditBlok6.Name = "BCheckEditBlok6"
        Me.BCheckEditBlok6.Properties.Caption = ""
        Me.BCheckEditBlok6.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditBlok6.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckEditBlok6.TabIndex = 44
        '
        'BCheckEditBlok7
        '
        Me.BCheckEditBlok7.EnterIndex = 0
        Me.BCheckEditBlok7.EnterStop = False
        Me.BCheckEditBlok7.HodnotaAutomatickyPamatat = False
        Me.BCheckEditBlok7.Location = New System.Drawing.Point(767, 352)
        Me.BCheckEditBlok7.Name = "BCheckEditBlok7"
        Me.BCheckEditBlok7.Properties.Caption = ""
        Me.BCheckEditBlok7.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditBlok7.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckEditBlok7.TabIndex = 44
        '
        'BCheckEditBlok8
        '
        Me.BCheckEditBlok8.EnterIndex = 0
        Me.BCheckEditBlok8.EnterStop = False
        Me.BCheckEditBlok8.HodnotaAutomatickyPamatat = False
        Me.BCheckEditBlok8.Location = New System.Drawing.Point(767, 378)
        Me.BCheckEditBlok8.Name = "BCheckEditBlok8"
        Me.BCheckEditBlok8.Properties.Caption = ""
        Me.BCheckEditBlok8.Size = New System.Drawing.Size(20, 20)
        Me.BCheckEditBlok8.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckEditBlok8.TabIndex = 44
        '
        'BCalcEditDoporucenaPrirazka
        '
        Me.BCalcEditDoporucenaPrirazka.EnterIndex = 0
        Me.BCalcEditDoporucenaPrirazka.EnterMoveNextControl = True
        Me.BCalcEditDoporucenaPrirazka.EnterStop = False
        Me.BCalcEditDoporucenaPrirazka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoporucenaPrirazka.Location = New System.Drawing.Point(214, 157)
        Me.BCalcEditDoporucenaPrirazka.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditDoporucenaPrirazka.Name = "BCalcEditDoporucenaPrirazka"
        Me.BCalcEditDoporucenaPrirazka.NemenitDisabledColor = False
        Me.BCalcEditDoporucenaPrirazka.NezobrazovatKalkulacku = True
        Me.BCalcEditDoporucenaPrirazka.NezobrazovatNulu = False
        Me.BCalcEditDoporucenaPrirazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDoporucenaPrirazka.Size = New System.Drawing.Size(80, 20)
        Me.BCalcEditDoporucenaPrirazka.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditDoporucenaPrirazka.TabIndex = 47
        Me.BCalcEditDoporucenaPrirazka.Tag = "10b"
        Me.BCalcEditDoporucenaPrirazka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemK1
        '
        Me.BLayoutControlItemK1.Control = Me.BCalcEditK1
        Me.BLayoutControlItemK1.Location = New System.Drawing.Point(0, 420)
        Me.BLayoutControlItemK1.Name = "BLayoutControlItemK1"
        Me.BLayoutControlItemK1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemK1.Size = New System.Drawing.Size(799, 24)
        Me.BLayoutControlItemK1.Text = "K1"
        Me.BLayoutControlItemK1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemK1.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemK1.TextToControlDistance = 5
        '
        'BLayoutControlItemK2
        '
        Me.BLayoutControlItemK2.Control = Me.BCalcEditK2
        Me.BLayoutControlItemK2.Location = New System.Drawing.Point(0, 452)
        Me.BLayoutControlItemK2.Name = "BLayoutControlItemK2"
        Me.BLayoutControlItemK2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemK2.Size = New System.Drawing.Size(799, 30)
        Me.BLayoutControlItemK2.Text = "K2"
        Me.BLayoutControlItemK2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemK2.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemK2.TextToControlDistance = 5
        '
        'BLayoutControlItemK3
        '
        Me.BLayoutControlItemK3.Control = Me.BCalcEditK3
        Me.BLayoutControlItemK3.Location = New System.Drawing.Point(0, 452)
        Me.BLayoutControlItemK3.Name = "BLayoutControlItemK3"
        Me.BLayoutControlItemK3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemK3.Size = New System.Drawing.Size(799, 30)
        Me.BLayoutControlItemK3.Text = "K3"
        Me.BLayoutControlItemK3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemK3.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemK3.TextToControlDistance = 5
        '
        'BLayoutControlItemK4
        '
        Me.BLayoutControlItemK4.Control = Me.BCalcEditK4
        Me.BLayoutControlItemK4.Location = New System.Drawing.Point(0, 452)
        Me.BLayoutControlItemK4.Name = "BLayoutControlItemK4"
        Me.BLayoutControlItemK4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemK4.Size = New System.Drawing.Size(799, 30)
        Me.BLayoutControlItemK4.Text = "K4"
        Me.BLayoutControlItemK4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemK4.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemK4.TextToControlDistance = 5
        '
        'BLayoutControlItemK5
        '
        Me.BLayoutControlItemK5.Control = Me.BCalcEditK5
        Me.BLayoutControlItemK5.Location = New System.Drawing.Point(0, 452)
        Me.BLayoutControlItemK5.Name = "BLayoutControlItemK5"
        Me.BLayoutControlItemK5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemK5.Size = New System.Drawing.Size(799, 30)
        Me.BLayoutControlItemK5.Text = "K5"
        Me.BLayoutControlItemK5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemK5.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemK5.TextToControlDistance = 5
        '
        'BLayoutControlItemK6
        '
        Me.BLayoutControlItemK6.Control = Me.BCalcEditK6
        Me.BLayoutControlItemK6.Location = New System.Drawing.Point(0, 452)
        Me.BLayoutControlItemK6.Name = "BLayoutControlItemK6"
        Me.BLayoutControlItemK6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemK6.Size = New System.Drawing.Size(799, 30)
        Me.BLayoutControlItemK6.Text = "K6"
        Me.BLayoutControlItemK6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemK6.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemK6.TextToControlDistance = 5
        '
        'BLayoutControlItemK7
        '
        Me.BLayoutControlItemK7.Control = Me.BCalcEditK7
        Me.BLayoutControlItemK7.Location = New System.Drawing.Point(0, 452)
        Me.BLayoutControlItemK7.Name = "BLayoutControlItemK7"
        Me.BLayoutControlItemK7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemK7.Size = New System.Drawing.Size(799, 30)
        Me.BLayoutControlItemK7.Text = "K7"
        Me.BLayoutControlItemK7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemK7.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemK7.TextToControlDistance = 5
        '
        'BLayoutControlItemK8
        '
        Me.BLayoutControlItemK8.Control = Me.BCalcEditK8
        Me.BLayoutControlItemK8.Location = New System.Drawing.Point(0, 452)
        Me.BLayoutControlItemK8.Name = "BLayoutControlItemK8"
        Me.BLayoutControlItemK8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItemK8.Size = New System.Drawing.Size(799, 30)
        Me.BLayoutControlItemK8.Text = "K8"
        Me.BLayoutControlItemK8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemK8.TextSize = New System.Drawing.Size(12, 13)
        Me.BLayoutControlItemK8.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupCeny})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(825, 499)
        '
        'LayoutControlGroupCeny
        '
        Me.LayoutControlGroupCeny.CaptionImageOptions.Image = My.Resources.Resources.ceny
        Me.LayoutControlGroupCeny.CustomizationFormText = "Cenyx"
        Me.LayoutControlGroupCeny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem12, Me.LayoutControlItem97, Me.LayoutControlItem96, Me.LayoutControlItem95, Me.LayoutControlItem94, Me.N8, Me.SimpleLabelItem28, Me.LCCenaSDphS1, Me.LCCenaBezDphS1, Me.LCPlatnostCeny1, Me.LCCenaSDph1, Me.LCCenaBezDph1, Me.LCPrirazka1, Me.LCPresunCenu1, Me.LCPrirRealna1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.SimpleLabelItem4, Me.SimpleLabelItem5, Me.SimpleLabelItem6, Me.LCPrirRealna3, Me.LCPrirRealna4, Me.LCPrirRealna5, Me.LCPrirRealna2, Me.LCPresunCenu2, Me.LCPresunCenu3, Me.LCPresunCenu4, Me.LCPresunCenu5, Me.LCPrirazka2, Me.LCPrirazka4, Me.LCPrirazka3, Me.LCPrirazka5, Me.LCCenaBezDph2, Me.LCCenaBezDph3, Me.LCCenaBezDph4, Me.LCCenaBezDph5, Me.LCCenaSDph2, Me.LCCenaSDph3, Me.LCCenaSDph4, Me.LCCenaSDph5, Me.LCPlatnostCeny2, Me.LCPlatnostCeny3, Me.LCPlatnostCeny4, Me.LCPlatnostCeny5, Me.LCCenaBezDphS2, Me.LCCenaBezDphS3, Me.LCCenaBezDphS4, Me.LCCenaBezDphS5, Me.LCCenaSDphS2, Me.LCCenaSDphS3, Me.LCCenaSDphS4, Me.LCCenaSDphS5, Me.SimpleLabelItem7, Me.SimpleLabelItem13, Me.SimpleLabelItem14, Me.LCPrirRealna6, Me.LCPrirRealna7, Me.LCPrirRealna8, Me.LCPresunCenu7, Me.LCPresunCenu6, Me.LCPresunCenu8, Me.LCPrirazka6, Me.LCPrirazka7, Me.LCPrirazka8, Me.LCCenaBezDph6, Me.LCCenaBezDph7, Me.LCCenaBezDph8, Me.LCCenaSDph6, Me.LCCenaSDph7, Me.LCCenaSDph8, Me.LCPlatnostCeny6, Me.LCPlatnostCeny7, Me.LCPlatnostCeny8, Me.LCCenaBezDphS6, Me.LCCenaBezDphS7, Me.LCCenaBezDphS8, Me.LCCenaSDphS6, Me.LCCenaSDphS7, Me.LCCenaSDphS8, Me.EmptySpaceItem2, Me.LayoutControlItem90, Me.LayoutControlItem89, Me.EmptySpaceItem9, Me.SiLabelMenaC1, Me.SiLabelMenaC2, Me.SiLabelMenaC3, Me.SiLabelMenaC4, Me.SiLabelMenaC5, Me.SiLabelMenaC6, Me.SiLabelMenaC7, Me.SiLabelMenaC8, Me.SimpleLabelItem15, Me.SimpleLabelItem8, Me.SimpleLabelItem9, Me.SimpleLabelItem12, Me.SimpleLabelItem10, Me.SimpleLabelItem11, Me.EmptySpaceItem4, Me.N1, Me.SimpleLabelItem17, Me.EmptySpaceItem1, Me.EmptySpaceItem7, Me.EmptySpaceItem5, Me.LCDruh1, Me.LCDruh2, Me.LCDruh3, Me.LCDruh4, Me.LCDruh5, Me.LCDruh6, Me.LCDruh7, Me.LCDruh8, Me.SimpleLabelItemDruhCeny, Me.EmptySpaceItem6, Me.EmptySpaceItem10, Me.BLayoutControlItem1, Me.lblZaMJ, Me.SimpleLabelItem16, Me.LCBlok1, Me.LCBlok2, Me.LCBlok3, Me.LCBlok4, Me.LCBlok5, Me.LCBlok6, Me.LCBlok7, Me.LCBlok8, Me.SimpleLabelItemNakupnyCennik, Me.BLayoutControlItemNakupnyCennikCenaBezDPH, Me.BEmptySpaceItemNakupnyCennikSpace, Me.BLayoutControlItemNakupnyCennikCenaSDPH, Me.SimpleLabelItem18, Me.BEmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.SimpleLabelItemCenaNakupCm, Me.LCCenaNakupCm, Me.BEmptySpaceItemCenaNakupCm, Me.EmptySpaceItem8, Me.layDoporucenaPrirazka, Me.BEmptySpaceItemDoporucenaPrirazka, Me.SimpleLabelItemDoporucenaPrirazka})
        Me.LayoutControlGroupCeny.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupCeny.Name = "LayoutControlGroupCeny"
        Me.LayoutControlGroupCeny.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupCeny.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroupCeny.Size = New System.Drawing.Size(825, 499)
        Me.LayoutControlGroupCeny.Text = "Ceny"
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 410)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(799, 10)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem97
        '
        Me.LayoutControlItem97.Control = Me.BCalcEditNakCenSDPHS
        Me.LayoutControlItem97.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem97.Location = New System.Drawing.Point(586, 71)
        Me.LayoutControlItem97.Name = "LayoutControlItem97"
        Me.LayoutControlItem97.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem97.Size = New System.Drawing.Size(91, 24)
        Me.LayoutControlItem97.Text = "LayoutControlItem1"
        Me.LayoutControlItem97.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem97.TextVisible = False
        '
        'LayoutControlItem96
        '
        Me.LayoutControlItem96.Control = Me.BCalcEditNakCenBezS
        Me.LayoutControlItem96.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem96.Location = New System.Drawing.Point(493, 71)
        Me.LayoutControlItem96.Name = "LayoutControlItem96"
        Me.LayoutControlItem96.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem96.Size = New System.Drawing.Size(93, 24)
        Me.LayoutControlItem96.Text = "LayoutControlItem1"
        Me.LayoutControlItem96.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem96.TextVisible = False
        '
        'LayoutControlItem95
        '
        Me.LayoutControlItem95.Control = Me.BDateEditDatZmenNakCen
        Me.LayoutControlItem95.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem95.Location = New System.Drawing.Point(378, 71)
        Me.LayoutControlItem95.Name = "LayoutControlItem95"
        Me.LayoutControlItem95.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem95.Size = New System.Drawing.Size(115, 24)
        Me.LayoutControlItem95.Text = "LayoutControlItem20"
        Me.LayoutControlItem95.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem95.TextVisible = False
        '
        'LayoutControlItem94
        '
        Me.LayoutControlItem94.Control = Me.BCalcEditCenaNakupnaSDPH
        Me.LayoutControlItem94.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem94.Location = New System.Drawing.Point(286, 71)
        Me.LayoutControlItem94.Name = "LayoutControlItem94"
        Me.LayoutControlItem94.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem94.Size = New System.Drawing.Size(92, 24)
        Me.LayoutControlItem94.Text = "LayoutControlItem1"
        Me.LayoutControlItem94.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem94.TextVisible = False
        '
        'N8
        '
        Me.N8.Control = Me.BCalcEditCenaNakupnaBezDPH
        Me.N8.CustomizationFormText = "LayoutControlItem1"
        Me.N8.Location = New System.Drawing.Point(196, 71)
        Me.N8.Name = "N8"
        Me.N8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.N8.Size = New System.Drawing.Size(90, 24)
        Me.N8.Text = "Nákupná cena"
        Me.N8.TextSize = New System.Drawing.Size(0, 0)
        Me.N8.TextVisible = False
        '
        'SimpleLabelItem28
        '
        Me.SimpleLabelItem28.AllowHotTrack = False
        Me.SimpleLabelItem28.CustomizationFormText = "Cena 1"
        Me.SimpleLabelItem28.Location = New System.Drawing.Point(0, 71)
        Me.SimpleLabelItem28.MaxSize = New System.Drawing.Size(156, 24)
        Me.SimpleLabelItem28.MinSize = New System.Drawing.Size(156, 24)
        Me.SimpleLabelItem28.Name = "SimpleLabelItem28"
        Me.SimpleLabelItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.SimpleLabelItem28.Size = New System.Drawing.Size(156, 24)
        Me.SimpleLabelItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem28.Text = "Nákupná cena"
        Me.SimpleLabelItem28.TextSize = New System.Drawing.Size(99, 13)
        '
        'LCCenaSDphS1
        '
        Me.LCCenaSDphS1.Control = Me.BCalcEditCenaSDph1S
        Me.LCCenaSDphS1.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaSDphS1.Location = New System.Drawing.Point(587, 182)
        Me.LCCenaSDphS1.Name = "LCCenaSDphS1"
        Me.LCCenaSDphS1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDphS1.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaSDphS1.Text = "LayoutControlItem2"
        Me.LCCenaSDphS1.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDphS1.TextVisible = False
        '
        'LCCenaBezDphS1
        '
        Me.LCCenaBezDphS1.Control = Me.BCalcEditCenaBezDph1S
        Me.LCCenaBezDphS1.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaBezDphS1.Location = New System.Drawing.Point(493, 182)
        Me.LCCenaBezDphS1.Name = "LCCenaBezDphS1"
        Me.LCCenaBezDphS1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDphS1.Size = New System.Drawing.Size(94, 26)
        Me.LCCenaBezDphS1.Text = "LayoutControlItem2"
        Me.LCCenaBezDphS1.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDphS1.TextVisible = False
        '
        'LCPlatnostCeny1
        '
        Me.LCPlatnostCeny1.Control = Me.BDateEditPlatnostCeny1
        Me.LCPlatnostCeny1.CustomizationFormText = "LayoutControlItem20"
        Me.LCPlatnostCeny1.Location = New System.Drawing.Point(379, 182)
        Me.LCPlatnostCeny1.Name = "LCPlatnostCeny1"
        Me.LCPlatnostCeny1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPlatnostCeny1.Size = New System.Drawing.Size(114, 26)
        Me.LCPlatnostCeny1.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPlatnostCeny1.TextVisible = False
        '
        'LCCenaSDph1
        '
        Me.LCCenaSDph1.Control = Me.BCalcEditCenaSDph1
        Me.LCCenaSDph1.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaSDph1.Location = New System.Drawing.Point(287, 182)
        Me.LCCenaSDph1.Name = "LCCenaSDph1"
        Me.LCCenaSDph1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDph1.Size = New System.Drawing.Size(92, 26)
        Me.LCCenaSDph1.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDph1.TextVisible = False
        '
        'LCCenaBezDph1
        '
        Me.LCCenaBezDph1.Control = Me.BCalcEditCenaBezDph1
        Me.LCCenaBezDph1.CustomizationFormText = "LayoutControlItem1"
        Me.LCCenaBezDph1.Location = New System.Drawing.Point(196, 182)
        Me.LCCenaBezDph1.Name = "LCCenaBezDph1"
        Me.LCCenaBezDph1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDph1.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaBezDph1.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDph1.TextVisible = False
        '
        'LCPrirazka1
        '
        Me.LCPrirazka1.Control = Me.BCalcEditPrirazka1
        Me.LCPrirazka1.CustomizationFormText = "LayoutControlItem3"
        Me.LCPrirazka1.Location = New System.Drawing.Point(131, 182)
        Me.LCPrirazka1.MaxSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka1.MinSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka1.Name = "LCPrirazka1"
        Me.LCPrirazka1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrirazka1.Size = New System.Drawing.Size(65, 26)
        Me.LCPrirazka1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirazka1.Text = "LayoutControlItem3"
        Me.LCPrirazka1.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirazka1.TextVisible = False
        '
        'LCPresunCenu1
        '
        Me.LCPresunCenu1.Control = Me.BCheckButtonPresunCenu1
        Me.LCPresunCenu1.CustomizationFormText = "LayoutControlItem57"
        Me.LCPresunCenu1.Location = New System.Drawing.Point(92, 182)
        Me.LCPresunCenu1.MaxSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu1.MinSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu1.Name = "LCPresunCenu1"
        Me.LCPresunCenu1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPresunCenu1.Size = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPresunCenu1.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPresunCenu1.TextVisible = False
        '
        'LCPrirRealna1
        '
        Me.LCPrirRealna1.Control = Me.BLabelPrirRealna1
        Me.LCPrirRealna1.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LCPrirRealna1.CustomizationFormText = "LayoutControlItem58"
        Me.LCPrirRealna1.Location = New System.Drawing.Point(52, 182)
        Me.LCPrirRealna1.MaxSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna1.MinSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna1.Name = "LCPrirRealna1"
        Me.LCPrirRealna1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LCPrirRealna1.Size = New System.Drawing.Size(40, 26)
        Me.LCPrirRealna1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirRealna1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCPrirRealna1.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirRealna1.TextToControlDistance = 0
        Me.LCPrirRealna1.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.CustomizationFormText = "Cena1"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 182)
        Me.SimpleLabelItem2.MaxSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem2.MinSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 3)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(52, 26)
        Me.SimpleLabelItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem2.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 1, 0)
        Me.SimpleLabelItem2.Text = "Cena1"
        Me.SimpleLabelItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(31, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.CustomizationFormText = "Cena 2"
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 208)
        Me.SimpleLabelItem3.MaxSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem3.MinSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 3)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(52, 26)
        Me.SimpleLabelItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 1, 0)
        Me.SimpleLabelItem3.Text = "Cena2"
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(31, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.CustomizationFormText = "Cena 3"
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 234)
        Me.SimpleLabelItem4.MaxSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem4.MinSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 3)
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(52, 26)
        Me.SimpleLabelItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem4.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 1, 0)
        Me.SimpleLabelItem4.Text = "Cena3"
        Me.SimpleLabelItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(31, 13)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.CustomizationFormText = "Cena 4"
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 260)
        Me.SimpleLabelItem5.MaxSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem5.MinSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 3)
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(52, 26)
        Me.SimpleLabelItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem5.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 1, 0)
        Me.SimpleLabelItem5.Text = "Cena4"
        Me.SimpleLabelItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(31, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.CustomizationFormText = "Cena 5"
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(0, 286)
        Me.SimpleLabelItem6.MaxSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem6.MinSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 3)
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(52, 26)
        Me.SimpleLabelItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem6.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 1, 0)
        Me.SimpleLabelItem6.Text = "Cena5"
        Me.SimpleLabelItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(31, 13)
        '
        'LCPrirRealna3
        '
        Me.LCPrirRealna3.Control = Me.BLabelPrirRealna3
        Me.LCPrirRealna3.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LCPrirRealna3.CustomizationFormText = "LayoutControlItem58"
        Me.LCPrirRealna3.Location = New System.Drawing.Point(52, 234)
        Me.LCPrirRealna3.MaxSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna3.MinSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna3.Name = "LCPrirRealna3"
        Me.LCPrirRealna3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LCPrirRealna3.Size = New System.Drawing.Size(40, 26)
        Me.LCPrirRealna3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirRealna3.Text = "LayoutControlItem58"
        Me.LCPrirRealna3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCPrirRealna3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirRealna3.TextToControlDistance = 0
        Me.LCPrirRealna3.TextVisible = False
        '
        'LCPrirRealna4
        '
        Me.LCPrirRealna4.Control = Me.BLabelPrirRealna4
        Me.LCPrirRealna4.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LCPrirRealna4.CustomizationFormText = "LayoutControlItem58"
        Me.LCPrirRealna4.Location = New System.Drawing.Point(52, 260)
        Me.LCPrirRealna4.MaxSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna4.MinSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna4.Name = "LCPrirRealna4"
        Me.LCPrirRealna4.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LCPrirRealna4.Size = New System.Drawing.Size(40, 26)
        Me.LCPrirRealna4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirRealna4.Text = "LayoutControlItem58"
        Me.LCPrirRealna4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCPrirRealna4.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirRealna4.TextToControlDistance = 0
        Me.LCPrirRealna4.TextVisible = False
        '
        'LCPrirRealna5
        '
        Me.LCPrirRealna5.Control = Me.BLabelPrirRealna5
        Me.LCPrirRealna5.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LCPrirRealna5.CustomizationFormText = "LayoutControlItem58"
        Me.LCPrirRealna5.Location = New System.Drawing.Point(52, 286)
        Me.LCPrirRealna5.MaxSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna5.MinSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna5.Name = "LCPrirRealna5"
        Me.LCPrirRealna5.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LCPrirRealna5.Size = New System.Drawing.Size(40, 26)
        Me.LCPrirRealna5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirRealna5.Text = "LayoutControlItem58"
        Me.LCPrirRealna5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCPrirRealna5.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirRealna5.TextToControlDistance = 0
        Me.LCPrirRealna5.TextVisible = False
        '
        'LCPrirRealna2
        '
        Me.LCPrirRealna2.AppearanceItemCaption.FontSizeDelta = -1
        Me.LCPrirRealna2.AppearanceItemCaption.Options.UseFont = True
        Me.LCPrirRealna2.Control = Me.BLabelPrirRealna2
        Me.LCPrirRealna2.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LCPrirRealna2.CustomizationFormText = "LayoutControlItem58"
        Me.LCPrirRealna2.Location = New System.Drawing.Point(52, 208)
        Me.LCPrirRealna2.MaxSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna2.MinSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna2.Name = "LCPrirRealna2"
        Me.LCPrirRealna2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LCPrirRealna2.Size = New System.Drawing.Size(40, 26)
        Me.LCPrirRealna2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirRealna2.Text = "LayoutControlItem58"
        Me.LCPrirRealna2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LCPrirRealna2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirRealna2.TextToControlDistance = 0
        Me.LCPrirRealna2.TextVisible = False
        '
        'LCPresunCenu2
        '
        Me.LCPresunCenu2.Control = Me.BCheckButtonPresunCenu2
        Me.LCPresunCenu2.CustomizationFormText = "LayoutControlItem57"
        Me.LCPresunCenu2.Location = New System.Drawing.Point(92, 208)
        Me.LCPresunCenu2.MaxSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu2.MinSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu2.Name = "LCPresunCenu2"
        Me.LCPresunCenu2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPresunCenu2.Size = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPresunCenu2.Text = "LayoutControlItem57"
        Me.LCPresunCenu2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPresunCenu2.TextVisible = False
        '
        'LCPresunCenu3
        '
        Me.LCPresunCenu3.Control = Me.BCheckButtonPresunCenu3
        Me.LCPresunCenu3.CustomizationFormText = "LayoutControlItem57"
        Me.LCPresunCenu3.Location = New System.Drawing.Point(92, 234)
        Me.LCPresunCenu3.MaxSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu3.MinSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu3.Name = "LCPresunCenu3"
        Me.LCPresunCenu3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPresunCenu3.Size = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPresunCenu3.Text = "LayoutControlItem57"
        Me.LCPresunCenu3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPresunCenu3.TextVisible = False
    End Sub

End Class
End Namespace
