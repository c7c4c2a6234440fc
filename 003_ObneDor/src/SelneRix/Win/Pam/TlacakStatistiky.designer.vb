Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits TlacakSelneRix

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.BCalcEditTab5_13.TabIndex = 59
        Me.BCalcEditTab5_13.ZobrazovatNulyZaDesCiarkou = False
        Me.LayoutControlItem46.Control = Me.BCalcEditTab5_14
        Me.LayoutControlItem46.Location = New System.Drawing.Point(428, 428)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem46.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem46.TextVisible = False
        '
        'BCalcEditTab5_14
        '
        Me.BCalcEditTab5_14.EnterIndex = 0
        Me.BCalcEditTab5_14.EnterStop = False
        Me.BCalcEditTab5_14.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_14.Location = New System.Drawing.Point(436, 1128)
        Me.BCalcEditTab5_14.Name = "BCalcEditTab5_14"
        Me.BCalcEditTab5_14.NemenitDisabledColor = False
        Me.BCalcEditTab5_14.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_14.NezobrazovatNulu = False
        Me.BCalcEditTab5_14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_14.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_14.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_14.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_14.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_14.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_14.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_14.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_14.TabIndex = 60
        Me.BCalcEditTab5_14.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BCalcEditTab5_15
        Me.LayoutControlItem47.Location = New System.Drawing.Point(428, 452)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem47.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem47.TextVisible = False
        '
        'BCalcEditTab5_15
        '
        Me.BCalcEditTab5_15.EnterIndex = 0
        Me.BCalcEditTab5_15.EnterStop = False
        Me.BCalcEditTab5_15.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_15.Location = New System.Drawing.Point(436, 1152)
        Me.BCalcEditTab5_15.Name = "BCalcEditTab5_15"
        Me.BCalcEditTab5_15.NemenitDisabledColor = False
        Me.BCalcEditTab5_15.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_15.NezobrazovatNulu = False
        Me.BCalcEditTab5_15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_15.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_15.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_15.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_15.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_15.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_15.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_15.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_15.TabIndex = 61
        Me.BCalcEditTab5_15.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.BCalcEditTab5_16
        Me.LayoutControlItem48.Location = New System.Drawing.Point(428, 476)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem48.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem48.TextVisible = False
        '
        'BCalcEditTab5_16
        '
        Me.BCalcEditTab5_16.EnterIndex = 0
        Me.BCalcEditTab5_16.EnterStop = False
        Me.BCalcEditTab5_16.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_16.Location = New System.Drawing.Point(436, 1176)
        Me.BCalcEditTab5_16.Name = "BCalcEditTab5_16"
        Me.BCalcEditTab5_16.NemenitDisabledColor = False
        Me.BCalcEditTab5_16.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_16.NezobrazovatNulu = False
        Me.BCalcEditTab5_16.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_16.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_16.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_16.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_16.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_16.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_16.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_16.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_16.TabIndex = 62
        Me.BCalcEditTab5_16.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BCalcEditTab5_17
        Me.LayoutControlItem49.Location = New System.Drawing.Point(428, 500)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem49.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem49.TextVisible = False
        '
        'BCalcEditTab5_17
        '
        Me.BCalcEditTab5_17.EnterIndex = 0
        Me.BCalcEditTab5_17.EnterStop = False
        Me.BCalcEditTab5_17.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_17.Location = New System.Drawing.Point(436, 1200)
        Me.BCalcEditTab5_17.Name = "BCalcEditTab5_17"
        Me.BCalcEditTab5_17.NemenitDisabledColor = False
        Me.BCalcEditTab5_17.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_17.NezobrazovatNulu = False
        Me.BCalcEditTab5_17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_17.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_17.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_17.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_17.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_17.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_17.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_17.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_17.TabIndex = 63
        Me.BCalcEditTab5_17.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BCalcEditTab5_18
        Me.LayoutControlItem50.Location = New System.Drawing.Point(428, 524)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem50.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem50.TextVisible = False
        '
        'BCalcEditTab5_18
        '
        Me.BCalcEditTab5_18.EnterIndex = 0
        Me.BCalcEditTab5_18.EnterStop = False
        Me.BCalcEditTab5_18.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_18.Location = New System.Drawing.Point(436, 1224)
        Me.BCalcEditTab5_18.Name = "BCalcEditTab5_18"
        Me.BCalcEditTab5_18.NemenitDisabledColor = False
        Me.BCalcEditTab5_18.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_18.NezobrazovatNulu = False
        Me.BCalcEditTab5_18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_18.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_18.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_18.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_18.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_18.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_18.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_18.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_18.TabIndex = 64
        Me.BCalcEditTab5_18.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.BCalcEditTab5_19
        Me.LayoutControlItem51.Location = New System.Drawing.Point(428, 548)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem51.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem51.TextVisible = False
        '
        'BCalcEditTab5_19
        '
        Me.BCalcEditTab5_19.EnterIndex = 0
        Me.BCalcEditTab5_19.EnterStop = False
        Me.BCalcEditTab5_19.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_19.Location = New System.Drawing.Point(436, 1248)
        Me.BCalcEditTab5_19.Name = "BCalcEditTab5_19"
        Me.BCalcEditTab5_19.NemenitDisabledColor = False
        Me.BCalcEditTab5_19.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_19.NezobrazovatNulu = False
        Me.BCalcEditTab5_19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_19.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_19.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_19.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_19.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_19.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_19.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_19.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_19.TabIndex = 65
        Me.BCalcEditTab5_19.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.BCalcEditTab5_20
        Me.LayoutControlItem52.Location = New System.Drawing.Point(428, 572)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem52.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem52.TextVisible = False
        '
        'BCalcEditTab5_20
        '
        Me.BCalcEditTab5_20.EnterIndex = 0
        Me.BCalcEditTab5_20.EnterStop = False
        Me.BCalcEditTab5_20.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_20.Location = New System.Drawing.Point(436, 1272)
        Me.BCalcEditTab5_20.Name = "BCalcEditTab5_20"
        Me.BCalcEditTab5_20.NemenitDisabledColor = False
        Me.BCalcEditTab5_20.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_20.NezobrazovatNulu = False
        Me.BCalcEditTab5_20.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_20.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_20.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_20.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_20.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_20.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_20.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_20.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_20.TabIndex = 66
        Me.BCalcEditTab5_20.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BCalcEditTab5_9
        Me.LayoutControlItem41.Location = New System.Drawing.Point(428, 308)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem41.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem41.TextVisible = False
        '
        'BCalcEditTab5_9
        '
        Me.BCalcEditTab5_9.EnterIndex = 0
        Me.BCalcEditTab5_9.EnterStop = False
        Me.BCalcEditTab5_9.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_9.Location = New System.Drawing.Point(436, 1008)
        Me.BCalcEditTab5_9.Name = "BCalcEditTab5_9"
        Me.BCalcEditTab5_9.NemenitDisabledColor = False
        Me.BCalcEditTab5_9.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_9.NezobrazovatNulu = False
        Me.BCalcEditTab5_9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_9.Properties.Mask.EditMask = "n1"
        Me.BCalcEditTab5_9.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_9.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_9.TabIndex = 55
        Me.BCalcEditTab5_9.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.BCalcEditTab5_8
        Me.LayoutControlItem40.Location = New System.Drawing.Point(428, 284)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem40.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem40.TextVisible = False
        '
        'BCalcEditTab5_8
        '
        Me.BCalcEditTab5_8.EnterIndex = 0
        Me.BCalcEditTab5_8.EnterStop = False
        Me.BCalcEditTab5_8.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_8.Location = New System.Drawing.Point(436, 984)
        Me.BCalcEditTab5_8.Name = "BCalcEditTab5_8"
        Me.BCalcEditTab5_8.NemenitDisabledColor = False
        Me.BCalcEditTab5_8.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_8.NezobrazovatNulu = False
        Me.BCalcEditTab5_8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_8.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_8.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_8.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_8.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_8.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_8.TabIndex = 54
        Me.BCalcEditTab5_8.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BCalcEditTab5_7
        Me.LayoutControlItem39.Location = New System.Drawing.Point(428, 260)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem39.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem39.TextVisible = False
        '
        'BCalcEditTab5_7
        '
        Me.BCalcEditTab5_7.EnterIndex = 0
        Me.BCalcEditTab5_7.EnterStop = False
        Me.BCalcEditTab5_7.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_7.Location = New System.Drawing.Point(436, 960)
        Me.BCalcEditTab5_7.Name = "BCalcEditTab5_7"
        Me.BCalcEditTab5_7.NemenitDisabledColor = False
        Me.BCalcEditTab5_7.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_7.NezobrazovatNulu = False
        Me.BCalcEditTab5_7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_7.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_7.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_7.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_7.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_7.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_7.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_7.TabIndex = 53
        Me.BCalcEditTab5_7.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BCalcEditTab5_6
        Me.LayoutControlItem38.Location = New System.Drawing.Point(428, 236)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem38.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem38.TextVisible = False
        '
        'BCalcEditTab5_6
        '
        Me.BCalcEditTab5_6.EnterIndex = 0
        Me.BCalcEditTab5_6.EnterStop = False
        Me.BCalcEditTab5_6.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_6.Location = New System.Drawing.Point(436, 936)
        Me.BCalcEditTab5_6.Name = "BCalcEditTab5_6"
        Me.BCalcEditTab5_6.NemenitDisabledColor = False
        Me.BCalcEditTab5_6.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_6.NezobrazovatNulu = False
        Me.BCalcEditTab5_6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_6.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_6.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_6.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_6.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_6.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_6.TabIndex = 52
        Me.BCalcEditTab5_6.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditTab5_3
        Me.LayoutControlItem11.Location = New System.Drawing.Point(428, 164)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem11.TextVisible = False
        '
        'BCalcEditTab5_3
        '
        Me.BCalcEditTab5_3.EnterIndex = 0
        Me.BCalcEditTab5_3.EnterStop = False
        Me.BCalcEditTab5_3.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_3.Location = New System.Drawing.Point(436, 864)
        Me.BCalcEditTab5_3.Name = "BCalcEditTab5_3"
        Me.BCalcEditTab5_3.NemenitDisabledColor = False
        Me.BCalcEditTab5_3.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_3.NezobrazovatNulu = False
        Me.BCalcEditTab5_3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_3.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_3.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_3.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_3.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_3.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_3.TabIndex = 30
        Me.BCalcEditTab5_3.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BLabel8
        Me.LayoutControlItem18.Location = New System.Drawing.Point(95, 188)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem18.TextVisible = False
        '
        'BLabel8
        '
        Me.BLabel8.Location = New System.Drawing.Point(103, 888)
        Me.BLabel8.Name = "BLabel8"
        Me.BLabel8.Size = New System.Drawing.Size(323, 20)
        Me.BLabel8.TabIndex = 32
        Me.BLabel8.Text = "ženy"
        Me.BLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLabel9
        Me.LayoutControlItem19.Location = New System.Drawing.Point(95, 212)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(333, 24)
        Me.LayoutControlItem19.TextVisible = False
        '
        'BLabel9
        '
        Me.BLabel9.Location = New System.Drawing.Point(103, 912)
        Me.BLabel9.Name = "BLabel9"
        Me.BLabel9.Size = New System.Drawing.Size(323, 20)
        Me.BLabel9.TabIndex = 33
        Me.BLabel9.Text = "zamestnanci na kratší pracovný čas"
        Me.BLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCalcEditTab5_5
        Me.LayoutControlItem21.Location = New System.Drawing.Point(428, 212)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem21.TextVisible = False
        '
        'BCalcEditTab5_5
        '
        Me.BCalcEditTab5_5.EnterIndex = 0
        Me.BCalcEditTab5_5.EnterStop = False
        Me.BCalcEditTab5_5.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_5.Location = New System.Drawing.Point(436, 912)
        Me.BCalcEditTab5_5.Name = "BCalcEditTab5_5"
        Me.BCalcEditTab5_5.NemenitDisabledColor = False
        Me.BCalcEditTab5_5.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_5.NezobrazovatNulu = False
        Me.BCalcEditTab5_5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_5.Properties.DisplayFormat.FormatString = "n0"
        Me.BCalcEditTab5_5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_5.Properties.EditFormat.FormatString = "n0"
        Me.BCalcEditTab5_5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditTab5_5.Properties.Mask.EditMask = "n0"
        Me.BCalcEditTab5_5.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_5.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_5.TabIndex = 35
        Me.BCalcEditTab5_5.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLabel4
        Me.LayoutControlItem14.Location = New System.Drawing.Point(214, 116)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem14.TextVisible = False
        '
        'BLabel4
        '
        Me.BLabel4.Location = New System.Drawing.Point(222, 816)
        Me.BLabel4.Name = "BLabel4"
        Me.BLabel4.Size = New System.Drawing.Size(204, 20)
        Me.BLabel4.TabIndex = 25
        Me.BLabel4.Text = "prepočítaný"
        Me.BLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLabel5
        Me.LayoutControlItem15.Location = New System.Drawing.Point(214, 140)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(214, 24)
        Me.LayoutControlItem15.TextVisible = False
        '
        'BLabel5
        '
        Me.BLabel5.Location = New System.Drawing.Point(222, 840)
        Me.BLabel5.Name = "BLabel5"
        Me.BLabel5.Size = New System.Drawing.Size(204, 20)
        Me.BLabel5.TabIndex = 26
        Me.BLabel5.Text = "vo fyzických osobách"
        Me.BLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(308, 24)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(309, 34)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditTab5_2
        Me.LayoutControlItem10.Location = New System.Drawing.Point(428, 140)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(189, 24)
        Me.LayoutControlItem10.TextVisible = False
        '
        'BCalcEditTab5_2
        '
        Me.BCalcEditTab5_2.EnterIndex = 0
        Me.BCalcEditTab5_2.EnterStop = False
        Me.BCalcEditTab5_2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_2.Location = New System.Drawing.Point(436, 840)
        Me.BCalcEditTab5_2.Name = "BCalcEditTab5_2"
        Me.BCalcEditTab5_2.NemenitDisabledColor = False
        Me.BCalcEditTab5_2.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_2.NezobrazovatNulu = False
        Me.BCalcEditTab5_2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditTab5_2.Properties.Mask.EditMask = "n1"
        Me.BCalcEditTab5_2.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_2.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_2.TabIndex = 29
        Me.BCalcEditTab5_2.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 106)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(617, 10)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCasHodiny
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem3.Text = "Čas potrebný na vedenie evid. (Hod)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(178, 13)
        '
        'BCalcEditCasHodiny
        '
        Me.BCalcEditCasHodiny.EnterIndex = 0
        Me.BCalcEditCasHodiny.EnterStop = False
        Me.BCalcEditCasHodiny.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCasHodiny.Location = New System.Drawing.Point(191, 758)
        Me.BCalcEditCasHodiny.Name = "BCalcEditCasHodiny"
        Me.BCalcEditCasHodiny.NemenitDisabledColor = False
        Me.BCalcEditCasHodiny.NezobrazovatKalkulacku = True
        Me.BCalcEditCasHodiny.NezobrazovatNulu = False
        Me.BCalcEditCasHodiny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCasHodiny.Size = New System.Drawing.Size(115, 20)
        Me.BCalcEditCasHodiny.StyleController = Me.BLayoutControl1
        Me.BCalcEditCasHodiny.TabIndex = 69
        Me.BCalcEditCasHodiny.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(308, 58)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(309, 48)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditCasMinuty
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem5.Text = "Čas potrebný na vedenie evid. (Min)"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(178, 13)
        '
        'BCalcEditCasMinuty
        '
        Me.BCalcEditCasMinuty.EnterIndex = 0
        Me.BCalcEditCasMinuty.EnterStop = False
        Me.BCalcEditCasMinuty.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCasMinuty.Location = New System.Drawing.Point(191, 782)
        Me.BCalcEditCasMinuty.Name = "BCalcEditCasMinuty"
        Me.BCalcEditCasMinuty.NemenitDisabledColor = False
        Me.BCalcEditCasMinuty.NezobrazovatKalkulacku = True
        Me.BCalcEditCasMinuty.NezobrazovatNulu = False
        Me.BCalcEditCasMinuty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCasMinuty.Size = New System.Drawing.Size(115, 20)
        Me.BCalcEditCasMinuty.StyleController = Me.BLayoutControl1
        Me.BCalcEditCasMinuty.TabIndex = 70
        Me.BCalcEditCasMinuty.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditZistovanieDO
        Me.LayoutControlItem2.Location = New System.Drawing.Point(308, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(309, 24)
        Me.LayoutControlItem2.Text = "Zisťovanie do dátumu"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(120, 20)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'BDateEditZistovanieDO
        '
        Me.BDateEditZistovanieDO.EditValue = Nothing
        Me.BDateEditZistovanieDO.EnterIndex = 0
        Me.BDateEditZistovanieDO.EnterStop = False
        Me.BDateEditZistovanieDO.HodnotaAutomatickyPamatat = False
        Me.BDateEditZistovanieDO.Location = New System.Drawing.Point(441, 700)
        Me.BDateEditZistovanieDO.Name = "BDateEditZistovanieDO"
        Me.BDateEditZistovanieDO.NoUpAndDown = True
        Me.BDateEditZistovanieDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZistovanieDO.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditZistovanieDO.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZistovanieDO.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZistovanieDO.Size = New System.Drawing.Size(174, 20)
        Me.BDateEditZistovanieDO.StyleController = Me.BLayoutControl1
        Me.BDateEditZistovanieDO.TabIndex = 68
        '
        'BCalcEditRiadok01
        '
        Me.BCalcEditRiadok01.EnterIndex = 0
        Me.BCalcEditRiadok01.EnterStop = False
        Me.BCalcEditRiadok01.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadok01.Location = New System.Drawing.Point(498, 1377)
        Me.BCalcEditRiadok01.Name = "BCalcEditRiadok01"
        Me.BCalcEditRiadok01.NemenitDisabledColor = False
        Me.BCalcEditRiadok01.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadok01.NezobrazovatNulu = False
        Me.BCalcEditRiadok01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadok01.Size = New System.Drawing.Size(114, 20)
        Me.BCalcEditRiadok01.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadok01.TabIndex = 72
        Me.BCalcEditRiadok01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 742)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(584, 54)
        Me.BLayoutControlGroup1.Text = "Ročný výkaz o úplných nákladoch práce (ÚNP 1-01)"
        '
        'BLabel1
        '
        Me.BLabel1.Location = New System.Drawing.Point(11, 1377)
        Me.BLabel1.Name = "BLabel1"
        Me.BLabel1.Size = New System.Drawing.Size(453, 20)
        Me.BLabel1.TabIndex = 73
        Me.BLabel1.Text = "Priemerný evidenčný počet zamestnancov vo fyzických osobách"
        Me.BLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLabel1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(463, 24)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LCGroupUNP
        '
        Me.LCGroupUNP.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem147, Me.BLayoutControlGroup2, Me.BLayoutControlGroup3, Me.BLayoutControlGroup4, Me.BLayoutControlGroup5})
        Me.LCGroupUNP.Location = New System.Drawing.Point(0, 1297)
        Me.LCGroupUNP.Name = "LCGroupUNP"
        Me.LCGroupUNP.OptionsItemText.TextToControlDistance = 5
        Me.LCGroupUNP.Size = New System.Drawing.Size(623, 1797)
        Me.LCGroupUNP.Text = "Ročný výkaz o úplných nákladoch práce (ÚNP 1-01)"
        '
        'BLayoutControlItem147
        '
        Me.BLayoutControlItem147.Control = Me.BCheckEditUNP101
        Me.BLayoutControlItem147.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem147.Name = "BLayoutControlItem147"
        Me.BLayoutControlItem147.Size = New System.Drawing.Size(617, 30)
        Me.BLayoutControlItem147.TextVisible = False
        '
        'BCheckEditUNP101
        '
        Me.BCheckEditUNP101.EnterIndex = 0
        Me.BCheckEditUNP101.EnterStop = False
        Me.BCheckEditUNP101.HodnotaAutomatickyPamatat = False
        Me.BCheckEditUNP101.Location = New System.Drawing.Point(8, 1326)
        Me.BCheckEditUNP101.Name = "BCheckEditUNP101"
        Me.BCheckEditUNP101.Properties.Caption = "Vytvoriť XML súbor pre odoslanie výkazu elektronicky"
        Me.BCheckEditUNP101.Size = New System.Drawing.Size(607, 20)
        Me.BCheckEditUNP101.StyleController = Me.BLayoutControl1
        Me.BCheckEditUNP101.TabIndex = 218
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem83, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem82, Me.BLayoutControlItem81, Me.BLayoutControlItem8, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem7})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(617, 171)
        Me.BLayoutControlGroup2.Text = "A POČET ZAMESTNANCOV"
        '
        'BLayoutControlItem83
        '
        Me.BLayoutControlItem83.Control = Me.BCalcEditRiadok06
        Me.BLayoutControlItem83.Location = New System.Drawing.Point(463, 120)
        Me.BLayoutControlItem83.Name = "BLayoutControlItem83"
    End Sub
End Class
End Namespace
