Namespace EcoSun.Win.Fenrevel
Partial Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    'Poznámka: Nasledujúca procedúra je vyžadovaná dizajnérom formulárov systému Windows
    'Môžete ju upraviť pomocou dizajnéra formulárov systému Windows.  
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'LCPresunCenu4
        '
        Me.LCPresunCenu4.Control = Me.BCheckButtonPresunCenu4
        Me.LCPresunCenu4.CustomizationFormText = "LayoutControlItem57"
        Me.LCPresunCenu4.Location = New System.Drawing.Point(92, 260)
        Me.LCPresunCenu4.MaxSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu4.MinSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu4.Name = "LCPresunCenu4"
        Me.LCPresunCenu4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPresunCenu4.Size = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPresunCenu4.Text = "LayoutControlItem57"
        Me.LCPresunCenu4.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPresunCenu4.TextVisible = False
        '
        'LCPresunCenu5
        '
        Me.LCPresunCenu5.Control = Me.BCheckButtonPresunCenu5
        Me.LCPresunCenu5.CustomizationFormText = "LayoutControlItem57"
        Me.LCPresunCenu5.Location = New System.Drawing.Point(92, 286)
        Me.LCPresunCenu5.MaxSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu5.MinSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu5.Name = "LCPresunCenu5"
        Me.LCPresunCenu5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPresunCenu5.Size = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPresunCenu5.Text = "LayoutControlItem57"
        Me.LCPresunCenu5.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPresunCenu5.TextVisible = False
        '
        'LCPrirazka2
        '
        Me.LCPrirazka2.Control = Me.BCalcEditPrirazka2
        Me.LCPrirazka2.CustomizationFormText = "LayoutControlItem3"
        Me.LCPrirazka2.Location = New System.Drawing.Point(131, 208)
        Me.LCPrirazka2.MaxSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka2.MinSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka2.Name = "LCPrirazka2"
        Me.LCPrirazka2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrirazka2.Size = New System.Drawing.Size(65, 26)
        Me.LCPrirazka2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirazka2.Text = "LayoutControlItem3"
        Me.LCPrirazka2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirazka2.TextVisible = False
        '
        'LCPrirazka4
        '
        Me.LCPrirazka4.Control = Me.BCalcEditPrirazka4
        Me.LCPrirazka4.CustomizationFormText = "LayoutControlItem3"
        Me.LCPrirazka4.Location = New System.Drawing.Point(131, 260)
        Me.LCPrirazka4.MaxSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka4.MinSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka4.Name = "LCPrirazka4"
        Me.LCPrirazka4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrirazka4.Size = New System.Drawing.Size(65, 26)
        Me.LCPrirazka4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirazka4.Text = "LayoutControlItem3"
        Me.LCPrirazka4.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirazka4.TextVisible = False
        '
        'LCPrirazka3
        '
        Me.LCPrirazka3.Control = Me.BCalcEditPrirazka3
        Me.LCPrirazka3.CustomizationFormText = "LayoutControlItem3"
        Me.LCPrirazka3.Location = New System.Drawing.Point(131, 234)
        Me.LCPrirazka3.MaxSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka3.MinSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka3.Name = "LCPrirazka3"
        Me.LCPrirazka3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrirazka3.Size = New System.Drawing.Size(65, 26)
        Me.LCPrirazka3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirazka3.Text = "LayoutControlItem3"
        Me.LCPrirazka3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirazka3.TextVisible = False
        '
        'LCPrirazka5
        '
        Me.LCPrirazka5.Control = Me.BCalcEditPrirazka5
        Me.LCPrirazka5.CustomizationFormText = "LayoutControlItem3"
        Me.LCPrirazka5.Location = New System.Drawing.Point(131, 286)
        Me.LCPrirazka5.MaxSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka5.MinSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka5.Name = "LCPrirazka5"
        Me.LCPrirazka5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrirazka5.Size = New System.Drawing.Size(65, 26)
        Me.LCPrirazka5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirazka5.Text = "LayoutControlItem3"
        Me.LCPrirazka5.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirazka5.TextVisible = False
        '
        'LCCenaBezDph2
        '
        Me.LCCenaBezDph2.Control = Me.BCalcEditCenaBezDph2
        Me.LCCenaBezDph2.CustomizationFormText = "LayoutControlItem3"
        Me.LCCenaBezDph2.Location = New System.Drawing.Point(196, 208)
        Me.LCCenaBezDph2.Name = "LCCenaBezDph2"
        Me.LCCenaBezDph2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDph2.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaBezDph2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDph2.TextVisible = False
        '
        'LCCenaBezDph3
        '
        Me.LCCenaBezDph3.Control = Me.BCalcEditCenaBezDph3
        Me.LCCenaBezDph3.CustomizationFormText = "LayoutControlItem5"
        Me.LCCenaBezDph3.Location = New System.Drawing.Point(196, 234)
        Me.LCCenaBezDph3.Name = "LCCenaBezDph3"
        Me.LCCenaBezDph3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDph3.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaBezDph3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDph3.TextVisible = False
        '
        'LCCenaBezDph4
        '
        Me.LCCenaBezDph4.Control = Me.BCalcEditCenaBezDph4
        Me.LCCenaBezDph4.CustomizationFormText = "LayoutControlItem7"
        Me.LCCenaBezDph4.Location = New System.Drawing.Point(196, 260)
        Me.LCCenaBezDph4.Name = "LCCenaBezDph4"
        Me.LCCenaBezDph4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDph4.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaBezDph4.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDph4.TextVisible = False
        '
        'LCCenaBezDph5
        '
        Me.LCCenaBezDph5.Control = Me.BCalcEditCenaBezDph5
        Me.LCCenaBezDph5.CustomizationFormText = "LayoutControlItem9"
        Me.LCCenaBezDph5.Location = New System.Drawing.Point(196, 286)
        Me.LCCenaBezDph5.Name = "LCCenaBezDph5"
        Me.LCCenaBezDph5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDph5.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaBezDph5.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDph5.TextVisible = False
        '
        'LCCenaSDph2
        '
        Me.LCCenaSDph2.Control = Me.BCalcEditCenaSDph2
        Me.LCCenaSDph2.CustomizationFormText = "LayoutControlItem4"
        Me.LCCenaSDph2.Location = New System.Drawing.Point(287, 208)
        Me.LCCenaSDph2.Name = "LCCenaSDph2"
        Me.LCCenaSDph2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDph2.Size = New System.Drawing.Size(92, 26)
        Me.LCCenaSDph2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDph2.TextVisible = False
        '
        'LCCenaSDph3
        '
        Me.LCCenaSDph3.Control = Me.BCalcEditCenaSDph3
        Me.LCCenaSDph3.CustomizationFormText = "LayoutControlItem6"
        Me.LCCenaSDph3.Location = New System.Drawing.Point(287, 234)
        Me.LCCenaSDph3.Name = "LCCenaSDph3"
        Me.LCCenaSDph3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDph3.Size = New System.Drawing.Size(92, 26)
        Me.LCCenaSDph3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDph3.TextVisible = False
        '
        'LCCenaSDph4
        '
        Me.LCCenaSDph4.Control = Me.BCalcEditCenaSDph4
        Me.LCCenaSDph4.CustomizationFormText = "LayoutControlItem8"
        Me.LCCenaSDph4.Location = New System.Drawing.Point(287, 260)
        Me.LCCenaSDph4.Name = "LCCenaSDph4"
        Me.LCCenaSDph4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDph4.Size = New System.Drawing.Size(92, 26)
        Me.LCCenaSDph4.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDph4.TextVisible = False
        '
        'LCCenaSDph5
        '
        Me.LCCenaSDph5.Control = Me.BCalcEditCenaSDph5
        Me.LCCenaSDph5.CustomizationFormText = "LayoutControlItem10"
        Me.LCCenaSDph5.Location = New System.Drawing.Point(287, 286)
        Me.LCCenaSDph5.Name = "LCCenaSDph5"
        Me.LCCenaSDph5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDph5.Size = New System.Drawing.Size(92, 26)
        Me.LCCenaSDph5.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDph5.TextVisible = False
        '
        'LCPlatnostCeny2
        '
        Me.LCPlatnostCeny2.Control = Me.BDateEditPlatnostCeny2
        Me.LCPlatnostCeny2.CustomizationFormText = "LayoutControlItem20"
        Me.LCPlatnostCeny2.Location = New System.Drawing.Point(379, 208)
        Me.LCPlatnostCeny2.Name = "LCPlatnostCeny2"
        Me.LCPlatnostCeny2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPlatnostCeny2.Size = New System.Drawing.Size(114, 26)
        Me.LCPlatnostCeny2.Text = "LayoutControlItem20"
        Me.LCPlatnostCeny2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPlatnostCeny2.TextVisible = False
        '
        'LCPlatnostCeny3
        '
        Me.LCPlatnostCeny3.Control = Me.BDateEditPlatnostCeny3
        Me.LCPlatnostCeny3.CustomizationFormText = "LayoutControlItem20"
        Me.LCPlatnostCeny3.Location = New System.Drawing.Point(379, 234)
        Me.LCPlatnostCeny3.Name = "LCPlatnostCeny3"
        Me.LCPlatnostCeny3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPlatnostCeny3.Size = New System.Drawing.Size(114, 26)
        Me.LCPlatnostCeny3.Text = "LayoutControlItem20"
        Me.LCPlatnostCeny3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPlatnostCeny3.TextVisible = False
        '
        'LCPlatnostCeny4
        '
        Me.LCPlatnostCeny4.Control = Me.BDateEditPlatnostCeny4
        Me.LCPlatnostCeny4.CustomizationFormText = "LayoutControlItem20"
        Me.LCPlatnostCeny4.Location = New System.Drawing.Point(379, 260)
        Me.LCPlatnostCeny4.Name = "LCPlatnostCeny4"
        Me.LCPlatnostCeny4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPlatnostCeny4.Size = New System.Drawing.Size(114, 26)
        Me.LCPlatnostCeny4.Text = "LayoutControlItem20"
        Me.LCPlatnostCeny4.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPlatnostCeny4.TextVisible = False
        '
        'LCPlatnostCeny5
        '
        Me.LCPlatnostCeny5.Control = Me.BDateEditPlatnostCeny5
        Me.LCPlatnostCeny5.CustomizationFormText = "LayoutControlItem20"
        Me.LCPlatnostCeny5.Location = New System.Drawing.Point(379, 286)
        Me.LCPlatnostCeny5.Name = "LCPlatnostCeny5"
        Me.LCPlatnostCeny5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPlatnostCeny5.Size = New System.Drawing.Size(114, 26)
        Me.LCPlatnostCeny5.Text = "LayoutControlItem20"
        Me.LCPlatnostCeny5.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPlatnostCeny5.TextVisible = False
        '
        'LCCenaBezDphS2
        '
        Me.LCCenaBezDphS2.Control = Me.BCalcEditCenaBezDph2S
        Me.LCCenaBezDphS2.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaBezDphS2.Location = New System.Drawing.Point(493, 208)
        Me.LCCenaBezDphS2.Name = "LCCenaBezDphS2"
        Me.LCCenaBezDphS2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDphS2.Size = New System.Drawing.Size(94, 26)
        Me.LCCenaBezDphS2.Text = "LayoutControlItem2"
        Me.LCCenaBezDphS2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDphS2.TextVisible = False
        '
        'LCCenaBezDphS3
        '
        Me.LCCenaBezDphS3.Control = Me.BCalcEditCenaBezDph3S
        Me.LCCenaBezDphS3.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaBezDphS3.Location = New System.Drawing.Point(493, 234)
        Me.LCCenaBezDphS3.Name = "LCCenaBezDphS3"
        Me.LCCenaBezDphS3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDphS3.Size = New System.Drawing.Size(94, 26)
        Me.LCCenaBezDphS3.Text = "LayoutControlItem2"
        Me.LCCenaBezDphS3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDphS3.TextVisible = False
        '
        'LCCenaBezDphS4
        '
        Me.LCCenaBezDphS4.Control = Me.BCalcEditCenaBezDph4S
        Me.LCCenaBezDphS4.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaBezDphS4.Location = New System.Drawing.Point(493, 260)
        Me.LCCenaBezDphS4.Name = "LCCenaBezDphS4"
        Me.LCCenaBezDphS4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDphS4.Size = New System.Drawing.Size(94, 26)
        Me.LCCenaBezDphS4.Text = "LayoutControlItem2"
        Me.LCCenaBezDphS4.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDphS4.TextVisible = False
        '
        'LCCenaBezDphS5
        '
        Me.LCCenaBezDphS5.Control = Me.BCalcEditCenaBezDph5S
        Me.LCCenaBezDphS5.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaBezDphS5.Location = New System.Drawing.Point(493, 286)
        Me.LCCenaBezDphS5.Name = "LCCenaBezDphS5"
        Me.LCCenaBezDphS5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDphS5.Size = New System.Drawing.Size(94, 26)
        Me.LCCenaBezDphS5.Text = "LayoutControlItem2"
        Me.LCCenaBezDphS5.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDphS5.TextVisible = False
        '
        'LCCenaSDphS2
        '
        Me.LCCenaSDphS2.Control = Me.BCalcEditCenaSDph2S
        Me.LCCenaSDphS2.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaSDphS2.Location = New System.Drawing.Point(587, 208)
        Me.LCCenaSDphS2.Name = "LCCenaSDphS2"
        Me.LCCenaSDphS2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDphS2.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaSDphS2.Text = "LayoutControlItem2"
        Me.LCCenaSDphS2.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDphS2.TextVisible = False
        '
        'LCCenaSDphS3
        '
        Me.LCCenaSDphS3.Control = Me.BCalcEditCenaSDph3S
        Me.LCCenaSDphS3.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaSDphS3.Location = New System.Drawing.Point(587, 234)
        Me.LCCenaSDphS3.Name = "LCCenaSDphS3"
        Me.LCCenaSDphS3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDphS3.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaSDphS3.Text = "LayoutControlItem2"
        Me.LCCenaSDphS3.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDphS3.TextVisible = False
        '
        'LCCenaSDphS4
        '
        Me.LCCenaSDphS4.Control = Me.BCalcEditCenaSDph4S
        Me.LCCenaSDphS4.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaSDphS4.Location = New System.Drawing.Point(587, 260)
        Me.LCCenaSDphS4.Name = "LCCenaSDphS4"
        Me.LCCenaSDphS4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDphS4.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaSDphS4.Text = "LayoutControlItem2"
        Me.LCCenaSDphS4.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDphS4.TextVisible = False
        '
        'LCCenaSDphS5
        '
        Me.LCCenaSDphS5.Control = Me.BCalcEditCenaSDph5S
        Me.LCCenaSDphS5.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaSDphS5.Location = New System.Drawing.Point(587, 286)
        Me.LCCenaSDphS5.Name = "LCCenaSDphS5"
        Me.LCCenaSDphS5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDphS5.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaSDphS5.Text = "LayoutControlItem2"
        Me.LCCenaSDphS5.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDphS5.TextVisible = False
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.CustomizationFormText = "Cena 6"
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(0, 312)
        Me.SimpleLabelItem7.MaxSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem7.MinSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 3)
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(52, 26)
        Me.SimpleLabelItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem7.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 1, 0)
        Me.SimpleLabelItem7.Text = "Cena6"
        Me.SimpleLabelItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(31, 13)
        '
        'SimpleLabelItem13
        '
        Me.SimpleLabelItem13.AllowHotTrack = False
        Me.SimpleLabelItem13.CustomizationFormText = "Cena 6"
        Me.SimpleLabelItem13.Location = New System.Drawing.Point(0, 338)
        Me.SimpleLabelItem13.MaxSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem13.MinSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem13.Name = "SimpleLabelItem13"
        Me.SimpleLabelItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 3)
        Me.SimpleLabelItem13.Size = New System.Drawing.Size(52, 26)
        Me.SimpleLabelItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 1, 0)
        Me.SimpleLabelItem13.Text = "Cena7"
        Me.SimpleLabelItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem13.TextSize = New System.Drawing.Size(31, 13)
        '
        'SimpleLabelItem14
        '
        Me.SimpleLabelItem14.AllowHotTrack = False
        Me.SimpleLabelItem14.CustomizationFormText = "Cena 6"
        Me.SimpleLabelItem14.Location = New System.Drawing.Point(0, 364)
        Me.SimpleLabelItem14.MaxSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem14.MinSize = New System.Drawing.Size(52, 18)
        Me.SimpleLabelItem14.Name = "SimpleLabelItem14"
        Me.SimpleLabelItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 1, 3)
        Me.SimpleLabelItem14.Size = New System.Drawing.Size(52, 26)
        Me.SimpleLabelItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 1, 0)
        Me.SimpleLabelItem14.Text = "Cena8"
        Me.SimpleLabelItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.SimpleLabelItem14.TextSize = New System.Drawing.Size(31, 13)
        '
        'LCPrirRealna6
        '
        Me.LCPrirRealna6.Control = Me.BLabelPrirRealna6
        Me.LCPrirRealna6.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LCPrirRealna6.CustomizationFormText = "LayoutControlItem58"
        Me.LCPrirRealna6.Location = New System.Drawing.Point(52, 312)
        Me.LCPrirRealna6.MaxSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna6.MinSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna6.Name = "LCPrirRealna6"
        Me.LCPrirRealna6.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LCPrirRealna6.Size = New System.Drawing.Size(40, 26)
        Me.LCPrirRealna6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirRealna6.Text = "LayoutControlItem58"
        Me.LCPrirRealna6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPrirRealna6.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirRealna6.TextToControlDistance = 0
        Me.LCPrirRealna6.TextVisible = False
        '
        'LCPrirRealna7
        '
        Me.LCPrirRealna7.Control = Me.BLabelPrirRealna7
        Me.LCPrirRealna7.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LCPrirRealna7.CustomizationFormText = "LayoutControlItem58"
        Me.LCPrirRealna7.Location = New System.Drawing.Point(52, 338)
        Me.LCPrirRealna7.MaxSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna7.MinSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna7.Name = "LCPrirRealna7"
        Me.LCPrirRealna7.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LCPrirRealna7.Size = New System.Drawing.Size(40, 26)
        Me.LCPrirRealna7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirRealna7.Text = "LayoutControlItem58"
        Me.LCPrirRealna7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPrirRealna7.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirRealna7.TextToControlDistance = 0
        Me.LCPrirRealna7.TextVisible = False
        '
        'LCPrirRealna8
        '
        Me.LCPrirRealna8.Control = Me.BLabelPrirRealna8
        Me.LCPrirRealna8.ControlAlignment = System.Drawing.ContentAlignment.TopRight
        Me.LCPrirRealna8.CustomizationFormText = "LayoutControlItem58"
        Me.LCPrirRealna8.Location = New System.Drawing.Point(52, 364)
        Me.LCPrirRealna8.MaxSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna8.MinSize = New System.Drawing.Size(40, 18)
        Me.LCPrirRealna8.Name = "LCPrirRealna8"
        Me.LCPrirRealna8.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LCPrirRealna8.Size = New System.Drawing.Size(40, 26)
        Me.LCPrirRealna8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirRealna8.Text = "LayoutControlItem58"
        Me.LCPrirRealna8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LCPrirRealna8.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirRealna8.TextToControlDistance = 0
        Me.LCPrirRealna8.TextVisible = False
        '
        'LCPresunCenu7
        '
        Me.LCPresunCenu7.Control = Me.BCheckButtonPresunCenu7
        Me.LCPresunCenu7.CustomizationFormText = "LayoutControlItem57"
        Me.LCPresunCenu7.Location = New System.Drawing.Point(92, 338)
        Me.LCPresunCenu7.MaxSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu7.MinSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu7.Name = "LCPresunCenu7"
        Me.LCPresunCenu7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPresunCenu7.Size = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPresunCenu7.Text = "LayoutControlItem57"
        Me.LCPresunCenu7.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPresunCenu7.TextVisible = False
        '
        'LCPresunCenu6
        '
        Me.LCPresunCenu6.Control = Me.BCheckButtonPresunCenu6
        Me.LCPresunCenu6.CustomizationFormText = "LayoutControlItem57"
        Me.LCPresunCenu6.Location = New System.Drawing.Point(92, 312)
        Me.LCPresunCenu6.MaxSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu6.MinSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu6.Name = "LCPresunCenu6"
        Me.LCPresunCenu6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPresunCenu6.Size = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPresunCenu6.Text = "LayoutControlItem57"
        Me.LCPresunCenu6.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPresunCenu6.TextVisible = False
        '
        'LCPresunCenu8
        '
        Me.LCPresunCenu8.Control = Me.BCheckButtonPresunCenu8
        Me.LCPresunCenu8.CustomizationFormText = "LayoutControlItem57"
        Me.LCPresunCenu8.Location = New System.Drawing.Point(92, 364)
        Me.LCPresunCenu8.MaxSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu8.MinSize = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu8.Name = "LCPresunCenu8"
        Me.LCPresunCenu8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPresunCenu8.Size = New System.Drawing.Size(39, 26)
        Me.LCPresunCenu8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPresunCenu8.Text = "LayoutControlItem57"
        Me.LCPresunCenu8.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPresunCenu8.TextVisible = False
        '
        'LCPrirazka6
        '
        Me.LCPrirazka6.Control = Me.BCalcEditPrirazka6
        Me.LCPrirazka6.CustomizationFormText = "LayoutControlItem3"
        Me.LCPrirazka6.Location = New System.Drawing.Point(131, 312)
        Me.LCPrirazka6.MaxSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka6.MinSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka6.Name = "LCPrirazka6"
        Me.LCPrirazka6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrirazka6.Size = New System.Drawing.Size(65, 26)
        Me.LCPrirazka6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirazka6.Text = "LayoutControlItem3"
        Me.LCPrirazka6.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirazka6.TextVisible = False
        '
        'LCPrirazka7
        '
        Me.LCPrirazka7.Control = Me.BCalcEditPrirazka7
        Me.LCPrirazka7.CustomizationFormText = "LayoutControlItem3"
        Me.LCPrirazka7.Location = New System.Drawing.Point(131, 338)
        Me.LCPrirazka7.MaxSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka7.MinSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka7.Name = "LCPrirazka7"
        Me.LCPrirazka7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrirazka7.Size = New System.Drawing.Size(65, 26)
        Me.LCPrirazka7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirazka7.Text = "LayoutControlItem3"
        Me.LCPrirazka7.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirazka7.TextVisible = False
        '
        'LCPrirazka8
        '
        Me.LCPrirazka8.Control = Me.BCalcEditPrirazka8
        Me.LCPrirazka8.CustomizationFormText = "LayoutControlItem3"
        Me.LCPrirazka8.Location = New System.Drawing.Point(131, 364)
        Me.LCPrirazka8.MaxSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka8.MinSize = New System.Drawing.Size(65, 24)
        Me.LCPrirazka8.Name = "LCPrirazka8"
        Me.LCPrirazka8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPrirazka8.Size = New System.Drawing.Size(65, 26)
        Me.LCPrirazka8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LCPrirazka8.Text = "LayoutControlItem3"
        Me.LCPrirazka8.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPrirazka8.TextVisible = False
        '
        'LCCenaBezDph6
        '
        Me.LCCenaBezDph6.Control = Me.BCalcEditCenaBezDph6
        Me.LCCenaBezDph6.CustomizationFormText = "LayoutControlItem11"
        Me.LCCenaBezDph6.Location = New System.Drawing.Point(196, 312)
        Me.LCCenaBezDph6.Name = "LCCenaBezDph6"
        Me.LCCenaBezDph6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDph6.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaBezDph6.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDph6.TextVisible = False
        '
        'LCCenaBezDph7
        '
        Me.LCCenaBezDph7.Control = Me.BCalcEditCenaBezDph7
        Me.LCCenaBezDph7.CustomizationFormText = "LayoutControlItem11"
        Me.LCCenaBezDph7.Location = New System.Drawing.Point(196, 338)
        Me.LCCenaBezDph7.Name = "LCCenaBezDph7"
        Me.LCCenaBezDph7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDph7.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaBezDph7.Text = "LayoutControlItem11"
        Me.LCCenaBezDph7.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDph7.TextVisible = False
        '
        'LCCenaBezDph8
        '
        Me.LCCenaBezDph8.Control = Me.BCalcEditCenaBezDph8
        Me.LCCenaBezDph8.CustomizationFormText = "LayoutControlItem11"
        Me.LCCenaBezDph8.Location = New System.Drawing.Point(196, 364)
        Me.LCCenaBezDph8.Name = "LCCenaBezDph8"
        Me.LCCenaBezDph8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDph8.Size = New System.Drawing.Size(91, 26)
        Me.LCCenaBezDph8.Text = "LayoutControlItem11"
        Me.LCCenaBezDph8.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDph8.TextVisible = False
        '
        'LCCenaSDph6
        '
        Me.LCCenaSDph6.Control = Me.BCalcEditCenaSDph6
        Me.LCCenaSDph6.CustomizationFormText = "LayoutControlItem12"
        Me.LCCenaSDph6.Location = New System.Drawing.Point(287, 312)
        Me.LCCenaSDph6.Name = "LCCenaSDph6"
        Me.LCCenaSDph6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDph6.Size = New System.Drawing.Size(92, 26)
        Me.LCCenaSDph6.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDph6.TextVisible = False
        '
        'LCCenaSDph7
        '
        Me.LCCenaSDph7.Control = Me.BCalcEditCenaSDph7
        Me.LCCenaSDph7.CustomizationFormText = "LayoutControlItem11"
        Me.LCCenaSDph7.Location = New System.Drawing.Point(287, 338)
        Me.LCCenaSDph7.Name = "LCCenaSDph7"
        Me.LCCenaSDph7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDph7.Size = New System.Drawing.Size(92, 26)
        Me.LCCenaSDph7.Text = "LayoutControlItem11"
        Me.LCCenaSDph7.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDph7.TextVisible = False
        '
        'LCCenaSDph8
        '
        Me.LCCenaSDph8.Control = Me.BCalcEditCenaSDph8
        Me.LCCenaSDph8.CustomizationFormText = "LayoutControlItem11"
        Me.LCCenaSDph8.Location = New System.Drawing.Point(287, 364)
        Me.LCCenaSDph8.Name = "LCCenaSDph8"
        Me.LCCenaSDph8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaSDph8.Size = New System.Drawing.Size(92, 26)
        Me.LCCenaSDph8.Text = "LayoutControlItem11"
        Me.LCCenaSDph8.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaSDph8.TextVisible = False
        '
        'LCPlatnostCeny6
        '
        Me.LCPlatnostCeny6.Control = Me.BDateEditPlatnostCeny6
        Me.LCPlatnostCeny6.CustomizationFormText = "LayoutControlItem20"
        Me.LCPlatnostCeny6.Location = New System.Drawing.Point(379, 312)
        Me.LCPlatnostCeny6.Name = "LCPlatnostCeny6"
        Me.LCPlatnostCeny6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPlatnostCeny6.Size = New System.Drawing.Size(114, 26)
        Me.LCPlatnostCeny6.Text = "LayoutControlItem20"
        Me.LCPlatnostCeny6.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPlatnostCeny6.TextVisible = False
        '
        'LCPlatnostCeny7
        '
        Me.LCPlatnostCeny7.Control = Me.BDateEditPlatnostCeny7
        Me.LCPlatnostCeny7.CustomizationFormText = "LayoutControlItem20"
        Me.LCPlatnostCeny7.Location = New System.Drawing.Point(379, 338)
        Me.LCPlatnostCeny7.Name = "LCPlatnostCeny7"
        Me.LCPlatnostCeny7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPlatnostCeny7.Size = New System.Drawing.Size(114, 26)
        Me.LCPlatnostCeny7.Text = "LayoutControlItem20"
        Me.LCPlatnostCeny7.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPlatnostCeny7.TextVisible = False
        '
        'LCPlatnostCeny8
        '
        Me.LCPlatnostCeny8.Control = Me.BDateEditPlatnostCeny8
        Me.LCPlatnostCeny8.CustomizationFormText = "LayoutControlItem20"
        Me.LCPlatnostCeny8.Location = New System.Drawing.Point(379, 364)
        Me.LCPlatnostCeny8.Name = "LCPlatnostCeny8"
        Me.LCPlatnostCeny8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCPlatnostCeny8.Size = New System.Drawing.Size(114, 26)
        Me.LCPlatnostCeny8.Text = "LayoutControlItem20"
        Me.LCPlatnostCeny8.TextSize = New System.Drawing.Size(0, 0)
        Me.LCPlatnostCeny8.TextVisible = False
        '
        'LCCenaBezDphS6
        '
        Me.LCCenaBezDphS6.Control = Me.BCalcEditCenaBezDph6S
        Me.LCCenaBezDphS6.CustomizationFormText = "LayoutControlItem2"
        Me.LCCenaBezDphS6.Location = New System.Drawing.Point(493, 312)
        Me.LCCenaBezDphS6.Name = "LCCenaBezDphS6"
        Me.LCCenaBezDphS6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDphS6.Size = New System.Drawing.Size(94, 26)
        Me.LCCenaBezDphS6.Text = "LayoutControlItem2"
        Me.LCCenaBezDphS6.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDphS6.TextVisible = False
        '
        'LCCenaBezDphS7
        '
        Me.LCCenaBezDphS7.Control = Me.BCalcEditCenaBezDph7S
        Me.LCCenaBezDphS7.CustomizationFormText = "LayoutControlItem11"
        Me.LCCenaBezDphS7.Location = New System.Drawing.Point(493, 338)
        Me.LCCenaBezDphS7.Name = "LCCenaBezDphS7"
        Me.LCCenaBezDphS7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LCCenaBezDphS7.Size = New System.Drawing.Size(94, 26)
        Me.LCCenaBezDphS7.Text = "LayoutControlItem11"
        Me.LCCenaBezDphS7.TextSize = New System.Drawing.Size(0, 0)
        Me.LCCenaBezDphS7.TextVisible = False
        '
        'LCCenaBezDphS8
        '
        Me.LCCenaBezDphS8.Control = Me.BCalcEditCenaBezDph8S
        Me.LCCenaBezDphS8.CustomizationFormText = "LayoutControlItem11"
    End Sub 'InitializeComponentPart6

End Class
End Namespace
