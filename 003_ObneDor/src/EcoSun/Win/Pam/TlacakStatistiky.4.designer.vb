Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits TlacakEcoSun

    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        'BLayoutControlItem83
        Me.BLayoutControlItem83.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem83.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem83.Text = "6"
        Me.BLayoutControlItem83.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem83.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem83.TextToControlDistance = 5
        'BCalcEditRiadok06
        Me.BCalcEditRiadok06.EnterIndex = 0
        Me.BCalcEditRiadok06.EnterStop = False
        Me.BCalcEditRiadok06.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok06.Location = New System.Drawing.Point(499, 1497)
        Me.BCalcEditRiadok06.Name = "BCalcEditRiadok06"
        Me.BCalcEditRiadok06.NemenitDisabledColor = False
        Me.BCalcEditRiadok06.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok06.NezobrazovatNulu = False
        Me.BCalcEditRiadok06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok06.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok06.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok06.TabIndex = 154
        Me.BCalcEditRiadok06.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem9
        Me.BLayoutControlItem9.Control = Me.BLabel29
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem9.TextVisible = False
        'BLabel29
        Me.BLabel29.Location = New System.Drawing.Point(11, 1473)
        Me.BLabel29.Name = "BLabel29"
        Me.BLabel29.Size = New System.Drawing.Size(453, 20)
        Me.BLabel29.TabIndex = 80
        Me.BLabel29.Text = "Priemerný evidenčný počet žiakov (učňov) v období odbornej výuky vo fyzických os." & _
    ""
        Me.BLabel29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem10
        Me.BLayoutControlItem10.Control = Me.BLabel30
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem10.TextVisible = False
        'BLabel30
        Me.BLabel30.Location = New System.Drawing.Point(11, 1497)
        Me.BLabel30.Name = "BLabel30"
        Me.BLabel30.Size = New System.Drawing.Size(453, 20)
        Me.BLabel30.TabIndex = 81
        Me.BLabel30.Text = "Priemerný evidenčný počet žiakov (učňov) prepočítaný na plne zamestnaných"
        Me.BLabel30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem82
        Me.BLayoutControlItem82.Control = Me.BCalcEditRiadok05
        Me.BLayoutControlItem82.Location = New System.Drawing.Point(463, 96)
        Me.BLayoutControlItem82.Name = "BLayoutControlItem82"
        Me.BLayoutControlItem82.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem82.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem82.Text = "5"
        Me.BLayoutControlItem82.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem82.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem82.TextToControlDistance = 5
        'BCalcEditRiadok05
        Me.BCalcEditRiadok05.EnterIndex = 0
        Me.BCalcEditRiadok05.EnterStop = False
        Me.BCalcEditRiadok05.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok05.Location = New System.Drawing.Point(499, 1473)
        Me.BCalcEditRiadok05.Name = "BCalcEditRiadok05"
        Me.BCalcEditRiadok05.NemenitDisabledColor = False
        Me.BCalcEditRiadok05.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok05.NezobrazovatNulu = False
        Me.BCalcEditRiadok05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok05.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok05.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok05.TabIndex = 153
        Me.BCalcEditRiadok05.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem81
        Me.BLayoutControlItem81.Control = Me.BCalcEditRiadok04
        Me.BLayoutControlItem81.Location = New System.Drawing.Point(463, 72)
        Me.BLayoutControlItem81.Name = "BLayoutControlItem81"
        Me.BLayoutControlItem81.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem81.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem81.Text = "4"
        Me.BLayoutControlItem81.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem81.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem81.TextToControlDistance = 5
        'BCalcEditRiadok04
        Me.BCalcEditRiadok04.EnterIndex = 0
        Me.BCalcEditRiadok04.EnterStop = False
        Me.BCalcEditRiadok04.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok04.Location = New System.Drawing.Point(499, 1449)
        Me.BCalcEditRiadok04.Name = "BCalcEditRiadok04"
        Me.BCalcEditRiadok04.NemenitDisabledColor = False
        Me.BCalcEditRiadok04.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok04.NezobrazovatNulu = False
        Me.BCalcEditRiadok04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok04.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok04.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok04.TabIndex = 152
        Me.BCalcEditRiadok04.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem8
        Me.BLayoutControlItem8.Control = Me.BLabel28
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem8.TextVisible = False
        'BLabel28
        Me.BLabel28.Location = New System.Drawing.Point(11, 1449)
        Me.BLabel28.Name = "BLabel28"
        Me.BLabel28.Size = New System.Drawing.Size(453, 20)
        Me.BLabel28.TabIndex = 79
        Me.BLabel28.Text = "Priemerný evidenčný počet zamestnancov prepočítaný na plne zamestnaných"
        Me.BLabel28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem5
        Me.BLayoutControlItem5.Control = Me.BLabel26
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(113, 48)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(350, 24)
        Me.BLayoutControlItem5.TextVisible = False
        'BLabel26
        Me.BLabel26.Location = New System.Drawing.Point(124, 1425)
        Me.BLabel26.Name = "BLabel26"
        Me.BLabel26.Size = New System.Drawing.Size(340, 20)
        Me.BLabel26.TabIndex = 76
        Me.BLabel26.Text = "zamestnanci na kratší pracovný čas"
        Me.BLabel26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem6
        Me.BLayoutControlItem6.Control = Me.BCalcEditRiadok03
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(463, 48)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem6.Text = "3"
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        'BCalcEditRiadok03
        Me.BCalcEditRiadok03.EnterIndex = 0
        Me.BCalcEditRiadok03.EnterStop = False
        Me.BCalcEditRiadok03.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok03.Location = New System.Drawing.Point(499, 1425)
        Me.BCalcEditRiadok03.Name = "BCalcEditRiadok03"
        Me.BCalcEditRiadok03.NemenitDisabledColor = False
        Me.BCalcEditRiadok03.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok03.NezobrazovatNulu = False
        Me.BCalcEditRiadok03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok03.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok03.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok03.TabIndex = 77
        Me.BCalcEditRiadok03.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem4
        Me.BLayoutControlItem4.Control = Me.BCalcEditRiadok02
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(463, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem4.Text = "2"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        'BCalcEditRiadok02
        Me.BCalcEditRiadok02.EnterIndex = 0
        Me.BCalcEditRiadok02.EnterStop = False
        Me.BCalcEditRiadok02.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok02.Location = New System.Drawing.Point(499, 1401)
        Me.BCalcEditRiadok02.Name = "BCalcEditRiadok02"
        Me.BCalcEditRiadok02.NemenitDisabledColor = False
        Me.BCalcEditRiadok02.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok02.NezobrazovatNulu = False
        Me.BCalcEditRiadok02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok02.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok02.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok02.TabIndex = 75
        Me.BCalcEditRiadok02.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem3
        Me.BLayoutControlItem3.Control = Me.BLabel2
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(113, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(350, 24)
        Me.BLayoutControlItem3.TextVisible = False
        'BLabel2
        Me.BLabel2.Location = New System.Drawing.Point(124, 1401)
        Me.BLabel2.Name = "BLabel2"
        Me.BLabel2.Size = New System.Drawing.Size(340, 20)
        Me.BLabel2.TabIndex = 74
        Me.BLabel2.Text = "zamestnanci na plný pracovný čas"
        Me.BLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem2
        Me.BLayoutControlItem2.Control = Me.BCalcEditRiadok01
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(463, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem2.Text = "1"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Left
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(24, 0)
        Me.BLayoutControlItem2.TextToControlDistance = 0
        'BLayoutControlItem7
        Me.BLayoutControlItem7.Control = Me.BLabel27
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(113, 48)
        Me.BLayoutControlItem7.TextVisible = False
        'BLabel27
        Me.BLabel27.Location = New System.Drawing.Point(11, 1401)
        Me.BLabel27.Name = "BLabel27"
        Me.BLabel27.Size = New System.Drawing.Size(103, 44)
        Me.BLabel27.TabIndex = 78
        Me.BLabel27.Text = "v tom"
        Me.BLabel27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlGroup3
        Me.BLayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.BLayoutControlItem13, Me.BLayoutControlItem14, Me.BLayoutControlItem15, Me.BLayoutControlItem87, Me.BLayoutControlItem86, Me.BLayoutControlItem85, Me.BLayoutControlItem84})
        Me.BLayoutControlGroup3.Location = New System.Drawing.Point(0, 201)
        Me.BLayoutControlGroup3.Name = "BLayoutControlGroup3"
        Me.BLayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup3.Size = New System.Drawing.Size(617, 123)
        Me.BLayoutControlGroup3.Text = "B ODPRACOVANÉ HODINY"
        'BLayoutControlItem11
        Me.BLayoutControlItem11.Control = Me.BLabel31
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem11.TextVisible = False
        'BLabel31
        Me.BLabel31.Location = New System.Drawing.Point(11, 1548)
        Me.BLabel31.Name = "BLabel31"
        Me.BLabel31.Size = New System.Drawing.Size(453, 20)
        Me.BLabel31.TabIndex = 82
        Me.BLabel31.Text = "Celkový počet hodín odpracovaných všetkými zamestnancami (vrátane nadčasov) "
        Me.BLabel31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem12
        Me.BLayoutControlItem12.Control = Me.BLabel32
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(150, 48)
        Me.BLayoutControlItem12.TextVisible = False
        'BLabel32
        Me.BLabel32.Location = New System.Drawing.Point(11, 1572)
        Me.BLabel32.Name = "BLabel32"
        Me.BLabel32.Size = New System.Drawing.Size(140, 44)
        Me.BLabel32.TabIndex = 83
        Me.BLabel32.Text = "v tom"
        Me.BLabel32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem13
        Me.BLayoutControlItem13.Control = Me.BLabel33
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(150, 24)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem13.TextVisible = False
        'BLabel33
        Me.BLabel33.Location = New System.Drawing.Point(161, 1572)
        Me.BLabel33.Name = "BLabel33"
        Me.BLabel33.Size = New System.Drawing.Size(303, 20)
        Me.BLabel33.TabIndex = 84
        Me.BLabel33.Text = "odpracovaných zamestnancami na plný pracovný čas"
        Me.BLabel33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem14
        Me.BLayoutControlItem14.Control = Me.BLabel34
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(150, 48)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem14.TextVisible = False
        'BLabel34
        Me.BLabel34.Location = New System.Drawing.Point(161, 1596)
        Me.BLabel34.Name = "BLabel34"
        Me.BLabel34.Size = New System.Drawing.Size(303, 20)
        Me.BLabel34.TabIndex = 85
        Me.BLabel34.Text = "odpracovaných zamestnancami na kratší pracovný čas"
        Me.BLabel34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem15
        Me.BLayoutControlItem15.Control = Me.BLabel35
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem15.TextVisible = False
        'BLabel35
        Me.BLabel35.Location = New System.Drawing.Point(11, 1620)
        Me.BLabel35.Name = "BLabel35"
        Me.BLabel35.Size = New System.Drawing.Size(453, 20)
        Me.BLabel35.TabIndex = 86
        Me.BLabel35.Text = "Celkový počet hodín odpracovaných žiakmi (učňami) v období odbornej výuky"
        Me.BLabel35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem87
        Me.BLayoutControlItem87.Control = Me.BCalcEditRiadok10
        Me.BLayoutControlItem87.Location = New System.Drawing.Point(463, 72)
        Me.BLayoutControlItem87.Name = "BLayoutControlItem87"
        Me.BLayoutControlItem87.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem87.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem87.Text = "10"
        Me.BLayoutControlItem87.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem87.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem87.TextToControlDistance = 5
        'BCalcEditRiadok10
        Me.BCalcEditRiadok10.EnterIndex = 0
        Me.BCalcEditRiadok10.EnterStop = False
        Me.BCalcEditRiadok10.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok10.Location = New System.Drawing.Point(499, 1620)
        Me.BCalcEditRiadok10.Name = "BCalcEditRiadok10"
        Me.BCalcEditRiadok10.NemenitDisabledColor = False
        Me.BCalcEditRiadok10.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok10.NezobrazovatNulu = False
        Me.BCalcEditRiadok10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok10.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok10.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok10.TabIndex = 158
        Me.BCalcEditRiadok10.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem86
        Me.BLayoutControlItem86.Control = Me.BCalcEditRiadok09
        Me.BLayoutControlItem86.Location = New System.Drawing.Point(463, 48)
        Me.BLayoutControlItem86.Name = "BLayoutControlItem86"
        Me.BLayoutControlItem86.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem86.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem86.Text = "9"
        Me.BLayoutControlItem86.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem86.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem86.TextToControlDistance = 5
        'BCalcEditRiadok09
        Me.BCalcEditRiadok09.EnterIndex = 0
        Me.BCalcEditRiadok09.EnterStop = False
        Me.BCalcEditRiadok09.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok09.Location = New System.Drawing.Point(499, 1596)
        Me.BCalcEditRiadok09.Name = "BCalcEditRiadok09"
        Me.BCalcEditRiadok09.NemenitDisabledColor = False
        Me.BCalcEditRiadok09.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok09.NezobrazovatNulu = False
        Me.BCalcEditRiadok09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok09.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok09.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok09.TabIndex = 157
        Me.BCalcEditRiadok09.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem85
        Me.BLayoutControlItem85.Control = Me.BCalcEditRiadok08
        Me.BLayoutControlItem85.Location = New System.Drawing.Point(463, 24)
        Me.BLayoutControlItem85.Name = "BLayoutControlItem85"
        Me.BLayoutControlItem85.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem85.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem85.Text = "8"
        Me.BLayoutControlItem85.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem85.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem85.TextToControlDistance = 5
        'BCalcEditRiadok08
        Me.BCalcEditRiadok08.EnterIndex = 0
        Me.BCalcEditRiadok08.EnterStop = False
        Me.BCalcEditRiadok08.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok08.Location = New System.Drawing.Point(499, 1572)
        Me.BCalcEditRiadok08.Name = "BCalcEditRiadok08"
        Me.BCalcEditRiadok08.NemenitDisabledColor = False
        Me.BCalcEditRiadok08.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok08.NezobrazovatNulu = False
        Me.BCalcEditRiadok08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok08.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok08.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok08.TabIndex = 156
        Me.BCalcEditRiadok08.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem84
        Me.BLayoutControlItem84.Control = Me.BCalcEditRiadok07
        Me.BLayoutControlItem84.Location = New System.Drawing.Point(463, 0)
        Me.BLayoutControlItem84.Name = "BLayoutControlItem84"
        Me.BLayoutControlItem84.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem84.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem84.Text = "7"
        Me.BLayoutControlItem84.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem84.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem84.TextToControlDistance = 5
        'BCalcEditRiadok07
        Me.BCalcEditRiadok07.EnterIndex = 0
        Me.BCalcEditRiadok07.EnterStop = False
        Me.BCalcEditRiadok07.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok07.Location = New System.Drawing.Point(499, 1548)
        Me.BCalcEditRiadok07.Name = "BCalcEditRiadok07"
        Me.BCalcEditRiadok07.NemenitDisabledColor = False
        Me.BCalcEditRiadok07.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok07.NezobrazovatNulu = False
        Me.BCalcEditRiadok07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok07.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok07.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok07.TabIndex = 155
        Me.BCalcEditRiadok07.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlGroup4
        Me.BLayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem91, Me.BLayoutControlItem90, Me.BLayoutControlItem89, Me.BLayoutControlItem88})
        Me.BLayoutControlGroup4.Location = New System.Drawing.Point(0, 324)
        Me.BLayoutControlGroup4.Name = "BLayoutControlGroup4"
        Me.BLayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup4.Size = New System.Drawing.Size(617, 123)
        Me.BLayoutControlGroup4.Text = "C PLATENÉ HODINY"
        'BLayoutControlItem16
        Me.BLayoutControlItem16.Control = Me.BLabel36
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem16.TextVisible = False
        'BLabel36
        Me.BLabel36.Location = New System.Drawing.Point(11, 1671)
        Me.BLabel36.Name = "BLabel36"
        Me.BLabel36.Size = New System.Drawing.Size(453, 20)
        Me.BLabel36.TabIndex = 87
        Me.BLabel36.Text = "Celkový počet hodín platených všetkým zamestnancom "
        Me.BLabel36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem17
        Me.BLayoutControlItem17.Control = Me.BLabel37
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(150, 48)
        Me.BLayoutControlItem17.TextVisible = False
        'BLabel37
        Me.BLabel37.Location = New System.Drawing.Point(11, 1695)
        Me.BLabel37.Name = "BLabel37"
        Me.BLabel37.Size = New System.Drawing.Size(140, 44)
        Me.BLabel37.TabIndex = 88
        Me.BLabel37.Text = "v tom"
        Me.BLabel37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem18
        Me.BLayoutControlItem18.Control = Me.BLabel38
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(150, 24)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem18.TextVisible = False
        'BLabel38
        Me.BLabel38.Location = New System.Drawing.Point(161, 1695)
        Me.BLabel38.Name = "BLabel38"
        Me.BLabel38.Size = New System.Drawing.Size(303, 20)
        Me.BLabel38.TabIndex = 89
        Me.BLabel38.Text = "zamestnancom na plný pracovný čas"
        Me.BLabel38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem19
        Me.BLayoutControlItem19.Control = Me.BLabel39
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(150, 48)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(313, 24)
        Me.BLayoutControlItem19.TextVisible = False
        'BLabel39
        Me.BLabel39.Location = New System.Drawing.Point(161, 1719)
        Me.BLabel39.Name = "BLabel39"
        Me.BLabel39.Size = New System.Drawing.Size(303, 20)
        Me.BLabel39.TabIndex = 90
        Me.BLabel39.Text = "zamestnancom na kratší pracovný čas"
        Me.BLabel39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem20
        Me.BLayoutControlItem20.Control = Me.BLabel40
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem20.TextVisible = False
        'BLabel40
        Me.BLabel40.Location = New System.Drawing.Point(11, 1743)
        Me.BLabel40.Name = "BLabel40"
        Me.BLabel40.Size = New System.Drawing.Size(453, 20)
        Me.BLabel40.TabIndex = 91
        Me.BLabel40.Text = "Celkový počet hodín platených žiakom (učňom) v období odbornej výuky"
        Me.BLabel40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem91
        Me.BLayoutControlItem91.Control = Me.BCalcEditRiadok14
        Me.BLayoutControlItem91.Location = New System.Drawing.Point(463, 72)
        Me.BLayoutControlItem91.Name = "BLayoutControlItem91"
        Me.BLayoutControlItem91.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem91.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem91.Text = "14"
        Me.BLayoutControlItem91.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem91.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem91.TextToControlDistance = 5
        'BCalcEditRiadok14
        Me.BCalcEditRiadok14.EnterIndex = 0
        Me.BCalcEditRiadok14.EnterStop = False
        Me.BCalcEditRiadok14.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok14.Location = New System.Drawing.Point(499, 1743)
        Me.BCalcEditRiadok14.Name = "BCalcEditRiadok14"
        Me.BCalcEditRiadok14.NemenitDisabledColor = False
        Me.BCalcEditRiadok14.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok14.NezobrazovatNulu = False
        Me.BCalcEditRiadok14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok14.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok14.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok14.TabIndex = 162
        Me.BCalcEditRiadok14.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem90
        Me.BLayoutControlItem90.Control = Me.BCalcEditRiadok13
        Me.BLayoutControlItem90.Location = New System.Drawing.Point(463, 48)
        Me.BLayoutControlItem90.Name = "BLayoutControlItem90"
        Me.BLayoutControlItem90.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem90.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem90.Text = "13"
        Me.BLayoutControlItem90.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem90.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem90.TextToControlDistance = 5
        'BCalcEditRiadok13
        Me.BCalcEditRiadok13.EnterIndex = 0
        Me.BCalcEditRiadok13.EnterStop = False
        Me.BCalcEditRiadok13.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok13.Location = New System.Drawing.Point(499, 1719)
        Me.BCalcEditRiadok13.Name = "BCalcEditRiadok13"
        Me.BCalcEditRiadok13.NemenitDisabledColor = False
        Me.BCalcEditRiadok13.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok13.NezobrazovatNulu = False
        Me.BCalcEditRiadok13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok13.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok13.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok13.TabIndex = 161
        Me.BCalcEditRiadok13.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem89
        Me.BLayoutControlItem89.Control = Me.BCalcEditRiadok12
        Me.BLayoutControlItem89.Location = New System.Drawing.Point(463, 24)
        Me.BLayoutControlItem89.Name = "BLayoutControlItem89"
        Me.BLayoutControlItem89.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem89.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem89.Text = "12"
        Me.BLayoutControlItem89.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem89.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem89.TextToControlDistance = 5
        'BCalcEditRiadok12
        Me.BCalcEditRiadok12.EnterIndex = 0
        Me.BCalcEditRiadok12.EnterStop = False
        Me.BCalcEditRiadok12.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok12.Location = New System.Drawing.Point(499, 1695)
        Me.BCalcEditRiadok12.Name = "BCalcEditRiadok12"
        Me.BCalcEditRiadok12.NemenitDisabledColor = False
        Me.BCalcEditRiadok12.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok12.NezobrazovatNulu = False
        Me.BCalcEditRiadok12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok12.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok12.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok12.TabIndex = 160
        Me.BCalcEditRiadok12.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlItem88
        Me.BLayoutControlItem88.Control = Me.BCalcEditRiadok11
        Me.BLayoutControlItem88.Location = New System.Drawing.Point(463, 0)
        Me.BLayoutControlItem88.Name = "BLayoutControlItem88"
        Me.BLayoutControlItem88.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem88.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem88.Text = "11"
        Me.BLayoutControlItem88.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem88.TextSize = New System.Drawing.Size(20, 0)
        Me.BLayoutControlItem88.TextToControlDistance = 5
        'BCalcEditRiadok11
        Me.BCalcEditRiadok11.EnterIndex = 0
        Me.BCalcEditRiadok11.EnterStop = False
        Me.BCalcEditRiadok11.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok11.Location = New System.Drawing.Point(499, 1671)
        Me.BCalcEditRiadok11.Name = "BCalcEditRiadok11"
        Me.BCalcEditRiadok11.NemenitDisabledColor = False
        Me.BCalcEditRiadok11.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok11.NezobrazovatNulu = False
        Me.BCalcEditRiadok11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok11.Size = New System.Drawing.Size(113, 20)
        Me.BCalcEditRiadok11.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok11.TabIndex = 159
        Me.BCalcEditRiadok11.ZobrazovatNulyZaDesCiarkou = False
        'BLayoutControlGroup5
        Me.BLayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem21, Me.BLayoutControlItem92, Me.BLayoutControlItem93, Me.BLayoutControlItem23, Me.BLayoutControlItem24, Me.BLayoutControlItem94, Me.BLayoutControlItem22, Me.BLayoutControlItem25, Me.BLayoutControlItem95, Me.BLayoutControlItem96, Me.BLayoutControlItem27, Me.BLayoutControlItem28, Me.BLayoutControlItem97, Me.BLayoutControlItem98, Me.BLayoutControlItem29, Me.BLayoutControlItem99, Me.BLayoutControlItem30, Me.BLayoutControlItem31, Me.BLayoutControlItem100, Me.BLayoutControlItem26, Me.BLayoutControlItem32, Me.BLayoutControlItem33, Me.BLayoutControlItem35, Me.BLayoutControlItem36, Me.BLayoutControlItem37, Me.BLayoutControlItem38, Me.BLayoutControlItem39, Me.BLayoutControlItem34, Me.BLayoutControlItem40, Me.BLayoutControlItem41, Me.BLayoutControlItem42, Me.BLayoutControlItem44, Me.BLayoutControlItem111, Me.BLayoutControlItem110, Me.BLayoutControlItem109, Me.BLayoutControlItem108, Me.BLayoutControlItem107, Me.BLayoutControlItem106, Me.BLayoutControlItem105, Me.BLayoutControlItem104, Me.BLayoutControlItem103, Me.BLayoutControlItem102, Me.BLayoutControlItem101, Me.BLayoutControlItem43, Me.BLayoutControlItem45, Me.BLayoutControlItem46, Me.BLayoutControlItem47, Me.BLayoutControlItem48, Me.BLayoutControlItem49, Me.BLayoutControlItem50, Me.BLayoutControlItem52, Me.BLayoutControlItem54, Me.BLayoutControlItem53, Me.BLayoutControlItem55, Me.BLayoutControlItem56, Me.BLayoutControlItem57, Me.BLayoutControlItem123, Me.BLayoutControlItem122, Me.BLayoutControlItem121, Me.BLayoutControlItem120, Me.BLayoutControlItem119, Me.BLayoutControlItem118, Me.BLayoutControlItem117, Me.BLayoutControlItem116, Me.BLayoutControlItem115, Me.BLayoutControlItem114, Me.BLayoutControlItem113, Me.BLayoutControlItem112, Me.BLayoutControlItem51, Me.BLayoutControlItem58, Me.BLayoutControlItem59, Me.BLayoutControlItem60, Me.BLayoutControlItem61, Me.BLayoutControlItem63, Me.BLayoutControlItem64, Me.BLayoutControlItem65, Me.BLayoutControlItem66, Me.BLayoutControlItem67, Me.BLayoutControlItem68, Me.BLayoutControlItem70, Me.BLayoutControlItem71, Me.BLayoutControlItem62, Me.BLayoutControlItem69, Me.BLayoutControlItem72, Me.BLayoutControlItem136, Me.BLayoutControlItem135, Me.BLayoutControlItem134, Me.BLayoutControlItem133, Me.BLayoutControlItem132, Me.BLayoutControlItem131, Me.BLayoutControlItem130, Me.BLayoutControlItem129, Me.BLayoutControlItem128, Me.BLayoutControlItem127, Me.BLayoutControlItem126, Me.BLayoutControlItem125, Me.BLayoutControlItem124, Me.BLayoutControlItem73, Me.BLayoutControlItem80, Me.BLayoutControlItem79, Me.BLayoutControlItem78, Me.BLayoutControlItem77, Me.BLayoutControlItem76, Me.BLayoutControlItem75, Me.BLayoutControlItem74, Me.BLayoutControlItem145, Me.BLayoutControlItem146, Me.BLayoutControlItem144, Me.BLayoutControlItem143, Me.BLayoutControlItem142, Me.BLayoutControlItem141, Me.BLayoutControlItem140, Me.BLayoutControlItem139, Me.BLayoutControlItem138, Me.BLayoutControlItem137})
        Me.BLayoutControlGroup5.Location = New System.Drawing.Point(0, 447)
        Me.BLayoutControlGroup5.Name = "BLayoutControlGroup5"
        Me.BLayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup5.Size = New System.Drawing.Size(617, 1323)
        Me.BLayoutControlGroup5.Text = "D ÚPLNÉ NÁKLADY PRÁCE (v EUR)"
        'BLayoutControlItem21
        Me.BLayoutControlItem21.Control = Me.BLabel41
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem21.TextVisible = False
        'BLabel41
        Me.BLabel41.Location = New System.Drawing.Point(11, 1794)
        Me.BLabel41.Name = "BLabel41"
        Me.BLabel41.Size = New System.Drawing.Size(453, 20)
        Me.BLabel41.TabIndex = 92
        Me.BLabel41.Text = "Základné (tarifné) mzdy za prácu spolu (v EUR) "
        Me.BLabel41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'BLayoutControlItem92
        Me.BLayoutControlItem92.Control = Me.BCalcEditRiadok15
    End Sub

End Class
End Namespace
