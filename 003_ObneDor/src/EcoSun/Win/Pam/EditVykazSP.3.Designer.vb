Namespace EcoSun.Win.Pam
Partial Public Class EditVykazSP
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.BLCVZznec_IP.Control = Me.BTextEditVZ_ZnecIP
        Me.BLCVZznec_IP.Location = New System.Drawing.Point(196, 137)
        Me.BLCVZznec_IP.Name = "BLCVZznec_IP"
        Me.BLCVZznec_IP.Size = New System.Drawing.Size(97, 59)
        Me.BLCVZznec_IP.Text = "Vym. základ pre IP zamestnanec"
        Me.BLCVZznec_IP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCVZznec_IP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZznec_IP.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZznec_IP.TextToControlDistance = 5
        Me.BLCVZznec_PvN.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZznec_PvN.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZznec_PvN.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZznec_PvN.Control = Me.BTextEditVZ_ZnecPvN
        Me.BLCVZznec_PvN.Location = New System.Drawing.Point(293, 137)
        Me.BLCVZznec_PvN.Name = "BLCVZznec_PvN"
        Me.BLCVZznec_PvN.Size = New System.Drawing.Size(106, 59)
        Me.BLCVZznec_PvN.Text = "Vym. základ pre PvN zamestnanec"
        Me.BLCVZznec_PvN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCVZznec_PvN.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZznec_PvN.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZznec_PvN.TextToControlDistance = 5
        Me.BLCPoistneZtel_NP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZtel_NP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZtel_NP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZtel_NP.Control = Me.BTextEditPoistneZtelNP
        Me.BLCPoistneZtel_NP.CustomizationFormText = "Vym. základ pre NP zamestnávateľ"
        Me.BLCPoistneZtel_NP.Location = New System.Drawing.Point(0, 206)
        Me.BLCPoistneZtel_NP.Name = "BLCPoistneZtel_NP"
        Me.BLCPoistneZtel_NP.Size = New System.Drawing.Size(101, 49)
        Me.BLCPoistneZtel_NP.Text = "NP zamestnávateľ"
        Me.BLCPoistneZtel_NP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZtel_NP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZtel_NP.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZtel_NP.TextToControlDistance = 5
        Me.BLCPoistneZtel_SP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZtel_SP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZtel_SP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZtel_SP.Control = Me.BTextEditPoistneZtelSP
        Me.BLCPoistneZtel_SP.CustomizationFormText = "Vym. základ pre SP zamestnávateľ"
        Me.BLCPoistneZtel_SP.Location = New System.Drawing.Point(101, 206)
        Me.BLCPoistneZtel_SP.Name = "BLCPoistneZtel_SP"
        Me.BLCPoistneZtel_SP.Size = New System.Drawing.Size(95, 49)
        Me.BLCPoistneZtel_SP.Text = "SP zamestnávateľ"
        Me.BLCPoistneZtel_SP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZtel_SP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZtel_SP.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZtel_SP.TextToControlDistance = 5
        Me.BLCPoistneZtel_IP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZtel_IP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZtel_IP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZtel_IP.Control = Me.BTextEditPoistneZtelIP
        Me.BLCPoistneZtel_IP.CustomizationFormText = "Vym. základ pre IP zamestnávateľ"
        Me.BLCPoistneZtel_IP.Location = New System.Drawing.Point(196, 206)
        Me.BLCPoistneZtel_IP.Name = "BLCPoistneZtel_IP"
        Me.BLCPoistneZtel_IP.Size = New System.Drawing.Size(97, 49)
        Me.BLCPoistneZtel_IP.Text = "IP zamestnávateľ"
        Me.BLCPoistneZtel_IP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZtel_IP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZtel_IP.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZtel_IP.TextToControlDistance = 5
        Me.BLCPoistneZtel_RFS.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZtel_RFS.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZtel_RFS.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZtel_RFS.Control = Me.BTextEditPoistneZtelRFS
        Me.BLCPoistneZtel_RFS.CustomizationFormText = "Vym. základ pre RFS zamestnávateľ"
        Me.BLCPoistneZtel_RFS.Location = New System.Drawing.Point(615, 206)
        Me.BLCPoistneZtel_RFS.Name = "BLCPoistneZtel_RFS"
        Me.BLCPoistneZtel_RFS.Size = New System.Drawing.Size(105, 49)
        Me.BLCPoistneZtel_RFS.Text = "RFS zamestnávateľ"
        Me.BLCPoistneZtel_RFS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZtel_RFS.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZtel_RFS.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZtel_RFS.TextToControlDistance = 5
        Me.BLCPoistneZtel_GP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZtel_GP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZtel_GP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZtel_GP.Control = Me.BTextEditPoistneZtelGP
        Me.BLCPoistneZtel_GP.CustomizationFormText = "Vym. základ pre GP zamestnávateľ"
        Me.BLCPoistneZtel_GP.Location = New System.Drawing.Point(513, 206)
        Me.BLCPoistneZtel_GP.Name = "BLCPoistneZtel_GP"
        Me.BLCPoistneZtel_GP.Size = New System.Drawing.Size(102, 49)
        Me.BLCPoistneZtel_GP.Text = "GP zamestnávateľ"
        Me.BLCPoistneZtel_GP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZtel_GP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZtel_GP.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZtel_GP.TextToControlDistance = 5
        Me.BLCPoistneZtel_PvN.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZtel_PvN.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZtel_PvN.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZtel_PvN.Control = Me.BTextEditPoistneZtelPvN
        Me.BLCPoistneZtel_PvN.CustomizationFormText = "Vym. základ pre PvN zamestnávateľ"
        Me.BLCPoistneZtel_PvN.Location = New System.Drawing.Point(293, 206)
        Me.BLCPoistneZtel_PvN.Name = "BLCPoistneZtel_PvN"
        Me.BLCPoistneZtel_PvN.Size = New System.Drawing.Size(105, 49)
        Me.BLCPoistneZtel_PvN.Text = "PvN zamestnávateľ"
        Me.BLCPoistneZtel_PvN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZtel_PvN.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZtel_PvN.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZtel_PvN.TextToControlDistance = 5
        Me.BLCPoistneZtel_UP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZtel_UP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZtel_UP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZtel_UP.Control = Me.BTextEditPoistneZtelUP
        Me.BLCPoistneZtel_UP.CustomizationFormText = "Vym. základ pre UP zamestnávateľ"
        Me.BLCPoistneZtel_UP.Location = New System.Drawing.Point(398, 206)
        Me.BLCPoistneZtel_UP.Name = "BLCPoistneZtel_UP"
        Me.BLCPoistneZtel_UP.Size = New System.Drawing.Size(115, 49)
        Me.BLCPoistneZtel_UP.Text = "UP zamestnávateľ"
        Me.BLCPoistneZtel_UP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZtel_UP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZtel_UP.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZtel_UP.TextToControlDistance = 5
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(513, 255)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(102, 49)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCPoistneZnec_NP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZnec_NP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZnec_NP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZnec_NP.Control = Me.BTextEditPoistneZnecNP
        Me.BLCPoistneZnec_NP.CustomizationFormText = "BLayoutControlItem12"
        Me.BLCPoistneZnec_NP.Location = New System.Drawing.Point(0, 255)
        Me.BLCPoistneZnec_NP.Name = "BLCPoistneZnec_NP"
        Me.BLCPoistneZnec_NP.Size = New System.Drawing.Size(101, 49)
        Me.BLCPoistneZnec_NP.Text = "NP zamestnanec"
        Me.BLCPoistneZnec_NP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZnec_NP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZnec_NP.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZnec_NP.TextToControlDistance = 5
        Me.BLCPoistneZnec_SP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZnec_SP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZnec_SP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZnec_SP.Control = Me.BTextEditPoistneZnecSP
        Me.BLCPoistneZnec_SP.CustomizationFormText = "BLayoutControlItem13"
        Me.BLCPoistneZnec_SP.Location = New System.Drawing.Point(101, 255)
        Me.BLCPoistneZnec_SP.Name = "BLCPoistneZnec_SP"
        Me.BLCPoistneZnec_SP.Size = New System.Drawing.Size(95, 49)
        Me.BLCPoistneZnec_SP.Text = "SP zamestnanec"
        Me.BLCPoistneZnec_SP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZnec_SP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZnec_SP.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZnec_SP.TextToControlDistance = 5
        Me.BLCPoistneZnec_IP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZnec_IP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZnec_IP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZnec_IP.Control = Me.BTextEditPoistneZnecIP
        Me.BLCPoistneZnec_IP.CustomizationFormText = "BLayoutControlItem14"
        Me.BLCPoistneZnec_IP.Location = New System.Drawing.Point(196, 255)
        Me.BLCPoistneZnec_IP.Name = "BLCPoistneZnec_IP"
        Me.BLCPoistneZnec_IP.Size = New System.Drawing.Size(97, 49)
        Me.BLCPoistneZnec_IP.Text = "IP zamestnanec"
        Me.BLCPoistneZnec_IP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZnec_IP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZnec_IP.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZnec_IP.TextToControlDistance = 5
        Me.BLCPoistneZnec_PvN.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPoistneZnec_PvN.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCPoistneZnec_PvN.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPoistneZnec_PvN.Control = Me.BTextEditPoistneZnecPvN
        Me.BLCPoistneZnec_PvN.CustomizationFormText = "BLayoutControlItem15"
        Me.BLCPoistneZnec_PvN.Location = New System.Drawing.Point(293, 255)
        Me.BLCPoistneZnec_PvN.Name = "BLCPoistneZnec_PvN"
        Me.BLCPoistneZnec_PvN.Size = New System.Drawing.Size(105, 49)
        Me.BLCPoistneZnec_PvN.Text = "PvN zamestnanec"
        Me.BLCPoistneZnec_PvN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCPoistneZnec_PvN.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPoistneZnec_PvN.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCPoistneZnec_PvN.TextToControlDistance = 5
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(217, 304)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(77, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 196)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(720, 10)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 68)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(720, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCVylucenDobaOD.Control = Me.BDateEditVylucDobaOD
        Me.BLCVylucenDobaOD.Location = New System.Drawing.Point(398, 304)
        Me.BLCVylucenDobaOD.Name = "BLCVylucenDobaOD"
        Me.BLCVylucenDobaOD.Size = New System.Drawing.Size(115, 49)
        Me.BLCVylucenDobaOD.Text = "Vylúčená doba OD"
        Me.BLCVylucenDobaOD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCVylucenDobaOD.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVylucenDobaOD.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCVylucenDobaOD.TextToControlDistance = 3
        Me.BLCVylucDobaDO.Control = Me.BDateEditVylucDobaDO
        Me.BLCVylucDobaDO.Location = New System.Drawing.Point(513, 304)
        Me.BLCVylucDobaDO.Name = "BLCVylucDobaDO"
        Me.BLCVylucDobaDO.Size = New System.Drawing.Size(102, 49)
        Me.BLCVylucDobaDO.Text = "Vylúčená doba DO"
        Me.BLCVylucDobaDO.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCVylucDobaDO.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVylucDobaDO.TextSize = New System.Drawing.Size(50, 20)
        Me.BLCVylucDobaDO.TextToControlDistance = 3
        Me.BLCTrva.Control = Me.BCheckEditTrva
        Me.BLCTrva.Location = New System.Drawing.Point(615, 304)
        Me.BLCTrva.Name = "BLCTrva"
        Me.BLCTrva.Size = New System.Drawing.Size(105, 49)
        Me.BLCTrva.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCTrva.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCTrva.TextToControlDistance = 0
        Me.BLCTrva.TextVisible = False
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 353)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(720, 14)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCMesiac.Control = Me.BTextEditMesiac
        Me.BLCMesiac.Location = New System.Drawing.Point(598, 24)
        Me.BLCMesiac.Name = "BLCMesiac"
        Me.BLCMesiac.Size = New System.Drawing.Size(56, 44)
        Me.BLCMesiac.Text = "Mesiac"
        Me.BLCMesiac.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCMesiac.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCMesiac.TextSize = New System.Drawing.Size(50, 17)
        Me.BLCMesiac.TextToControlDistance = 3
        Me.BLCRok.Control = Me.BTextEditRok
        Me.BLCRok.Location = New System.Drawing.Point(654, 24)
        Me.BLCRok.Name = "BLCRok"
        Me.BLCRok.Size = New System.Drawing.Size(56, 44)
        Me.BLCRok.Text = "Rok"
        Me.BLCRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCRok.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCRok.TextSize = New System.Drawing.Size(50, 17)
        Me.BLCRok.TextToControlDistance = 3
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(588, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 44)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.Control = Me.BTextEdit1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(109, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(169, 44)
        Me.BLayoutControlItem1.Text = "IČPV"
        Me.BLayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(278, 24)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(16, 44)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCVZznec_OSP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZznec_OSP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLCVZznec_OSP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZznec_OSP.Control = Me.BTextEditVZ_ZnecOSP
        Me.BLCVZznec_OSP.Location = New System.Drawing.Point(399, 137)
        Me.BLCVZznec_OSP.Name = "BLCVZznec_OSP"
        Me.BLCVZznec_OSP.Size = New System.Drawing.Size(115, 59)
        Me.BLCVZznec_OSP.Text = "Vym. základ pre OSP zamestnanec"
        Me.BLCVZznec_OSP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLCVZznec_OSP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZznec_OSP.TextSize = New System.Drawing.Size(33, 30)
        Me.BLCVZznec_OSP.TextToControlDistance = 5
        Me.BLayoutControlItem3.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControlItem3.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLayoutControlItem3.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLayoutControlItem3.Control = Me.BTextEditVZ_ZtelPFP
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(616, 137)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(104, 59)
        Me.BLayoutControlItem3.Text = "Vym. základ pre PFP zamestnávateľ"
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(33, 30)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        Me.BLayoutControlItem4.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControlItem4.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLayoutControlItem4.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLayoutControlItem4.ContentVertAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLayoutControlItem4.Control = Me.BTextEditPoistneZnecOSP
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(398, 255)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(115, 49)
        Me.BLayoutControlItem4.Text = "OSP - zamestnanec"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(33, 14)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        Me.BLayoutControlItem5.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControlItem5.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLayoutControlItem5.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLayoutControlItem5.ContentVertAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLayoutControlItem5.Control = Me.BTextEditPoistneZtelPFP
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(615, 255)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(105, 49)
        Me.BLayoutControlItem5.Text = "PFP - zamestnávateľ"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(33, 14)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        Me.BLCPoSkonceni.Control = Me.BCheckEditPoSkonceni
        Me.BLCPoSkonceni.Location = New System.Drawing.Point(0, 304)
        Me.BLCPoSkonceni.Name = "BLCPoSkonceni"
        Me.BLCPoSkonceni.Size = New System.Drawing.Size(84, 24)
        Me.BLCPoSkonceni.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCPoSkonceni.TextVisible = False
        Me.BLCNeplatneSkonceny.Control = Me.BCheckEditNeplatneSkonceny
        Me.BLCNeplatneSkonceny.Location = New System.Drawing.Point(84, 304)
        Me.BLCNeplatneSkonceny.Name = "BLCNeplatneSkonceny"
        Me.BLCNeplatneSkonceny.Size = New System.Drawing.Size(133, 24)
        Me.BLCNeplatneSkonceny.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCNeplatneSkonceny.TextVisible = False
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(217, 328)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(77, 25)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.Control = Me.BSearchLookUpEditXnoPracPomer
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(720, 24)
        Me.BLayoutControlItem2.Text = "Pracovný Pomer"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(78, 13)
        Me.BLayoutControlItem6.Control = Me.BTextEditPocetHodin
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 328)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(217, 25)
        Me.BLayoutControlItem6.Text = "Počet hodin"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(78, 13)
        Me.BTextEditRozsahPoistenia.EnterIndex = 0
        Me.BTextEditRozsahPoistenia.EnterStop = False
        Me.BTextEditRozsahPoistenia.HodnotaAutomatickyPamatat = False
        Me.BTextEditRozsahPoistenia.Location = New System.Drawing.Point(306, 341)
        Me.BTextEditRozsahPoistenia.MenuManager = Me.BarManagerEdit
        Me.BTextEditRozsahPoistenia.Name = "BTextEditRozsahPoistenia"
        Me.BTextEditRozsahPoistenia.NoUpAndDown = True
        Me.BTextEditRozsahPoistenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozsahPoistenia.Size = New System.Drawing.Size(100, 20)
        Me.BTextEditRozsahPoistenia.StyleController = Me.BLayoutControl1
        Me.BTextEditRozsahPoistenia.TabIndex = 34
        Me.BTextEditRozsahPoistenia.ToolTip = "Poradie poistenia:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1 - NP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 - SP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 - IP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4 - PvN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5 - ÚP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6 - GP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7 - RfS"
        Me.BLayoutControlItem7.Control = Me.BTextEditRozsahPoistenia
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(294, 304)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(104, 49)
        Me.BLayoutControlItem7.Text = "Rozsah poistenia"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(740, 455)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "EditVykazSP"
        Me.Text = "Poistné do SP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoPracPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZtelPFP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZnecOSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZtelPFP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZnecOSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNeplatneSkonceny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPoSkonceni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTrva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVylucDobaDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVylucDobaDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVylucDobaOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVylucDobaOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZnecPvN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZnecIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZnecSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZnecNP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZtelUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZtelPvN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZtelGP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZtelRFS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZtelIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZtelSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVZ_ZtelNP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypZamestnanca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocDniPargraf26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocDniStrajk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocKalDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRodneCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZtelNP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZtelSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZtelIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZtelRFS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZtelGP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZtelPvN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZtelUP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZnecNP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZnecSP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZnecIP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoistneZnecPvN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCRodneCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPocKalDni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPocDniStrajk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PocDniPar26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCTypZamestnanca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZztel_NP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZztel_SP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZztel_IP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZztel_RFS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZztel_GP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZztel_PvN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZztel_UP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZznec_NP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZznec_SP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZznec_IP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZznec_PvN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZtel_NP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZtel_SP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZtel_IP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZtel_RFS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZtel_GP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZtel_PvN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZtel_UP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZnec_NP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZnec_SP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZnec_IP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoistneZnec_PvN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVylucenDobaOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVylucDobaDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCTrva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCMesiac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCVZznec_OSP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCPoSkonceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCNeplatneSkonceny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRozsahPoistenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
