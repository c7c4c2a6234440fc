Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.BLayoutControlItem107.Name = "BLayoutControlItem107"
        Me.BLayoutControlItem107.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem107.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem107.Text = "30"
        Me.BLayoutControlItem107.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem107.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem107.TextToControlDistance = 5
        '
        'BCalcEditRiadok30
        '
        Me.BCalcEditRiadok30.EnterIndex = 0
        Me.BCalcEditRiadok30.EnterStop = False
        Me.BCalcEditRiadok30.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok30.Location = New System.Drawing.Point(499, 2154)
        Me.BCalcEditRiadok30.Name = "BCalcEditRiadok30"
        Me.BCalcEditRiadok30.NemenitDisabledColor = False
        Me.BCalcEditRiadok30.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok30.NezobrazovatNulu = False
        Me.BCalcEditRiadok30.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok30.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok30.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok30.TabIndex = 178
        Me.BCalcEditRiadok30.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem106
        '
        Me.BLayoutControlItem106.Control = Me.BCalcEditRiadok29
        Me.BLayoutControlItem106.Location = New System.Drawing.Point(463, 336)
        Me.BLayoutControlItem106.Name = "BLayoutControlItem106"
        Me.BLayoutControlItem106.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem106.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem106.Text = "29"
        Me.BLayoutControlItem106.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem106.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem106.TextToControlDistance = 5
        '
        'BCalcEditRiadok29
        '
        Me.BCalcEditRiadok29.EnterIndex = 0
        Me.BCalcEditRiadok29.EnterStop = False
        Me.BCalcEditRiadok29.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok29.Location = New System.Drawing.Point(499, 2130)
        Me.BCalcEditRiadok29.Name = "BCalcEditRiadok29"
        Me.BCalcEditRiadok29.NemenitDisabledColor = False
        Me.BCalcEditRiadok29.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok29.NezobrazovatNulu = False
        Me.BCalcEditRiadok29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok29.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok29.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok29.TabIndex = 177
        Me.BCalcEditRiadok29.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem105
        '
        Me.BLayoutControlItem105.Control = Me.BCalcEditRiadok28
        Me.BLayoutControlItem105.Location = New System.Drawing.Point(463, 312)
        Me.BLayoutControlItem105.Name = "BLayoutControlItem105"
        Me.BLayoutControlItem105.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem105.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem105.Text = "28"
        Me.BLayoutControlItem105.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem105.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem105.TextToControlDistance = 5
        '
        'BCalcEditRiadok28
        '
        Me.BCalcEditRiadok28.EnterIndex = 0
        Me.BCalcEditRiadok28.EnterStop = False
        Me.BCalcEditRiadok28.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok28.Location = New System.Drawing.Point(499, 2106)
        Me.BCalcEditRiadok28.Name = "BCalcEditRiadok28"
        Me.BCalcEditRiadok28.NemenitDisabledColor = False
        Me.BCalcEditRiadok28.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok28.NezobrazovatNulu = False
        Me.BCalcEditRiadok28.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok28.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok28.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok28.TabIndex = 176
        Me.BCalcEditRiadok28.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem104
        '
        Me.BLayoutControlItem104.Control = Me.BCalcEditRiadok27
        Me.BLayoutControlItem104.Location = New System.Drawing.Point(463, 288)
        Me.BLayoutControlItem104.Name = "BLayoutControlItem104"
        Me.BLayoutControlItem104.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem104.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem104.Text = "27"
        Me.BLayoutControlItem104.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem104.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem104.TextToControlDistance = 5
        '
        'BCalcEditRiadok27
        '
        Me.BCalcEditRiadok27.EnterIndex = 0
        Me.BCalcEditRiadok27.EnterStop = False
        Me.BCalcEditRiadok27.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok27.Location = New System.Drawing.Point(499, 2082)
        Me.BCalcEditRiadok27.Name = "BCalcEditRiadok27"
        Me.BCalcEditRiadok27.NemenitDisabledColor = False
        Me.BCalcEditRiadok27.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok27.NezobrazovatNulu = False
        Me.BCalcEditRiadok27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok27.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok27.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok27.TabIndex = 175
        Me.BCalcEditRiadok27.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem103
        '
        Me.BLayoutControlItem103.Control = Me.BCalcEditRiadok26
        Me.BLayoutControlItem103.Location = New System.Drawing.Point(463, 264)
        Me.BLayoutControlItem103.Name = "BLayoutControlItem103"
        Me.BLayoutControlItem103.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem103.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem103.Text = "26"
        Me.BLayoutControlItem103.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem103.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem103.TextToControlDistance = 5
        '
        'BCalcEditRiadok26
        '
        Me.BCalcEditRiadok26.EnterIndex = 0
        Me.BCalcEditRiadok26.EnterStop = False
        Me.BCalcEditRiadok26.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok26.Location = New System.Drawing.Point(499, 2058)
        Me.BCalcEditRiadok26.Name = "BCalcEditRiadok26"
        Me.BCalcEditRiadok26.NemenitDisabledColor = False
        Me.BCalcEditRiadok26.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok26.NezobrazovatNulu = False
        Me.BCalcEditRiadok26.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok26.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok26.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok26.TabIndex = 174
        Me.BCalcEditRiadok26.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem102
        '
        Me.BLayoutControlItem102.Control = Me.BCalcEditRiadok25
        Me.BLayoutControlItem102.Location = New System.Drawing.Point(463, 240)
        Me.BLayoutControlItem102.Name = "BLayoutControlItem102"
        Me.BLayoutControlItem102.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem102.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem102.Text = "25"
        Me.BLayoutControlItem102.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem102.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem102.TextToControlDistance = 5
        '
        'BCalcEditRiadok25
        '
        Me.BCalcEditRiadok25.EnterIndex = 0
        Me.BCalcEditRiadok25.EnterStop = False
        Me.BCalcEditRiadok25.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok25.Location = New System.Drawing.Point(499, 2034)
        Me.BCalcEditRiadok25.Name = "BCalcEditRiadok25"
        Me.BCalcEditRiadok25.NemenitDisabledColor = False
        Me.BCalcEditRiadok25.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok25.NezobrazovatNulu = False
        Me.BCalcEditRiadok25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok25.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok25.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok25.TabIndex = 173
        Me.BCalcEditRiadok25.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem101
        '
        Me.BLayoutControlItem101.Control = Me.BCalcEditRiadok24
        Me.BLayoutControlItem101.Location = New System.Drawing.Point(463, 216)
        Me.BLayoutControlItem101.Name = "BLayoutControlItem101"
        Me.BLayoutControlItem101.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem101.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem101.Text = "24"
        Me.BLayoutControlItem101.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem101.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem101.TextToControlDistance = 5
        '
        'BCalcEditRiadok24
        '
        Me.BCalcEditRiadok24.EnterIndex = 0
        Me.BCalcEditRiadok24.EnterStop = False
        Me.BCalcEditRiadok24.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok24.Location = New System.Drawing.Point(499, 2010)
        Me.BCalcEditRiadok24.Name = "BCalcEditRiadok24"
        Me.BCalcEditRiadok24.NemenitDisabledColor = False
        Me.BCalcEditRiadok24.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok24.NezobrazovatNulu = False
        Me.BCalcEditRiadok24.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok24.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok24.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok24.TabIndex = 172
        Me.BCalcEditRiadok24.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem43
        '
        Me.BLayoutControlItem43.Control = Me.BLabel63
        Me.BLayoutControlItem43.Location = New System.Drawing.Point(0, 456)
        Me.BLayoutControlItem43.Name = "BLayoutControlItem43"
        Me.BLayoutControlItem43.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem43.Size = New System.Drawing.Size(150, 96)
        Me.BLayoutControlItem43.TextVisible = False
        '
        'BLabel63
        '
        Me.BLabel63.Location = New System.Drawing.Point(11, 2250)
        Me.BLabel63.Name = "BLabel63"
        Me.BLabel63.Size = New System.Drawing.Size(140, 92)
        Me.BLabel63.TabIndex = 114
        Me.BLabel63.Text = "z toho"
        Me.BLabel63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem45
        '
        Me.BLayoutControlItem45.Control = Me.BLabel65
        Me.BLayoutControlItem45.Location = New System.Drawing.Point(150, 480)
        Me.BLayoutControlItem45.Name = "BLayoutControlItem45"
        Me.BLayoutControlItem45.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem45.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem45.TextVisible = False
        '
        'BLabel65
        '
        Me.BLabel65.Location = New System.Drawing.Point(161, 2274)
        Me.BLabel65.Name = "BLabel65"
        Me.BLabel65.Size = New System.Drawing.Size(303, 20)
        Me.BLabel65.TabIndex = 116
        Me.BLabel65.Text = "použitie služobného vozidla pre osobnú potrebu"
        Me.BLabel65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem46
        '
        Me.BLayoutControlItem46.Control = Me.BLabel66
        Me.BLayoutControlItem46.Location = New System.Drawing.Point(150, 504)
        Me.BLayoutControlItem46.Name = "BLayoutControlItem46"
        Me.BLayoutControlItem46.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem46.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem46.TextVisible = False
        '
        'BLabel66
        '
        Me.BLabel66.Location = New System.Drawing.Point(161, 2298)
        Me.BLabel66.Name = "BLabel66"
        Me.BLabel66.Size = New System.Drawing.Size(303, 20)
        Me.BLabel66.TabIndex = 117
        Me.BLabel66.Text = "poskytnutie služobného bytu"
        Me.BLabel66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem47
        '
        Me.BLayoutControlItem47.Control = Me.BLabel67
        Me.BLayoutControlItem47.Location = New System.Drawing.Point(150, 528)
        Me.BLayoutControlItem47.Name = "BLayoutControlItem47"
        Me.BLayoutControlItem47.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem47.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem47.TextVisible = False
        '
        'BLabel67
        '
        Me.BLabel67.Location = New System.Drawing.Point(161, 2322)
        Me.BLabel67.Name = "BLabel67"
        Me.BLabel67.Size = New System.Drawing.Size(303, 20)
        Me.BLabel67.TabIndex = 118
        Me.BLabel67.Text = "predkupné právo na akcie"
        Me.BLabel67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem48
        '
        Me.BLayoutControlItem48.Control = Me.BLabel68
        Me.BLayoutControlItem48.Location = New System.Drawing.Point(0, 552)
        Me.BLayoutControlItem48.Name = "BLayoutControlItem48"
        Me.BLayoutControlItem48.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem48.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem48.TextVisible = False
        '
        'BLabel68
        '
        Me.BLabel68.Location = New System.Drawing.Point(11, 2346)
        Me.BLabel68.Name = "BLabel68"
        Me.BLabel68.Size = New System.Drawing.Size(453, 20)
        Me.BLabel68.TabIndex = 119
        Me.BLabel68.Text = "Odmeny žiakom (učňom) v období odbornej výuky (v EUR) "
        Me.BLabel68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem49
        '
        Me.BLayoutControlItem49.Control = Me.BLabel69
        Me.BLayoutControlItem49.Location = New System.Drawing.Point(0, 576)
        Me.BLayoutControlItem49.Name = "BLayoutControlItem49"
        Me.BLayoutControlItem49.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem49.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem49.TextVisible = False
        '
        'BLabel69
        '
        Me.BLabel69.Location = New System.Drawing.Point(11, 2370)
        Me.BLabel69.Name = "BLabel69"
        Me.BLabel69.Size = New System.Drawing.Size(453, 20)
        Me.BLabel69.TabIndex = 120
        Me.BLabel69.Text = "PRIAME NÁKLADY PRÁCE SPOLU (r. 24 + r. 25 + r. 30 + r. 31 + r. 32 + r. 33 + r. 38)"
        Me.BLabel69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem50
        '
        Me.BLayoutControlItem50.Control = Me.BLabel70
        Me.BLayoutControlItem50.Location = New System.Drawing.Point(0, 600)
        Me.BLayoutControlItem50.Name = "BLayoutControlItem50"
        Me.BLayoutControlItem50.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem50.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem50.TextVisible = False
        '
        'BLabel70
        '
        Me.BLabel70.Location = New System.Drawing.Point(11, 2394)
        Me.BLabel70.Name = "BLabel70"
        Me.BLabel70.Size = New System.Drawing.Size(453, 20)
        Me.BLabel70.TabIndex = 121
        Me.BLabel70.Text = "Povinné príspevky na zákonné poistenie platené zamestnávateľom za zamestnancov (v" & _
            " EUR)"
        Me.BLabel70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem52
        '
        Me.BLayoutControlItem52.Control = Me.BLabel72
        Me.BLayoutControlItem52.Location = New System.Drawing.Point(150, 624)
        Me.BLayoutControlItem52.Name = "BLayoutControlItem52"
        Me.BLayoutControlItem52.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem52.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem52.TextVisible = False
        '
        'BLabel72
        '
        Me.BLabel72.Location = New System.Drawing.Point(161, 2418)
        Me.BLabel72.Name = "BLabel72"
        Me.BLabel72.Size = New System.Drawing.Size(303, 20)
        Me.BLabel72.TabIndex = 123
        Me.BLabel72.Text = "starobné poistenie"
        Me.BLabel72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem54
        '
        Me.BLayoutControlItem54.Control = Me.BLabel74
        Me.BLayoutControlItem54.Location = New System.Drawing.Point(150, 648)
        Me.BLayoutControlItem54.Name = "BLayoutControlItem54"
        Me.BLayoutControlItem54.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem54.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem54.TextVisible = False
        '
        'BLabel74
        '
        Me.BLabel74.Location = New System.Drawing.Point(161, 2442)
        Me.BLabel74.Name = "BLabel74"
        Me.BLabel74.Size = New System.Drawing.Size(303, 20)
        Me.BLabel74.TabIndex = 125
        Me.BLabel74.Text = "invalidné poistenie"
        Me.BLabel74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem53
        '
        Me.BLayoutControlItem53.Control = Me.BLabel73
        Me.BLayoutControlItem53.Location = New System.Drawing.Point(150, 672)
        Me.BLayoutControlItem53.Name = "BLayoutControlItem53"
        Me.BLayoutControlItem53.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem53.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem53.TextVisible = False
        '
        'BLabel73
        '
        Me.BLabel73.Location = New System.Drawing.Point(161, 2466)
        Me.BLabel73.Name = "BLabel73"
        Me.BLabel73.Size = New System.Drawing.Size(303, 20)
        Me.BLabel73.TabIndex = 124
        Me.BLabel73.Text = "úrazové poistenie"
        Me.BLabel73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem55
        '
        Me.BLayoutControlItem55.Control = Me.BLabel75
        Me.BLayoutControlItem55.Location = New System.Drawing.Point(150, 696)
        Me.BLayoutControlItem55.Name = "BLayoutControlItem55"
        Me.BLayoutControlItem55.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem55.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem55.TextVisible = False
        '
        'BLabel75
        '
        Me.BLabel75.Location = New System.Drawing.Point(161, 2490)
        Me.BLabel75.Name = "BLabel75"
        Me.BLabel75.Size = New System.Drawing.Size(303, 20)
        Me.BLabel75.TabIndex = 126
        Me.BLabel75.Text = "nemocenské poistenie"
        Me.BLabel75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem56
        '
        Me.BLayoutControlItem56.Control = Me.BLabel76
        Me.BLayoutControlItem56.Location = New System.Drawing.Point(150, 720)
        Me.BLayoutControlItem56.Name = "BLayoutControlItem56"
        Me.BLayoutControlItem56.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem56.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem56.TextVisible = False
        '
        'BLabel76
        '
        Me.BLabel76.Location = New System.Drawing.Point(161, 2514)
        Me.BLabel76.Name = "BLabel76"
        Me.BLabel76.Size = New System.Drawing.Size(303, 20)
        Me.BLabel76.TabIndex = 127
        Me.BLabel76.Text = "zdravotné poistenie"
        Me.BLabel76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem57
        '
        Me.BLayoutControlItem57.Control = Me.BLabel77
        Me.BLayoutControlItem57.Location = New System.Drawing.Point(150, 744)
        Me.BLayoutControlItem57.Name = "BLayoutControlItem57"
        Me.BLayoutControlItem57.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem57.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem57.TextVisible = False
        '
        'BLabel77
        '
        Me.BLabel77.Location = New System.Drawing.Point(161, 2538)
        Me.BLabel77.Name = "BLabel77"
        Me.BLabel77.Size = New System.Drawing.Size(303, 20)
        Me.BLabel77.TabIndex = 128
        Me.BLabel77.Text = "poistenie v nezamestnanosti"
        Me.BLabel77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem123
        '
        Me.BLayoutControlItem123.Control = Me.BCalcEditRiadok46
        Me.BLayoutControlItem123.Location = New System.Drawing.Point(463, 744)
        Me.BLayoutControlItem123.Name = "BLayoutControlItem123"
        Me.BLayoutControlItem123.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem123.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem123.Text = "46"
        Me.BLayoutControlItem123.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem123.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem123.TextToControlDistance = 5
        '
        'BCalcEditRiadok46
        '
        Me.BCalcEditRiadok46.EnterIndex = 0
        Me.BCalcEditRiadok46.EnterStop = False
        Me.BCalcEditRiadok46.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok46.Location = New System.Drawing.Point(499, 2538)
        Me.BCalcEditRiadok46.Name = "BCalcEditRiadok46"
        Me.BCalcEditRiadok46.NemenitDisabledColor = False
        Me.BCalcEditRiadok46.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok46.NezobrazovatNulu = False
        Me.BCalcEditRiadok46.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok46.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok46.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok46.TabIndex = 194
        Me.BCalcEditRiadok46.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem122
        '
        Me.BLayoutControlItem122.Control = Me.BCalcEditRiadok45
        Me.BLayoutControlItem122.Location = New System.Drawing.Point(463, 720)
        Me.BLayoutControlItem122.Name = "BLayoutControlItem122"
        Me.BLayoutControlItem122.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem122.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem122.Text = "45"
        Me.BLayoutControlItem122.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem122.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem122.TextToControlDistance = 5
        '
        'BCalcEditRiadok45
        '
        Me.BCalcEditRiadok45.EnterIndex = 0
        Me.BCalcEditRiadok45.EnterStop = False
        Me.BCalcEditRiadok45.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok45.Location = New System.Drawing.Point(499, 2514)
        Me.BCalcEditRiadok45.Name = "BCalcEditRiadok45"
        Me.BCalcEditRiadok45.NemenitDisabledColor = False
        Me.BCalcEditRiadok45.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok45.NezobrazovatNulu = False
        Me.BCalcEditRiadok45.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok45.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok45.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok45.TabIndex = 193
        Me.BCalcEditRiadok45.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem121
        '
        Me.BLayoutControlItem121.Control = Me.BCalcEditRiadok44
        Me.BLayoutControlItem121.Location = New System.Drawing.Point(463, 696)
        Me.BLayoutControlItem121.Name = "BLayoutControlItem121"
        Me.BLayoutControlItem121.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem121.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem121.Text = "44"
        Me.BLayoutControlItem121.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem121.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem121.TextToControlDistance = 5
        '
        'BCalcEditRiadok44
        '
        Me.BCalcEditRiadok44.EnterIndex = 0
        Me.BCalcEditRiadok44.EnterStop = False
        Me.BCalcEditRiadok44.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok44.Location = New System.Drawing.Point(499, 2490)
        Me.BCalcEditRiadok44.Name = "BCalcEditRiadok44"
        Me.BCalcEditRiadok44.NemenitDisabledColor = False
        Me.BCalcEditRiadok44.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok44.NezobrazovatNulu = False
        Me.BCalcEditRiadok44.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok44.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok44.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok44.TabIndex = 192
        Me.BCalcEditRiadok44.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem120
        '
        Me.BLayoutControlItem120.Control = Me.BCalcEditRiadok43
        Me.BLayoutControlItem120.Location = New System.Drawing.Point(463, 672)
        Me.BLayoutControlItem120.Name = "BLayoutControlItem120"
        Me.BLayoutControlItem120.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem120.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem120.Text = "43"
        Me.BLayoutControlItem120.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem120.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem120.TextToControlDistance = 5
        '
        'BCalcEditRiadok43
        '
        Me.BCalcEditRiadok43.EnterIndex = 0
        Me.BCalcEditRiadok43.EnterStop = False
        Me.BCalcEditRiadok43.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok43.Location = New System.Drawing.Point(499, 2466)
        Me.BCalcEditRiadok43.Name = "BCalcEditRiadok43"
        Me.BCalcEditRiadok43.NemenitDisabledColor = False
        Me.BCalcEditRiadok43.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok43.NezobrazovatNulu = False
        Me.BCalcEditRiadok43.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok43.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok43.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok43.TabIndex = 191
        Me.BCalcEditRiadok43.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem119
        '
        Me.BLayoutControlItem119.Control = Me.BCalcEditRiadok42
        Me.BLayoutControlItem119.Location = New System.Drawing.Point(463, 648)
        Me.BLayoutControlItem119.Name = "BLayoutControlItem119"
        Me.BLayoutControlItem119.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem119.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem119.Text = "42"
        Me.BLayoutControlItem119.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem119.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem119.TextToControlDistance = 5
        '
        'BCalcEditRiadok42
        '
        Me.BCalcEditRiadok42.EnterIndex = 0
        Me.BCalcEditRiadok42.EnterStop = False
        Me.BCalcEditRiadok42.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok42.Location = New System.Drawing.Point(499, 2442)
        Me.BCalcEditRiadok42.Name = "BCalcEditRiadok42"
        Me.BCalcEditRiadok42.NemenitDisabledColor = False
        Me.BCalcEditRiadok42.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok42.NezobrazovatNulu = False
        Me.BCalcEditRiadok42.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok42.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok42.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok42.TabIndex = 190
        Me.BCalcEditRiadok42.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem118
        '
        Me.BLayoutControlItem118.Control = Me.BCalcEditRiadok41
        Me.BLayoutControlItem118.Location = New System.Drawing.Point(463, 624)
        Me.BLayoutControlItem118.Name = "BLayoutControlItem118"
        Me.BLayoutControlItem118.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem118.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem118.Text = "41"
        Me.BLayoutControlItem118.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem118.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem118.TextToControlDistance = 5
        '
        'BCalcEditRiadok41
        '
        Me.BCalcEditRiadok41.EnterIndex = 0
        Me.BCalcEditRiadok41.EnterStop = False
        Me.BCalcEditRiadok41.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok41.Location = New System.Drawing.Point(499, 2418)
        Me.BCalcEditRiadok41.Name = "BCalcEditRiadok41"
        Me.BCalcEditRiadok41.NemenitDisabledColor = False
        Me.BCalcEditRiadok41.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok41.NezobrazovatNulu = False
        Me.BCalcEditRiadok41.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok41.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok41.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok41.TabIndex = 189
        Me.BCalcEditRiadok41.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem117
        '
        Me.BLayoutControlItem117.Control = Me.BCalcEditRiadok40
        Me.BLayoutControlItem117.Location = New System.Drawing.Point(463, 600)
        Me.BLayoutControlItem117.Name = "BLayoutControlItem117"
        Me.BLayoutControlItem117.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem117.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem117.Text = "40"
        Me.BLayoutControlItem117.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem117.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem117.TextToControlDistance = 5
        '
        'BCalcEditRiadok40
        '
        Me.BCalcEditRiadok40.EnterIndex = 0
        Me.BCalcEditRiadok40.EnterStop = False
        Me.BCalcEditRiadok40.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok40.Location = New System.Drawing.Point(499, 2394)
        Me.BCalcEditRiadok40.Name = "BCalcEditRiadok40"
        Me.BCalcEditRiadok40.NemenitDisabledColor = False
        Me.BCalcEditRiadok40.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok40.NezobrazovatNulu = False
        Me.BCalcEditRiadok40.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok40.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok40.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok40.TabIndex = 188
        Me.BCalcEditRiadok40.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem116
        '
        Me.BLayoutControlItem116.Control = Me.BCalcEditRiadok39
        Me.BLayoutControlItem116.Location = New System.Drawing.Point(463, 576)
        Me.BLayoutControlItem116.Name = "BLayoutControlItem116"
        Me.BLayoutControlItem116.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem116.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem116.Text = "39"
        Me.BLayoutControlItem116.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem116.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem116.TextToControlDistance = 5
        '
        'BCalcEditRiadok39
        '
        Me.BCalcEditRiadok39.EnterIndex = 0
        Me.BCalcEditRiadok39.EnterStop = False
        Me.BCalcEditRiadok39.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok39.Location = New System.Drawing.Point(499, 2370)
        Me.BCalcEditRiadok39.Name = "BCalcEditRiadok39"
        Me.BCalcEditRiadok39.NemenitDisabledColor = False
        Me.BCalcEditRiadok39.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok39.NezobrazovatNulu = False
        Me.BCalcEditRiadok39.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok39.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok39.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok39.TabIndex = 187
        Me.BCalcEditRiadok39.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem115
        '
        Me.BLayoutControlItem115.Control = Me.BCalcEditRiadok38
        Me.BLayoutControlItem115.Location = New System.Drawing.Point(463, 552)
        Me.BLayoutControlItem115.Name = "BLayoutControlItem115"
        Me.BLayoutControlItem115.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem115.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem115.Text = "38"
        Me.BLayoutControlItem115.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem115.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem115.TextToControlDistance = 5
        '
        'BCalcEditRiadok38
        '
        Me.BCalcEditRiadok38.EnterIndex = 0
        Me.BCalcEditRiadok38.EnterStop = False
        Me.BCalcEditRiadok38.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok38.Location = New System.Drawing.Point(499, 2346)
        Me.BCalcEditRiadok38.Name = "BCalcEditRiadok38"
        Me.BCalcEditRiadok38.NemenitDisabledColor = False
        Me.BCalcEditRiadok38.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok38.NezobrazovatNulu = False
        Me.BCalcEditRiadok38.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok38.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok38.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok38.TabIndex = 186
        Me.BCalcEditRiadok38.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem114
        '
        Me.BLayoutControlItem114.Control = Me.BCalcEditRiadok37
        Me.BLayoutControlItem114.Location = New System.Drawing.Point(463, 528)
        Me.BLayoutControlItem114.Name = "BLayoutControlItem114"
        Me.BLayoutControlItem114.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem114.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem114.Text = "37"
        Me.BLayoutControlItem114.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem114.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem114.TextToControlDistance = 5
        '
        'BCalcEditRiadok37
        '
        Me.BCalcEditRiadok37.EnterIndex = 0
        Me.BCalcEditRiadok37.EnterStop = False
        Me.BCalcEditRiadok37.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok37.Location = New System.Drawing.Point(499, 2322)
        Me.BCalcEditRiadok37.Name = "BCalcEditRiadok37"
        Me.BCalcEditRiadok37.NemenitDisabledColor = False
        Me.BCalcEditRiadok37.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok37.NezobrazovatNulu = False
        Me.BCalcEditRiadok37.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok37.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok37.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok37.TabIndex = 185
        Me.BCalcEditRiadok37.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem113
        '
        Me.BLayoutControlItem113.Control = Me.BCalcEditRiadok36
        Me.BLayoutControlItem113.Location = New System.Drawing.Point(463, 504)
        Me.BLayoutControlItem113.Name = "BLayoutControlItem113"
        Me.BLayoutControlItem113.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem113.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem113.Text = "36"
        Me.BLayoutControlItem113.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem113.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem113.TextToControlDistance = 5
        '
        'BCalcEditRiadok36
        '
        Me.BCalcEditRiadok36.EnterIndex = 0
        Me.BCalcEditRiadok36.EnterStop = False
        Me.BCalcEditRiadok36.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok36.Location = New System.Drawing.Point(499, 2298)
        Me.BCalcEditRiadok36.Name = "BCalcEditRiadok36"
        Me.BCalcEditRiadok36.NemenitDisabledColor = False
        Me.BCalcEditRiadok36.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok36.NezobrazovatNulu = False
        Me.BCalcEditRiadok36.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok36.Size = New System.Drawing.Size(113, 20)
    End Sub
End Class
End Namespace
