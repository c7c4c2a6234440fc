Namespace EcoSun.Win.Pam
Partial Class TlacakStatistiky
    Inherits TlacakEcoSun

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Me.BCalcEditB2_04_02.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_02.TabIndex = 264
        Me.BCalcEditB2_04_02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem194
        '
        Me.BLayoutControlItem194.Control = Me.BCalcEditB2_04_03
        Me.BLayoutControlItem194.Location = New System.Drawing.Point(404, 228)
        Me.BLayoutControlItem194.Name = "BLayoutControlItem194"
        Me.BLayoutControlItem194.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem194.Text = "3"
        Me.BLayoutControlItem194.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem194.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem194.TextToControlDistance = 5
        '
        'BCalcEditB2_04_03
        '
        Me.BCalcEditB2_04_03.EnterIndex = 0
        Me.BCalcEditB2_04_03.EnterStop = False
        Me.BCalcEditB2_04_03.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_03.Location = New System.Drawing.Point(437, 3351)
        Me.BCalcEditB2_04_03.Name = "BCalcEditB2_04_03"
        Me.BCalcEditB2_04_03.NemenitDisabledColor = False
        Me.BCalcEditB2_04_03.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_03.NezobrazovatNulu = False
        Me.BCalcEditB2_04_03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_03.Properties.DisplayFormat.FormatString = "N1"
        Me.BCalcEditB2_04_03.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_03.Properties.EditFormat.FormatString = "N2"
        Me.BCalcEditB2_04_03.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_03.Properties.MaskSettings.Set("mask", "N1")
        Me.BCalcEditB2_04_03.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_03.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_03.TabIndex = 265
        Me.BCalcEditB2_04_03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem195
        '
        Me.BLayoutControlItem195.Control = Me.BCalcEditB2_04_04
        Me.BLayoutControlItem195.Location = New System.Drawing.Point(404, 258)
        Me.BLayoutControlItem195.Name = "BLayoutControlItem195"
        Me.BLayoutControlItem195.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem195.Text = "4"
        Me.BLayoutControlItem195.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem195.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem195.TextToControlDistance = 5
        '
        'BCalcEditB2_04_04
        '
        Me.BCalcEditB2_04_04.EnterIndex = 0
        Me.BCalcEditB2_04_04.EnterStop = False
        Me.BCalcEditB2_04_04.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_04.Location = New System.Drawing.Point(437, 3381)
        Me.BCalcEditB2_04_04.Name = "BCalcEditB2_04_04"
        Me.BCalcEditB2_04_04.NemenitDisabledColor = False
        Me.BCalcEditB2_04_04.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_04.NezobrazovatNulu = False
        Me.BCalcEditB2_04_04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_04.Properties.DisplayFormat.FormatString = "N0"
        Me.BCalcEditB2_04_04.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_04.Properties.EditFormat.FormatString = "N0"
        Me.BCalcEditB2_04_04.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_04.Properties.MaskSettings.Set("mask", "N0")
        Me.BCalcEditB2_04_04.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_04.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_04.TabIndex = 266
        Me.BCalcEditB2_04_04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem196
        '
        Me.BLayoutControlItem196.Control = Me.BCalcEditB2_04_05
        Me.BLayoutControlItem196.Location = New System.Drawing.Point(404, 288)
        Me.BLayoutControlItem196.Name = "BLayoutControlItem196"
        Me.BLayoutControlItem196.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem196.Text = "5"
        Me.BLayoutControlItem196.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem196.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem196.TextToControlDistance = 5
        '
        'BCalcEditB2_04_05
        '
        Me.BCalcEditB2_04_05.EnterIndex = 0
        Me.BCalcEditB2_04_05.EnterStop = False
        Me.BCalcEditB2_04_05.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_05.Location = New System.Drawing.Point(437, 3411)
        Me.BCalcEditB2_04_05.Name = "BCalcEditB2_04_05"
        Me.BCalcEditB2_04_05.NemenitDisabledColor = False
        Me.BCalcEditB2_04_05.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_05.NezobrazovatNulu = False
        Me.BCalcEditB2_04_05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_05.Properties.DisplayFormat.FormatString = "N0"
        Me.BCalcEditB2_04_05.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_05.Properties.EditFormat.FormatString = "N0"
        Me.BCalcEditB2_04_05.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_05.Properties.MaskSettings.Set("mask", "N0")
        Me.BCalcEditB2_04_05.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_05.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_05.TabIndex = 267
        Me.BCalcEditB2_04_05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem197
        '
        Me.BLayoutControlItem197.Control = Me.BCalcEditB2_04_06
        Me.BLayoutControlItem197.Location = New System.Drawing.Point(404, 318)
        Me.BLayoutControlItem197.Name = "BLayoutControlItem197"
        Me.BLayoutControlItem197.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem197.Text = "6"
        Me.BLayoutControlItem197.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem197.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem197.TextToControlDistance = 5
        '
        'BCalcEditB2_04_06
        '
        Me.BCalcEditB2_04_06.EnterIndex = 0
        Me.BCalcEditB2_04_06.EnterStop = False
        Me.BCalcEditB2_04_06.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_06.Location = New System.Drawing.Point(437, 3441)
        Me.BCalcEditB2_04_06.Name = "BCalcEditB2_04_06"
        Me.BCalcEditB2_04_06.NemenitDisabledColor = False
        Me.BCalcEditB2_04_06.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_06.NezobrazovatNulu = False
        Me.BCalcEditB2_04_06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_06.Properties.DisplayFormat.FormatString = "N0"
        Me.BCalcEditB2_04_06.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_06.Properties.EditFormat.FormatString = "N0"
        Me.BCalcEditB2_04_06.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_06.Properties.MaskSettings.Set("mask", "N0")
        Me.BCalcEditB2_04_06.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_06.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_06.TabIndex = 268
        Me.BCalcEditB2_04_06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem198
        '
        Me.BLayoutControlItem198.Control = Me.BCalcEditB2_04_07
        Me.BLayoutControlItem198.Location = New System.Drawing.Point(404, 348)
        Me.BLayoutControlItem198.Name = "BLayoutControlItem198"
        Me.BLayoutControlItem198.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem198.Text = "7"
        Me.BLayoutControlItem198.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem198.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem198.TextToControlDistance = 5
        '
        'BCalcEditB2_04_07
        '
        Me.BCalcEditB2_04_07.EnterIndex = 0
        Me.BCalcEditB2_04_07.EnterStop = False
        Me.BCalcEditB2_04_07.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_07.Location = New System.Drawing.Point(437, 3471)
        Me.BCalcEditB2_04_07.Name = "BCalcEditB2_04_07"
        Me.BCalcEditB2_04_07.NemenitDisabledColor = False
        Me.BCalcEditB2_04_07.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_07.NezobrazovatNulu = False
        Me.BCalcEditB2_04_07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_07.Properties.DisplayFormat.FormatString = "N0"
        Me.BCalcEditB2_04_07.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_07.Properties.EditFormat.FormatString = "N0"
        Me.BCalcEditB2_04_07.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_07.Properties.MaskSettings.Set("mask", "N0")
        Me.BCalcEditB2_04_07.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_07.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_07.TabIndex = 269
        Me.BCalcEditB2_04_07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem199
        '
        Me.BLayoutControlItem199.Control = Me.BCalcEditB2_04_08
        Me.BLayoutControlItem199.Location = New System.Drawing.Point(404, 378)
        Me.BLayoutControlItem199.Name = "BLayoutControlItem199"
        Me.BLayoutControlItem199.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem199.Text = "8"
        Me.BLayoutControlItem199.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem199.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem199.TextToControlDistance = 5
        '
        'BCalcEditB2_04_08
        '
        Me.BCalcEditB2_04_08.EnterIndex = 0
        Me.BCalcEditB2_04_08.EnterStop = False
        Me.BCalcEditB2_04_08.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_08.Location = New System.Drawing.Point(437, 3501)
        Me.BCalcEditB2_04_08.Name = "BCalcEditB2_04_08"
        Me.BCalcEditB2_04_08.NemenitDisabledColor = False
        Me.BCalcEditB2_04_08.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_08.NezobrazovatNulu = False
        Me.BCalcEditB2_04_08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_08.Properties.DisplayFormat.FormatString = "N0"
        Me.BCalcEditB2_04_08.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_08.Properties.EditFormat.FormatString = "N0"
        Me.BCalcEditB2_04_08.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_08.Properties.MaskSettings.Set("mask", "N0")
        Me.BCalcEditB2_04_08.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_08.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_08.TabIndex = 270
        Me.BCalcEditB2_04_08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem200
        '
        Me.BLayoutControlItem200.Control = Me.BCalcEditB2_04_09
        Me.BLayoutControlItem200.Location = New System.Drawing.Point(404, 408)
        Me.BLayoutControlItem200.Name = "BLayoutControlItem200"
        Me.BLayoutControlItem200.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem200.Text = "9"
        Me.BLayoutControlItem200.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem200.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem200.TextToControlDistance = 5
        '
        'BCalcEditB2_04_09
        '
        Me.BCalcEditB2_04_09.EnterIndex = 0
        Me.BCalcEditB2_04_09.EnterStop = False
        Me.BCalcEditB2_04_09.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_09.Location = New System.Drawing.Point(437, 3531)
        Me.BCalcEditB2_04_09.Name = "BCalcEditB2_04_09"
        Me.BCalcEditB2_04_09.NemenitDisabledColor = False
        Me.BCalcEditB2_04_09.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_09.NezobrazovatNulu = False
        Me.BCalcEditB2_04_09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_09.Properties.DisplayFormat.FormatString = "N0"
        Me.BCalcEditB2_04_09.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_09.Properties.EditFormat.FormatString = "N0"
        Me.BCalcEditB2_04_09.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_09.Properties.MaskSettings.Set("mask", "N0")
        Me.BCalcEditB2_04_09.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_09.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_09.TabIndex = 271
        Me.BCalcEditB2_04_09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem201
        '
        Me.BLayoutControlItem201.Control = Me.BCalcEditB2_04_10
        Me.BLayoutControlItem201.Location = New System.Drawing.Point(404, 438)
        Me.BLayoutControlItem201.Name = "BLayoutControlItem201"
        Me.BLayoutControlItem201.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem201.Text = "10"
        Me.BLayoutControlItem201.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem201.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem201.TextToControlDistance = 5
        '
        'BCalcEditB2_04_10
        '
        Me.BCalcEditB2_04_10.EnterIndex = 0
        Me.BCalcEditB2_04_10.EnterStop = False
        Me.BCalcEditB2_04_10.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_10.Location = New System.Drawing.Point(437, 3561)
        Me.BCalcEditB2_04_10.Name = "BCalcEditB2_04_10"
        Me.BCalcEditB2_04_10.NemenitDisabledColor = False
        Me.BCalcEditB2_04_10.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_10.NezobrazovatNulu = False
        Me.BCalcEditB2_04_10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_10.Properties.DisplayFormat.FormatString = "N0"
        Me.BCalcEditB2_04_10.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_10.Properties.EditFormat.FormatString = "N0"
        Me.BCalcEditB2_04_10.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_10.Properties.MaskSettings.Set("mask", "N0")
        Me.BCalcEditB2_04_10.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_10.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_10.TabIndex = 272
        Me.BCalcEditB2_04_10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem202
        '
        Me.BLayoutControlItem202.Control = Me.BCalcEditB2_04_11
        Me.BLayoutControlItem202.Location = New System.Drawing.Point(404, 468)
        Me.BLayoutControlItem202.Name = "BLayoutControlItem202"
        Me.BLayoutControlItem202.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem202.Text = "11"
        Me.BLayoutControlItem202.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem202.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem202.TextToControlDistance = 5
        '
        'BCalcEditB2_04_11
        '
        Me.BCalcEditB2_04_11.EnterIndex = 0
        Me.BCalcEditB2_04_11.EnterStop = False
        Me.BCalcEditB2_04_11.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_11.Location = New System.Drawing.Point(437, 3591)
        Me.BCalcEditB2_04_11.Name = "BCalcEditB2_04_11"
        Me.BCalcEditB2_04_11.NemenitDisabledColor = False
        Me.BCalcEditB2_04_11.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_11.NezobrazovatNulu = False
        Me.BCalcEditB2_04_11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_11.Properties.DisplayFormat.FormatString = "N0"
        Me.BCalcEditB2_04_11.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_11.Properties.EditFormat.FormatString = "N0"
        Me.BCalcEditB2_04_11.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_11.Properties.MaskSettings.Set("mask", "N0")
        Me.BCalcEditB2_04_11.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_11.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_11.TabIndex = 273
        Me.BCalcEditB2_04_11.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem203
        '
        Me.BLayoutControlItem203.Control = Me.BCalcEditB2_04_KS
        Me.BLayoutControlItem203.Location = New System.Drawing.Point(404, 498)
        Me.BLayoutControlItem203.Name = "BLayoutControlItem203"
        Me.BLayoutControlItem203.Size = New System.Drawing.Size(213, 30)
        Me.BLayoutControlItem203.Text = "KS"
        Me.BLayoutControlItem203.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem203.TextSize = New System.Drawing.Size(20, 20)
        Me.BLayoutControlItem203.TextToControlDistance = 5
        Me.BLayoutControlItem203.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCalcEditB2_04_KS
        '
        Me.BCalcEditB2_04_KS.EnterIndex = 0
        Me.BCalcEditB2_04_KS.EnterStop = False
        Me.BCalcEditB2_04_KS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditB2_04_KS.Location = New System.Drawing.Point(437, 3621)
        Me.BCalcEditB2_04_KS.Name = "BCalcEditB2_04_KS"
        Me.BCalcEditB2_04_KS.NemenitDisabledColor = False
        Me.BCalcEditB2_04_KS.NezobrazovatKalkulacku = True
        Me.BCalcEditB2_04_KS.NezobrazovatNulu = False
        Me.BCalcEditB2_04_KS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditB2_04_KS.Properties.DisplayFormat.FormatString = "N1"
        Me.BCalcEditB2_04_KS.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_KS.Properties.EditFormat.FormatString = "N1"
        Me.BCalcEditB2_04_KS.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditB2_04_KS.Properties.MaskSettings.Set("mask", "N1")
        Me.BCalcEditB2_04_KS.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditB2_04_KS.StyleController = Me.BLayoutControl1
        Me.BCalcEditB2_04_KS.TabIndex = 274
        Me.BCalcEditB2_04_KS.ZobrazovatNulyZaDesCiarkou = False
        '
        'TlacakStatistiky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakStatistiky"
        Me.Size = New System.Drawing.Size(640, 501)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTypStatistiky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCTypStatistiky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPriemernyPocet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPriemernyPocet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetHodin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCPocetHodin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMzdy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCMzdy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCGroupModul491, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCGroupPraca2_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZistovanieOD.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZistovanieOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem148, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDoplnkovyKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTab5_2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCasHodiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCasMinuty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZistovanieDO.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditZistovanieDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCGroupUNP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem147, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditUNP101.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem110, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem109, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem108, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem107, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem106, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem105, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem104, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem103, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem102, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem101, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem123, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok46.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem122, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok45.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem121, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem119, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem118, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem117, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem116, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem115, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem114, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem113, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadok36.Properties, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
End Namespace
