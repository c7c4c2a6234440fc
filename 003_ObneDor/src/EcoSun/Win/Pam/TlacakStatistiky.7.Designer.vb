Namespace EcoSun.Win.Pam
Partial Class TlacakStatistiky
    Inherits TlacakEcoSun

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart8()
		'
		'BCalcEditRiadok36
		'
		Me.BCalcEditRiadok36.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok36.TabIndex = 184
		Me.BCalcEditRiadok36.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem112
		'
		Me.BLayoutControlItem112.Control = Me.BCalcEditRiadok35
		Me.BLayoutControlItem112.Location = New System.Drawing.Point(463, 480)
		Me.BLayoutControlItem112.Name = "BLayoutControlItem112"
		Me.BLayoutControlItem112.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem112.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem112.Text = "35"
		Me.BLayoutControlItem112.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem112.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem112.TextToControlDistance = 5
		'
		'BCalcEditRiadok35
		'
		Me.BCalcEditRiadok35.EnterIndex = 0
		Me.BCalcEditRiadok35.EnterStop = False
		Me.BCalcEditRiadok35.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok35.Location = New System.Drawing.Point(499, 2274)
		Me.BCalcEditRiadok35.Name = "BCalcEditRiadok35"
		Me.BCalcEditRiadok35.NemenitDisabledColor = False
		Me.BCalcEditRiadok35.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok35.NezobrazovatNulu = False
		Me.BCalcEditRiadok35.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok35.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok35.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok35.TabIndex = 183
		Me.BCalcEditRiadok35.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem51
		'
		Me.BLayoutControlItem51.Control = Me.BLabel71
		Me.BLayoutControlItem51.Location = New System.Drawing.Point(0, 624)
		Me.BLayoutControlItem51.Name = "BLayoutControlItem51"
		Me.BLayoutControlItem51.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem51.Size = New System.Drawing.Size(150, 168)
		Me.BLayoutControlItem51.TextVisible = False
		'
		'BLabel71
		'
		Me.BLabel71.Location = New System.Drawing.Point(11, 2418)
		Me.BLabel71.Name = "BLabel71"
		Me.BLabel71.Size = New System.Drawing.Size(140, 164)
		Me.BLabel71.TabIndex = 122
		Me.BLabel71.Text = "v tom"
		Me.BLabel71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem58
		'
		Me.BLayoutControlItem58.Control = Me.BLabel78
		Me.BLayoutControlItem58.Location = New System.Drawing.Point(150, 768)
		Me.BLayoutControlItem58.Name = "BLayoutControlItem58"
		Me.BLayoutControlItem58.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem58.Size = New System.Drawing.Size(313, 24)
		Me.BLayoutControlItem58.TextVisible = False
		'
		'BLabel78
		'
		Me.BLabel78.Location = New System.Drawing.Point(161, 2562)
		Me.BLabel78.Name = "BLabel78"
		Me.BLabel78.Size = New System.Drawing.Size(303, 20)
		Me.BLabel78.TabIndex = 129
		Me.BLabel78.Text = "garančný a rezervný fond"
		Me.BLabel78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem59
		'
		Me.BLayoutControlItem59.Control = Me.BLabel79
		Me.BLayoutControlItem59.Location = New System.Drawing.Point(0, 792)
		Me.BLayoutControlItem59.Name = "BLayoutControlItem59"
		Me.BLayoutControlItem59.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem59.Size = New System.Drawing.Size(463, 24)
		Me.BLayoutControlItem59.TextVisible = False
		'
		'BLabel79
		'
		Me.BLabel79.Location = New System.Drawing.Point(11, 2586)
		Me.BLabel79.Name = "BLabel79"
		Me.BLabel79.Size = New System.Drawing.Size(453, 20)
		Me.BLabel79.TabIndex = 130
		Me.BLabel79.Text = "Nepovinné príspevky na zákonné poistenie platené zamestnávateľom za zamestnancov " &
	"(v EUR)"
		Me.BLabel79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem60
		'
		Me.BLayoutControlItem60.Control = Me.BLabel80
		Me.BLayoutControlItem60.Location = New System.Drawing.Point(0, 816)
		Me.BLayoutControlItem60.Name = "BLayoutControlItem60"
		Me.BLayoutControlItem60.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem60.Size = New System.Drawing.Size(463, 24)
		Me.BLayoutControlItem60.TextVisible = False
		'
		'BLabel80
		'
		Me.BLabel80.Location = New System.Drawing.Point(11, 2610)
		Me.BLabel80.Name = "BLabel80"
		Me.BLabel80.Size = New System.Drawing.Size(453, 20)
		Me.BLabel80.TabIndex = 131
		Me.BLabel80.Text = "z toho doplnkové dôchodkové poistenie"
		Me.BLabel80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem61
		'
		Me.BLayoutControlItem61.Control = Me.BLabel81
		Me.BLayoutControlItem61.Location = New System.Drawing.Point(0, 840)
		Me.BLayoutControlItem61.Name = "BLayoutControlItem61"
		Me.BLayoutControlItem61.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem61.Size = New System.Drawing.Size(463, 24)
		Me.BLayoutControlItem61.TextVisible = False
		'
		'BLabel81
		'
		Me.BLabel81.Location = New System.Drawing.Point(11, 2634)
		Me.BLabel81.Name = "BLabel81"
		Me.BLabel81.Size = New System.Drawing.Size(453, 20)
		Me.BLabel81.TabIndex = 132
		Me.BLabel81.Text = "Sociálne dávky spolu (v EUR)"
		Me.BLabel81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem63
		'
		Me.BLayoutControlItem63.Control = Me.BLabel83
		Me.BLayoutControlItem63.Location = New System.Drawing.Point(150, 864)
		Me.BLayoutControlItem63.Name = "BLayoutControlItem63"
		Me.BLayoutControlItem63.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem63.Size = New System.Drawing.Size(313, 24)
		Me.BLayoutControlItem63.TextVisible = False
		'
		'BLabel83
		'
		Me.BLabel83.Location = New System.Drawing.Point(161, 2658)
		Me.BLabel83.Name = "BLabel83"
		Me.BLabel83.Size = New System.Drawing.Size(303, 20)
		Me.BLabel83.TabIndex = 134
		Me.BLabel83.Text = "odstupné"
		Me.BLabel83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem64
		'
		Me.BLayoutControlItem64.Control = Me.BLabel84
		Me.BLayoutControlItem64.Location = New System.Drawing.Point(150, 888)
		Me.BLayoutControlItem64.Name = "BLayoutControlItem64"
		Me.BLayoutControlItem64.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem64.Size = New System.Drawing.Size(313, 24)
		Me.BLayoutControlItem64.TextVisible = False
		'
		'BLabel84
		'
		Me.BLabel84.Location = New System.Drawing.Point(161, 2682)
		Me.BLabel84.Name = "BLabel84"
		Me.BLabel84.Size = New System.Drawing.Size(303, 20)
		Me.BLabel84.TabIndex = 135
		Me.BLabel84.Text = "náhrada príjmu pri dočasnej pracovnej neschopnosti"
		Me.BLabel84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem65
		'
		Me.BLayoutControlItem65.Control = Me.BLabel85
		Me.BLayoutControlItem65.Location = New System.Drawing.Point(150, 912)
		Me.BLayoutControlItem65.Name = "BLayoutControlItem65"
		Me.BLayoutControlItem65.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem65.Size = New System.Drawing.Size(313, 24)
		Me.BLayoutControlItem65.TextVisible = False
		'
		'BLabel85
		'
		Me.BLabel85.Location = New System.Drawing.Point(161, 2706)
		Me.BLabel85.Name = "BLabel85"
		Me.BLabel85.Size = New System.Drawing.Size(303, 20)
		Me.BLabel85.TabIndex = 136
		Me.BLabel85.Text = "mzdové vyrovnanie za dobu nemoci"
		Me.BLabel85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem66
		'
		Me.BLayoutControlItem66.Control = Me.BLabel86
		Me.BLayoutControlItem66.Location = New System.Drawing.Point(150, 936)
		Me.BLayoutControlItem66.Name = "BLayoutControlItem66"
		Me.BLayoutControlItem66.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem66.Size = New System.Drawing.Size(313, 24)
		Me.BLayoutControlItem66.TextVisible = False
		'
		'BLabel86
		'
		Me.BLabel86.Location = New System.Drawing.Point(161, 2730)
		Me.BLabel86.Name = "BLabel86"
		Me.BLabel86.Size = New System.Drawing.Size(303, 20)
		Me.BLabel86.TabIndex = 137
		Me.BLabel86.Text = "príspevky na dôchodok a zdravotnú starostlivosť"
		Me.BLabel86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem67
		'
		Me.BLayoutControlItem67.Control = Me.BLabel87
		Me.BLayoutControlItem67.Location = New System.Drawing.Point(0, 960)
		Me.BLayoutControlItem67.Name = "BLayoutControlItem67"
		Me.BLayoutControlItem67.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem67.Size = New System.Drawing.Size(463, 24)
		Me.BLayoutControlItem67.TextVisible = False
		'
		'BLabel87
		'
		Me.BLabel87.Location = New System.Drawing.Point(11, 2754)
		Me.BLabel87.Name = "BLabel87"
		Me.BLabel87.Size = New System.Drawing.Size(453, 20)
		Me.BLabel87.TabIndex = 138
		Me.BLabel87.Text = "Príspevky na zákonné poistenie žiakov (učňov) v období odbornej výuky (v EUR)"
		Me.BLabel87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem68
		'
		Me.BLayoutControlItem68.Control = Me.BLabel88
		Me.BLayoutControlItem68.Location = New System.Drawing.Point(0, 984)
		Me.BLayoutControlItem68.Name = "BLayoutControlItem68"
		Me.BLayoutControlItem68.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem68.Size = New System.Drawing.Size(463, 24)
		Me.BLayoutControlItem68.TextVisible = False
		'
		'BLabel88
		'
		Me.BLabel88.Location = New System.Drawing.Point(11, 2778)
		Me.BLabel88.Name = "BLabel88"
		Me.BLabel88.Size = New System.Drawing.Size(453, 20)
		Me.BLabel88.TabIndex = 139
		Me.BLabel88.Text = "Sociálne výhody spolu (v EUR)"
		Me.BLabel88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem70
		'
		Me.BLayoutControlItem70.Control = Me.BLabel90
		Me.BLayoutControlItem70.Location = New System.Drawing.Point(153, 1008)
		Me.BLayoutControlItem70.Name = "BLayoutControlItem70"
		Me.BLayoutControlItem70.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem70.Size = New System.Drawing.Size(310, 24)
		Me.BLayoutControlItem70.TextVisible = False
		'
		'BLabel90
		'
		Me.BLabel90.Location = New System.Drawing.Point(164, 2802)
		Me.BLabel90.Name = "BLabel90"
		Me.BLabel90.Size = New System.Drawing.Size(300, 20)
		Me.BLabel90.TabIndex = 141
		Me.BLabel90.Text = "príspevky na stravovanie"
		Me.BLabel90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem71
		'
		Me.BLayoutControlItem71.Control = Me.BLabel91
		Me.BLayoutControlItem71.Location = New System.Drawing.Point(153, 1032)
		Me.BLayoutControlItem71.Name = "BLayoutControlItem71"
		Me.BLayoutControlItem71.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem71.Size = New System.Drawing.Size(310, 24)
		Me.BLayoutControlItem71.TextVisible = False
		'
		'BLabel91
		'
		Me.BLabel91.Location = New System.Drawing.Point(164, 2826)
		Me.BLabel91.Name = "BLabel91"
		Me.BLabel91.Size = New System.Drawing.Size(300, 20)
		Me.BLabel91.TabIndex = 142
		Me.BLabel91.Text = "jubilejné odmeny"
		Me.BLabel91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem62
		'
		Me.BLayoutControlItem62.Control = Me.BLabel82
		Me.BLayoutControlItem62.Location = New System.Drawing.Point(0, 864)
		Me.BLayoutControlItem62.Name = "BLayoutControlItem62"
		Me.BLayoutControlItem62.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem62.Size = New System.Drawing.Size(150, 96)
		Me.BLayoutControlItem62.TextVisible = False
		'
		'BLabel82
		'
		Me.BLabel82.Location = New System.Drawing.Point(11, 2658)
		Me.BLabel82.Name = "BLabel82"
		Me.BLabel82.Size = New System.Drawing.Size(140, 92)
		Me.BLabel82.TabIndex = 133
		Me.BLabel82.Text = "z toho"
		Me.BLabel82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem69
		'
		Me.BLayoutControlItem69.Control = Me.BLabel89
		Me.BLayoutControlItem69.Location = New System.Drawing.Point(0, 1008)
		Me.BLayoutControlItem69.Name = "BLayoutControlItem69"
		Me.BLayoutControlItem69.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem69.Size = New System.Drawing.Size(153, 72)
		Me.BLayoutControlItem69.TextVisible = False
		'
		'BLabel89
		'
		Me.BLabel89.Location = New System.Drawing.Point(11, 2802)
		Me.BLabel89.Name = "BLabel89"
		Me.BLabel89.Size = New System.Drawing.Size(143, 68)
		Me.BLabel89.TabIndex = 140
		Me.BLabel89.Text = "v tom"
		Me.BLabel89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem72
		'
		Me.BLayoutControlItem72.Control = Me.BLabel92
		Me.BLayoutControlItem72.Location = New System.Drawing.Point(153, 1056)
		Me.BLayoutControlItem72.Name = "BLayoutControlItem72"
		Me.BLayoutControlItem72.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem72.Size = New System.Drawing.Size(310, 24)
		Me.BLayoutControlItem72.TextVisible = False
		'
		'BLabel92
		'
		Me.BLabel92.Location = New System.Drawing.Point(164, 2850)
		Me.BLabel92.Name = "BLabel92"
		Me.BLabel92.Size = New System.Drawing.Size(300, 20)
		Me.BLabel92.TabIndex = 143
		Me.BLabel92.Text = "ostatné príspevky do sociálneho fondu"
		Me.BLabel92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem136
		'
		Me.BLayoutControlItem136.Control = Me.BCalcEditRiadok59
		Me.BLayoutControlItem136.Location = New System.Drawing.Point(463, 1056)
		Me.BLayoutControlItem136.Name = "BLayoutControlItem136"
		Me.BLayoutControlItem136.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem136.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem136.Text = "59"
		Me.BLayoutControlItem136.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem136.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem136.TextToControlDistance = 5
		'
		'BCalcEditRiadok59
		'
		Me.BCalcEditRiadok59.EnterIndex = 0
		Me.BCalcEditRiadok59.EnterStop = False
		Me.BCalcEditRiadok59.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok59.Location = New System.Drawing.Point(499, 2850)
		Me.BCalcEditRiadok59.Name = "BCalcEditRiadok59"
		Me.BCalcEditRiadok59.NemenitDisabledColor = False
		Me.BCalcEditRiadok59.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok59.NezobrazovatNulu = False
		Me.BCalcEditRiadok59.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok59.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok59.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok59.TabIndex = 207
		Me.BCalcEditRiadok59.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem135
		'
		Me.BLayoutControlItem135.Control = Me.BCalcEditRiadok58
		Me.BLayoutControlItem135.Location = New System.Drawing.Point(463, 1032)
		Me.BLayoutControlItem135.Name = "BLayoutControlItem135"
		Me.BLayoutControlItem135.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem135.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem135.Text = "58"
		Me.BLayoutControlItem135.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem135.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem135.TextToControlDistance = 5
		'
		'BCalcEditRiadok58
		'
		Me.BCalcEditRiadok58.EnterIndex = 0
		Me.BCalcEditRiadok58.EnterStop = False
		Me.BCalcEditRiadok58.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok58.Location = New System.Drawing.Point(499, 2826)
		Me.BCalcEditRiadok58.Name = "BCalcEditRiadok58"
		Me.BCalcEditRiadok58.NemenitDisabledColor = False
		Me.BCalcEditRiadok58.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok58.NezobrazovatNulu = False
		Me.BCalcEditRiadok58.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok58.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok58.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok58.TabIndex = 206
		Me.BCalcEditRiadok58.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem134
		'
		Me.BLayoutControlItem134.Control = Me.BCalcEditRiadok57
		Me.BLayoutControlItem134.Location = New System.Drawing.Point(463, 1008)
		Me.BLayoutControlItem134.Name = "BLayoutControlItem134"
		Me.BLayoutControlItem134.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem134.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem134.Text = "57"
		Me.BLayoutControlItem134.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem134.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem134.TextToControlDistance = 5
		'
		'BCalcEditRiadok57
		'
		Me.BCalcEditRiadok57.EnterIndex = 0
		Me.BCalcEditRiadok57.EnterStop = False
		Me.BCalcEditRiadok57.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok57.Location = New System.Drawing.Point(499, 2802)
		Me.BCalcEditRiadok57.Name = "BCalcEditRiadok57"
		Me.BCalcEditRiadok57.NemenitDisabledColor = False
		Me.BCalcEditRiadok57.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok57.NezobrazovatNulu = False
		Me.BCalcEditRiadok57.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok57.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok57.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok57.TabIndex = 205
		Me.BCalcEditRiadok57.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem133
		'
		Me.BLayoutControlItem133.Control = Me.BCalcEditRiadok56
		Me.BLayoutControlItem133.Location = New System.Drawing.Point(463, 984)
		Me.BLayoutControlItem133.Name = "BLayoutControlItem133"
		Me.BLayoutControlItem133.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem133.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem133.Text = "56"
		Me.BLayoutControlItem133.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem133.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem133.TextToControlDistance = 5
		'
		'BCalcEditRiadok56
		'
		Me.BCalcEditRiadok56.EnterIndex = 0
		Me.BCalcEditRiadok56.EnterStop = False
		Me.BCalcEditRiadok56.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok56.Location = New System.Drawing.Point(499, 2778)
		Me.BCalcEditRiadok56.Name = "BCalcEditRiadok56"
		Me.BCalcEditRiadok56.NemenitDisabledColor = False
		Me.BCalcEditRiadok56.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok56.NezobrazovatNulu = False
		Me.BCalcEditRiadok56.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok56.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok56.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok56.TabIndex = 204
		Me.BCalcEditRiadok56.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem132
		'
		Me.BLayoutControlItem132.Control = Me.BCalcEditRiadok55
		Me.BLayoutControlItem132.Location = New System.Drawing.Point(463, 960)
		Me.BLayoutControlItem132.Name = "BLayoutControlItem132"
		Me.BLayoutControlItem132.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem132.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem132.Text = "55"
		Me.BLayoutControlItem132.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem132.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem132.TextToControlDistance = 5
		'
		'BCalcEditRiadok55
		'
		Me.BCalcEditRiadok55.EnterIndex = 0
		Me.BCalcEditRiadok55.EnterStop = False
		Me.BCalcEditRiadok55.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok55.Location = New System.Drawing.Point(499, 2754)
		Me.BCalcEditRiadok55.Name = "BCalcEditRiadok55"
		Me.BCalcEditRiadok55.NemenitDisabledColor = False
		Me.BCalcEditRiadok55.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok55.NezobrazovatNulu = False
		Me.BCalcEditRiadok55.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok55.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok55.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok55.TabIndex = 203
		Me.BCalcEditRiadok55.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem131
		'
		Me.BLayoutControlItem131.Control = Me.BCalcEditRiadok54
		Me.BLayoutControlItem131.Location = New System.Drawing.Point(463, 936)
		Me.BLayoutControlItem131.Name = "BLayoutControlItem131"
		Me.BLayoutControlItem131.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem131.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem131.Text = "54"
		Me.BLayoutControlItem131.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem131.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem131.TextToControlDistance = 5
		'
		'BCalcEditRiadok54
		'
		Me.BCalcEditRiadok54.EnterIndex = 0
		Me.BCalcEditRiadok54.EnterStop = False
		Me.BCalcEditRiadok54.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok54.Location = New System.Drawing.Point(499, 2730)
		Me.BCalcEditRiadok54.Name = "BCalcEditRiadok54"
		Me.BCalcEditRiadok54.NemenitDisabledColor = False
		Me.BCalcEditRiadok54.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok54.NezobrazovatNulu = False
		Me.BCalcEditRiadok54.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok54.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok54.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok54.TabIndex = 202
		Me.BCalcEditRiadok54.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem130
		'
		Me.BLayoutControlItem130.Control = Me.BCalcEditRiadok53
		Me.BLayoutControlItem130.Location = New System.Drawing.Point(463, 912)
		Me.BLayoutControlItem130.Name = "BLayoutControlItem130"
		Me.BLayoutControlItem130.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem130.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem130.Text = "53"
		Me.BLayoutControlItem130.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem130.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem130.TextToControlDistance = 5
		'
		'BCalcEditRiadok53
		'
		Me.BCalcEditRiadok53.EnterIndex = 0
		Me.BCalcEditRiadok53.EnterStop = False
		Me.BCalcEditRiadok53.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok53.Location = New System.Drawing.Point(499, 2706)
		Me.BCalcEditRiadok53.Name = "BCalcEditRiadok53"
		Me.BCalcEditRiadok53.NemenitDisabledColor = False
		Me.BCalcEditRiadok53.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok53.NezobrazovatNulu = False
		Me.BCalcEditRiadok53.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok53.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok53.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok53.TabIndex = 201
		Me.BCalcEditRiadok53.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem129
		'
		Me.BLayoutControlItem129.Control = Me.BCalcEditRiadok52
		Me.BLayoutControlItem129.Location = New System.Drawing.Point(463, 888)
		Me.BLayoutControlItem129.Name = "BLayoutControlItem129"
		Me.BLayoutControlItem129.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem129.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem129.Text = "52"
		Me.BLayoutControlItem129.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem129.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem129.TextToControlDistance = 5
		'
		'BCalcEditRiadok52
		'
		Me.BCalcEditRiadok52.EnterIndex = 0
		Me.BCalcEditRiadok52.EnterStop = False
		Me.BCalcEditRiadok52.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok52.Location = New System.Drawing.Point(499, 2682)
		Me.BCalcEditRiadok52.Name = "BCalcEditRiadok52"
		Me.BCalcEditRiadok52.NemenitDisabledColor = False
		Me.BCalcEditRiadok52.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok52.NezobrazovatNulu = False
		Me.BCalcEditRiadok52.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok52.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok52.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok52.TabIndex = 200
		Me.BCalcEditRiadok52.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem128
		'
		Me.BLayoutControlItem128.Control = Me.BCalcEditRiadok51
		Me.BLayoutControlItem128.Location = New System.Drawing.Point(463, 864)
		Me.BLayoutControlItem128.Name = "BLayoutControlItem128"
		Me.BLayoutControlItem128.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem128.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem128.Text = "51"
		Me.BLayoutControlItem128.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem128.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem128.TextToControlDistance = 5
		'
		'BCalcEditRiadok51
		'
		Me.BCalcEditRiadok51.EnterIndex = 0
		Me.BCalcEditRiadok51.EnterStop = False
		Me.BCalcEditRiadok51.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok51.Location = New System.Drawing.Point(499, 2658)
		Me.BCalcEditRiadok51.Name = "BCalcEditRiadok51"
		Me.BCalcEditRiadok51.NemenitDisabledColor = False
		Me.BCalcEditRiadok51.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok51.NezobrazovatNulu = False
		Me.BCalcEditRiadok51.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok51.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok51.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok51.TabIndex = 199
		Me.BCalcEditRiadok51.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem127
		'
		Me.BLayoutControlItem127.Control = Me.BCalcEditRiadok50
		Me.BLayoutControlItem127.Location = New System.Drawing.Point(463, 840)
		Me.BLayoutControlItem127.Name = "BLayoutControlItem127"
		Me.BLayoutControlItem127.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem127.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem127.Text = "50"
		Me.BLayoutControlItem127.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem127.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem127.TextToControlDistance = 5
		'
		'BCalcEditRiadok50
		'
		Me.BCalcEditRiadok50.EnterIndex = 0
		Me.BCalcEditRiadok50.EnterStop = False
		Me.BCalcEditRiadok50.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok50.Location = New System.Drawing.Point(499, 2634)
		Me.BCalcEditRiadok50.Name = "BCalcEditRiadok50"
		Me.BCalcEditRiadok50.NemenitDisabledColor = False
		Me.BCalcEditRiadok50.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok50.NezobrazovatNulu = False
		Me.BCalcEditRiadok50.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok50.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok50.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok50.TabIndex = 198
		Me.BCalcEditRiadok50.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem126
		'
		Me.BLayoutControlItem126.Control = Me.BCalcEditRiadok49
		Me.BLayoutControlItem126.Location = New System.Drawing.Point(463, 816)
		Me.BLayoutControlItem126.Name = "BLayoutControlItem126"
		Me.BLayoutControlItem126.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem126.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem126.Text = "49"
		Me.BLayoutControlItem126.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem126.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem126.TextToControlDistance = 5
		'
		'BCalcEditRiadok49
		'
		Me.BCalcEditRiadok49.EnterIndex = 0
		Me.BCalcEditRiadok49.EnterStop = False
		Me.BCalcEditRiadok49.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok49.Location = New System.Drawing.Point(499, 2610)
		Me.BCalcEditRiadok49.Name = "BCalcEditRiadok49"
		Me.BCalcEditRiadok49.NemenitDisabledColor = False
		Me.BCalcEditRiadok49.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok49.NezobrazovatNulu = False
		Me.BCalcEditRiadok49.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok49.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok49.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok49.TabIndex = 197
		Me.BCalcEditRiadok49.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem125
		'
		Me.BLayoutControlItem125.Control = Me.BCalcEditRiadok48
		Me.BLayoutControlItem125.Location = New System.Drawing.Point(463, 792)
		Me.BLayoutControlItem125.Name = "BLayoutControlItem125"
		Me.BLayoutControlItem125.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem125.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem125.Text = "48"
		Me.BLayoutControlItem125.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem125.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem125.TextToControlDistance = 5
		'
		'BCalcEditRiadok48
		'
		Me.BCalcEditRiadok48.EnterIndex = 0
		Me.BCalcEditRiadok48.EnterStop = False
		Me.BCalcEditRiadok48.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok48.Location = New System.Drawing.Point(499, 2586)
		Me.BCalcEditRiadok48.Name = "BCalcEditRiadok48"
		Me.BCalcEditRiadok48.NemenitDisabledColor = False
		Me.BCalcEditRiadok48.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok48.NezobrazovatNulu = False
		Me.BCalcEditRiadok48.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok48.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok48.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok48.TabIndex = 196
		Me.BCalcEditRiadok48.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem124
		'
		Me.BLayoutControlItem124.Control = Me.BCalcEditRiadok47
		Me.BLayoutControlItem124.Location = New System.Drawing.Point(463, 768)
		Me.BLayoutControlItem124.Name = "BLayoutControlItem124"
		Me.BLayoutControlItem124.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem124.Size = New System.Drawing.Size(148, 24)
		Me.BLayoutControlItem124.Text = "47"
		Me.BLayoutControlItem124.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
		Me.BLayoutControlItem124.TextSize = New System.Drawing.Size(20, 0)
		Me.BLayoutControlItem124.TextToControlDistance = 5
		'
		'BCalcEditRiadok47
		'
		Me.BCalcEditRiadok47.EnterIndex = 0
		Me.BCalcEditRiadok47.EnterStop = False
		Me.BCalcEditRiadok47.HodnotaAutomatickyPamatat = False
		Me.BCalcEditRiadok47.Location = New System.Drawing.Point(499, 2562)
		Me.BCalcEditRiadok47.Name = "BCalcEditRiadok47"
		Me.BCalcEditRiadok47.NemenitDisabledColor = False
		Me.BCalcEditRiadok47.NezobrazovatKalkulacku = True
		Me.BCalcEditRiadok47.NezobrazovatNulu = False
		Me.BCalcEditRiadok47.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.BCalcEditRiadok47.Size = New System.Drawing.Size(113, 20)
		Me.BCalcEditRiadok47.StyleController = Me.BLayoutControl1
		Me.BCalcEditRiadok47.TabIndex = 195
		Me.BCalcEditRiadok47.ZobrazovatNulyZaDesCiarkou = False
		'
		'BLayoutControlItem73
		'
		Me.BLayoutControlItem73.Control = Me.BLabel93
		Me.BLayoutControlItem73.Location = New System.Drawing.Point(0, 1080)
		Me.BLayoutControlItem73.Name = "BLayoutControlItem73"
		Me.BLayoutControlItem73.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem73.Size = New System.Drawing.Size(463, 24)
		Me.BLayoutControlItem73.TextVisible = False
		'
		'BLabel93
		'
		Me.BLabel93.Location = New System.Drawing.Point(11, 2874)
		Me.BLabel93.Name = "BLabel93"
		Me.BLabel93.Size = New System.Drawing.Size(453, 20)
		Me.BLabel93.TabIndex = 144
		Me.BLabel93.Text = "NÁKLADY SÚVISIACE S VÝKONOM PRÁCE (r. 39 + r. 40 + r. 48 + r. 50 + r. 55 + r. 56)"
		Me.BLabel93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem80
		'
		Me.BLayoutControlItem80.Control = Me.BLabel100
		Me.BLayoutControlItem80.Location = New System.Drawing.Point(0, 1104)
		Me.BLayoutControlItem80.Name = "BLayoutControlItem80"
		Me.BLayoutControlItem80.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem80.Size = New System.Drawing.Size(463, 24)
		Me.BLayoutControlItem80.TextVisible = False
		'
		'BLabel100
		'
		Me.BLabel100.Location = New System.Drawing.Point(11, 2898)
		Me.BLabel100.Name = "BLabel100"
		Me.BLabel100.Size = New System.Drawing.Size(453, 20)
		Me.BLabel100.TabIndex = 151
		Me.BLabel100.Text = "Náklady na školenie zamestnancov (v EUR)"
		Me.BLabel100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem79
		'
		Me.BLayoutControlItem79.Control = Me.BLabel99
		Me.BLayoutControlItem79.Location = New System.Drawing.Point(0, 1128)
		Me.BLayoutControlItem79.Name = "BLayoutControlItem79"
		Me.BLayoutControlItem79.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem79.Size = New System.Drawing.Size(463, 24)
		Me.BLayoutControlItem79.TextVisible = False
		'
		'BLabel99
		'
		Me.BLabel99.Location = New System.Drawing.Point(11, 2922)
		Me.BLabel99.Name = "BLabel99"
		Me.BLabel99.Size = New System.Drawing.Size(453, 20)
		Me.BLabel99.TabIndex = 150
		Me.BLabel99.Text = "Poplatky a sankcie súvisiace so mzdami platené zamestnávateľom (v EUR)"
		Me.BLabel99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'BLayoutControlItem78
		'
		Me.BLayoutControlItem78.Control = Me.BLabel98
		Me.BLayoutControlItem78.Location = New System.Drawing.Point(0, 1152)
		Me.BLayoutControlItem78.Name = "BLayoutControlItem78"
		Me.BLayoutControlItem78.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
		Me.BLayoutControlItem78.Size = New System.Drawing.Size(463, 24)
		Me.BLayoutControlItem78.TextVisible = False
		'
		'BLabel98
		'
		Me.BLabel98.Location = New System.Drawing.Point(11, 2946)
		Me.BLabel98.Name = "BLabel98"
		Me.BLabel98.Size = New System.Drawing.Size(453, 20)
	End Sub

End Class
End Namespace
