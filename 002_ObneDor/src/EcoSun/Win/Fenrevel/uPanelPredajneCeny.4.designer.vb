Namespace EcoSun.Win.Fenrevel
Partial Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelPredajneCeny))
        Me.BDateEditPlatnostCeny7.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostCeny7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnostCeny7.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostCeny7.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditPlatnostCeny7.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostCeny7.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostCeny7.Size = New System.Drawing.Size(104, 20)
        Me.BDateEditPlatnostCeny7.StyleController = Me.BLayoutControlPredajneCeny
        Me.BDateEditPlatnostCeny7.TabIndex = 23
        '
        'BCalcEditCenaBezDph8
        '
        Me.BCalcEditCenaBezDph8.EnterIndex = 0
        Me.BCalcEditCenaBezDph8.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph8.EnterStop = False
        Me.BCalcEditCenaBezDph8.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph8.Location = New System.Drawing.Point(214, 378)
        Me.BCalcEditCenaBezDph8.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph8.Name = "BCalcEditCenaBezDph8"
        Me.BCalcEditCenaBezDph8.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph8.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph8.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaBezDph8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph8.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaBezDph8.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph8.TabIndex = 20
        Me.BCalcEditCenaBezDph8.Tag = "8B"
        Me.BCalcEditCenaBezDph8.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph8
        '
        Me.BCalcEditCenaSDph8.EnterIndex = 0
        Me.BCalcEditCenaSDph8.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph8.EnterStop = False
        Me.BCalcEditCenaSDph8.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph8.Location = New System.Drawing.Point(305, 378)
        Me.BCalcEditCenaSDph8.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph8.Name = "BCalcEditCenaSDph8"
        Me.BCalcEditCenaSDph8.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph8.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph8.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaSDph8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph8.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditCenaSDph8.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph8.TabIndex = 20
        Me.BCalcEditCenaSDph8.Tag = "8"
        Me.BCalcEditCenaSDph8.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph8S
        '
        Me.BCalcEditCenaBezDph8S.Enabled = False
        Me.BCalcEditCenaBezDph8S.EnterIndex = 0
        Me.BCalcEditCenaBezDph8S.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph8S.EnterStop = False
        Me.BCalcEditCenaBezDph8S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph8S.Location = New System.Drawing.Point(511, 378)
        Me.BCalcEditCenaBezDph8S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph8S.Name = "BCalcEditCenaBezDph8S"
        Me.BCalcEditCenaBezDph8S.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph8S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph8S.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph8S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaBezDph8S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph8S.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditCenaBezDph8S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph8S.TabIndex = 20
        Me.BCalcEditCenaBezDph8S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph8S
        '
        Me.BCalcEditCenaSDph8S.Enabled = False
        Me.BCalcEditCenaSDph8S.EnterIndex = 0
        Me.BCalcEditCenaSDph8S.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph8S.EnterStop = False
        Me.BCalcEditCenaSDph8S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph8S.Location = New System.Drawing.Point(605, 378)
        Me.BCalcEditCenaSDph8S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph8S.Name = "BCalcEditCenaSDph8S"
        Me.BCalcEditCenaSDph8S.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph8S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph8S.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph8S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaSDph8S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph8S.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaSDph8S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph8S.TabIndex = 20
        Me.BCalcEditCenaSDph8S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditPlatnostCeny8
        '
        Me.BDateEditPlatnostCeny8.EditValue = Nothing
        Me.BDateEditPlatnostCeny8.EnterIndex = 0
        Me.BDateEditPlatnostCeny8.EnterMoveNextControl = True
        Me.BDateEditPlatnostCeny8.EnterStop = False
        Me.BDateEditPlatnostCeny8.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostCeny8.Location = New System.Drawing.Point(397, 378)
        Me.BDateEditPlatnostCeny8.Margin = New System.Windows.Forms.Padding(2)
        Me.BDateEditPlatnostCeny8.Name = "BDateEditPlatnostCeny8"
        Me.BDateEditPlatnostCeny8.NoUpAndDown = True
        Me.BDateEditPlatnostCeny8.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostCeny8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlatnostCeny8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlatnostCeny8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditPlatnostCeny8.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditPlatnostCeny8.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostCeny8.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostCeny8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditPlatnostCeny8.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostCeny8.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditPlatnostCeny8.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostCeny8.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostCeny8.Size = New System.Drawing.Size(104, 20)
        Me.BDateEditPlatnostCeny8.StyleController = Me.BLayoutControlPredajneCeny
        Me.BDateEditPlatnostCeny8.TabIndex = 23
        '
        'BCalcEditPrirazka1
        '
        Me.BCalcEditPrirazka1.EnterIndex = 0
        Me.BCalcEditPrirazka1.EnterMoveNextControl = True
        Me.BCalcEditPrirazka1.EnterStop = False
        Me.BCalcEditPrirazka1.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka1.Location = New System.Drawing.Point(149, 196)
        Me.BCalcEditPrirazka1.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPrirazka1.Name = "BCalcEditPrirazka1"
        Me.BCalcEditPrirazka1.NemenitDisabledColor = False
        Me.BCalcEditPrirazka1.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka1.NezobrazovatNulu = False
        Me.BCalcEditPrirazka1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPrirazka1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPrirazka1.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditPrirazka1.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditPrirazka1.TabIndex = 18
        Me.BCalcEditPrirazka1.Tag = "1"
        Me.BCalcEditPrirazka1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrirazka2
        '
        Me.BCalcEditPrirazka2.EnterIndex = 0
        Me.BCalcEditPrirazka2.EnterMoveNextControl = True
        Me.BCalcEditPrirazka2.EnterStop = False
        Me.BCalcEditPrirazka2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka2.Location = New System.Drawing.Point(149, 222)
        Me.BCalcEditPrirazka2.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPrirazka2.Name = "BCalcEditPrirazka2"
        Me.BCalcEditPrirazka2.NemenitDisabledColor = False
        Me.BCalcEditPrirazka2.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka2.NezobrazovatNulu = False
        Me.BCalcEditPrirazka2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPrirazka2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPrirazka2.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditPrirazka2.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditPrirazka2.TabIndex = 18
        Me.BCalcEditPrirazka2.Tag = "2"
        Me.BCalcEditPrirazka2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrirazka3
        '
        Me.BCalcEditPrirazka3.EnterIndex = 0
        Me.BCalcEditPrirazka3.EnterMoveNextControl = True
        Me.BCalcEditPrirazka3.EnterStop = False
        Me.BCalcEditPrirazka3.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka3.Location = New System.Drawing.Point(149, 248)
        Me.BCalcEditPrirazka3.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPrirazka3.Name = "BCalcEditPrirazka3"
        Me.BCalcEditPrirazka3.NemenitDisabledColor = False
        Me.BCalcEditPrirazka3.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka3.NezobrazovatNulu = False
        Me.BCalcEditPrirazka3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPrirazka3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPrirazka3.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditPrirazka3.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditPrirazka3.TabIndex = 18
        Me.BCalcEditPrirazka3.Tag = "3"
        Me.BCalcEditPrirazka3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrirazka4
        '
        Me.BCalcEditPrirazka4.EnterIndex = 0
        Me.BCalcEditPrirazka4.EnterMoveNextControl = True
        Me.BCalcEditPrirazka4.EnterStop = False
        Me.BCalcEditPrirazka4.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka4.Location = New System.Drawing.Point(149, 274)
        Me.BCalcEditPrirazka4.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPrirazka4.Name = "BCalcEditPrirazka4"
        Me.BCalcEditPrirazka4.NemenitDisabledColor = False
        Me.BCalcEditPrirazka4.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka4.NezobrazovatNulu = False
        Me.BCalcEditPrirazka4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPrirazka4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPrirazka4.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditPrirazka4.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditPrirazka4.TabIndex = 18
        Me.BCalcEditPrirazka4.Tag = "4"
        Me.BCalcEditPrirazka4.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrirazka5
        '
        Me.BCalcEditPrirazka5.EnterIndex = 0
        Me.BCalcEditPrirazka5.EnterMoveNextControl = True
        Me.BCalcEditPrirazka5.EnterStop = False
        Me.BCalcEditPrirazka5.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka5.Location = New System.Drawing.Point(149, 300)
        Me.BCalcEditPrirazka5.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPrirazka5.Name = "BCalcEditPrirazka5"
        Me.BCalcEditPrirazka5.NemenitDisabledColor = False
        Me.BCalcEditPrirazka5.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka5.NezobrazovatNulu = False
        Me.BCalcEditPrirazka5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPrirazka5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPrirazka5.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditPrirazka5.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditPrirazka5.TabIndex = 18
        Me.BCalcEditPrirazka5.Tag = "5"
        Me.BCalcEditPrirazka5.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrirazka6
        '
        Me.BCalcEditPrirazka6.EnterIndex = 0
        Me.BCalcEditPrirazka6.EnterMoveNextControl = True
        Me.BCalcEditPrirazka6.EnterStop = False
        Me.BCalcEditPrirazka6.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka6.Location = New System.Drawing.Point(149, 326)
        Me.BCalcEditPrirazka6.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPrirazka6.Name = "BCalcEditPrirazka6"
        Me.BCalcEditPrirazka6.NemenitDisabledColor = False
        Me.BCalcEditPrirazka6.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka6.NezobrazovatNulu = False
        Me.BCalcEditPrirazka6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPrirazka6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPrirazka6.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditPrirazka6.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditPrirazka6.TabIndex = 18
        Me.BCalcEditPrirazka6.Tag = "6"
        Me.BCalcEditPrirazka6.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrirazka7
        '
        Me.BCalcEditPrirazka7.EnterIndex = 0
        Me.BCalcEditPrirazka7.EnterMoveNextControl = True
        Me.BCalcEditPrirazka7.EnterStop = False
        Me.BCalcEditPrirazka7.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka7.Location = New System.Drawing.Point(149, 352)
        Me.BCalcEditPrirazka7.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPrirazka7.Name = "BCalcEditPrirazka7"
        Me.BCalcEditPrirazka7.NemenitDisabledColor = False
        Me.BCalcEditPrirazka7.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka7.NezobrazovatNulu = False
        Me.BCalcEditPrirazka7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPrirazka7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPrirazka7.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditPrirazka7.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditPrirazka7.TabIndex = 18
        Me.BCalcEditPrirazka7.Tag = "7"
        Me.BCalcEditPrirazka7.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrirazka8
        '
        Me.BCalcEditPrirazka8.EnterIndex = 0
        Me.BCalcEditPrirazka8.EnterMoveNextControl = True
        Me.BCalcEditPrirazka8.EnterStop = False
        Me.BCalcEditPrirazka8.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrirazka8.Location = New System.Drawing.Point(149, 378)
        Me.BCalcEditPrirazka8.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPrirazka8.Name = "BCalcEditPrirazka8"
        Me.BCalcEditPrirazka8.NemenitDisabledColor = False
        Me.BCalcEditPrirazka8.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazka8.NezobrazovatNulu = False
        Me.BCalcEditPrirazka8.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPrirazka8.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPrirazka8.Size = New System.Drawing.Size(55, 20)
        Me.BCalcEditPrirazka8.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditPrirazka8.TabIndex = 18
        Me.BCalcEditPrirazka8.Tag = "8"
        Me.BCalcEditPrirazka8.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabelPrirRealna2
        '
        Me.BLabelPrirRealna2.Appearance.FontSizeDelta = -2
        Me.BLabelPrirRealna2.Appearance.Options.UseFont = True
        Me.BLabelPrirRealna2.Appearance.Options.UseTextOptions = True
        Me.BLabelPrirRealna2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelPrirRealna2.FontAutoSize = False
        Me.BLabelPrirRealna2.Location = New System.Drawing.Point(65, 220)
        Me.BLabelPrirRealna2.Margin = New System.Windows.Forms.Padding(2)
        Me.BLabelPrirRealna2.Name = "BLabelPrirRealna2"
        Me.BLabelPrirRealna2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BLabelPrirRealna2.Size = New System.Drawing.Size(40, 18)
        Me.BLabelPrirRealna2.StyleController = Me.BLayoutControlPredajneCeny
        Me.BLabelPrirRealna2.TabIndex = 34
        Me.BLabelPrirRealna2.Text = "150,35%"
        '
        'BLabelPrirRealna3
        '
        Me.BLabelPrirRealna3.Appearance.FontSizeDelta = -2
        Me.BLabelPrirRealna3.Appearance.Options.UseFont = True
        Me.BLabelPrirRealna3.Appearance.Options.UseTextOptions = True
        Me.BLabelPrirRealna3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelPrirRealna3.FontAutoSize = False
        Me.BLabelPrirRealna3.Location = New System.Drawing.Point(65, 246)
        Me.BLabelPrirRealna3.Margin = New System.Windows.Forms.Padding(2)
        Me.BLabelPrirRealna3.Name = "BLabelPrirRealna3"
        Me.BLabelPrirRealna3.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BLabelPrirRealna3.Size = New System.Drawing.Size(40, 18)
        Me.BLabelPrirRealna3.StyleController = Me.BLayoutControlPredajneCeny
        Me.BLabelPrirRealna3.TabIndex = 34
        Me.BLabelPrirRealna3.Text = "150,35%"
        '
        'BLabelPrirRealna4
        '
        Me.BLabelPrirRealna4.Appearance.FontSizeDelta = -2
        Me.BLabelPrirRealna4.Appearance.Options.UseFont = True
        Me.BLabelPrirRealna4.Appearance.Options.UseTextOptions = True
        Me.BLabelPrirRealna4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelPrirRealna4.FontAutoSize = False
        Me.BLabelPrirRealna4.Location = New System.Drawing.Point(65, 272)
        Me.BLabelPrirRealna4.Margin = New System.Windows.Forms.Padding(2)
        Me.BLabelPrirRealna4.Name = "BLabelPrirRealna4"
        Me.BLabelPrirRealna4.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BLabelPrirRealna4.Size = New System.Drawing.Size(40, 18)
        Me.BLabelPrirRealna4.StyleController = Me.BLayoutControlPredajneCeny
        Me.BLabelPrirRealna4.TabIndex = 34
        Me.BLabelPrirRealna4.Text = "150,35%"
        '
        'BLabelPrirRealna5
        '
        Me.BLabelPrirRealna5.Appearance.FontSizeDelta = -2
        Me.BLabelPrirRealna5.Appearance.Options.UseFont = True
        Me.BLabelPrirRealna5.Appearance.Options.UseTextOptions = True
        Me.BLabelPrirRealna5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelPrirRealna5.FontAutoSize = False
        Me.BLabelPrirRealna5.Location = New System.Drawing.Point(65, 298)
        Me.BLabelPrirRealna5.Margin = New System.Windows.Forms.Padding(2)
        Me.BLabelPrirRealna5.Name = "BLabelPrirRealna5"
        Me.BLabelPrirRealna5.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BLabelPrirRealna5.Size = New System.Drawing.Size(40, 18)
        Me.BLabelPrirRealna5.StyleController = Me.BLayoutControlPredajneCeny
        Me.BLabelPrirRealna5.TabIndex = 34
        Me.BLabelPrirRealna5.Text = "150,35%"
        '
        'BLabelPrirRealna6
        '
        Me.BLabelPrirRealna6.Appearance.FontSizeDelta = -2
        Me.BLabelPrirRealna6.Appearance.Options.UseFont = True
        Me.BLabelPrirRealna6.Appearance.Options.UseTextOptions = True
        Me.BLabelPrirRealna6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelPrirRealna6.FontAutoSize = False
        Me.BLabelPrirRealna6.Location = New System.Drawing.Point(65, 324)
        Me.BLabelPrirRealna6.Margin = New System.Windows.Forms.Padding(2)
        Me.BLabelPrirRealna6.Name = "BLabelPrirRealna6"
        Me.BLabelPrirRealna6.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BLabelPrirRealna6.Size = New System.Drawing.Size(40, 18)
        Me.BLabelPrirRealna6.StyleController = Me.BLayoutControlPredajneCeny
        Me.BLabelPrirRealna6.TabIndex = 34
        Me.BLabelPrirRealna6.Text = "150,35%"
        '
        'BLabelPrirRealna7
        '
        Me.BLabelPrirRealna7.Appearance.FontSizeDelta = -2
        Me.BLabelPrirRealna7.Appearance.Options.UseFont = True
        Me.BLabelPrirRealna7.Appearance.Options.UseTextOptions = True
        Me.BLabelPrirRealna7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelPrirRealna7.FontAutoSize = False
        Me.BLabelPrirRealna7.Location = New System.Drawing.Point(65, 350)
        Me.BLabelPrirRealna7.Margin = New System.Windows.Forms.Padding(2)
        Me.BLabelPrirRealna7.Name = "BLabelPrirRealna7"
        Me.BLabelPrirRealna7.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BLabelPrirRealna7.Size = New System.Drawing.Size(40, 18)
        Me.BLabelPrirRealna7.StyleController = Me.BLayoutControlPredajneCeny
        Me.BLabelPrirRealna7.TabIndex = 34
        Me.BLabelPrirRealna7.Text = "150,35%"
        '
        'BLabelPrirRealna8
        '
        Me.BLabelPrirRealna8.Appearance.FontSizeDelta = -2
        Me.BLabelPrirRealna8.Appearance.Options.UseFont = True
        Me.BLabelPrirRealna8.Appearance.Options.UseTextOptions = True
        Me.BLabelPrirRealna8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BLabelPrirRealna8.FontAutoSize = False
        Me.BLabelPrirRealna8.Location = New System.Drawing.Point(65, 376)
        Me.BLabelPrirRealna8.Margin = New System.Windows.Forms.Padding(2)
        Me.BLabelPrirRealna8.Name = "BLabelPrirRealna8"
        Me.BLabelPrirRealna8.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.BLabelPrirRealna8.Size = New System.Drawing.Size(40, 18)
        Me.BLabelPrirRealna8.StyleController = Me.BLayoutControlPredajneCeny
        Me.BLabelPrirRealna8.TabIndex = 34
        Me.BLabelPrirRealna8.Text = "150,35%"
        '
        'BCheckButtonPresunCenu2
        '
        Me.BCheckButtonPresunCenu2.EnterIndex = 0
        Me.BCheckButtonPresunCenu2.EnterMoveNextControl = True
        Me.BCheckButtonPresunCenu2.EnterStop = False
        Me.BCheckButtonPresunCenu2.ImageOptions.Image = CType(resources.GetObject("BCheckButtonPresunCenu2.ImageOptions.Image"), System.Drawing.Image)
        Me.BCheckButtonPresunCenu2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BCheckButtonPresunCenu2.Location = New System.Drawing.Point(110, 222)
        Me.BCheckButtonPresunCenu2.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckButtonPresunCenu2.Name = "BCheckButtonPresunCenu2"
        Me.BCheckButtonPresunCenu2.PaintDisabledAsEnabled = False
        Me.BCheckButtonPresunCenu2.Size = New System.Drawing.Size(29, 22)
        Me.BCheckButtonPresunCenu2.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckButtonPresunCenu2.TabIndex = 33
        Me.BCheckButtonPresunCenu2.Tag = "2"
        '
        'BCheckButtonPresunCenu3
        '
        Me.BCheckButtonPresunCenu3.EnterIndex = 0
        Me.BCheckButtonPresunCenu3.EnterMoveNextControl = True
        Me.BCheckButtonPresunCenu3.EnterStop = False
        Me.BCheckButtonPresunCenu3.ImageOptions.Image = CType(resources.GetObject("BCheckButtonPresunCenu3.ImageOptions.Image"), System.Drawing.Image)
        Me.BCheckButtonPresunCenu3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BCheckButtonPresunCenu3.Location = New System.Drawing.Point(110, 248)
        Me.BCheckButtonPresunCenu3.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckButtonPresunCenu3.Name = "BCheckButtonPresunCenu3"
        Me.BCheckButtonPresunCenu3.PaintDisabledAsEnabled = False
        Me.BCheckButtonPresunCenu3.Size = New System.Drawing.Size(29, 22)
        Me.BCheckButtonPresunCenu3.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckButtonPresunCenu3.TabIndex = 33
        Me.BCheckButtonPresunCenu3.Tag = "3"
        '
        'BCheckButtonPresunCenu4
        '
        Me.BCheckButtonPresunCenu4.EnterIndex = 0
        Me.BCheckButtonPresunCenu4.EnterMoveNextControl = True
        Me.BCheckButtonPresunCenu4.EnterStop = False
        Me.BCheckButtonPresunCenu4.ImageOptions.Image = CType(resources.GetObject("BCheckButtonPresunCenu4.ImageOptions.Image"), System.Drawing.Image)
        Me.BCheckButtonPresunCenu4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BCheckButtonPresunCenu4.Location = New System.Drawing.Point(110, 274)
        Me.BCheckButtonPresunCenu4.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckButtonPresunCenu4.Name = "BCheckButtonPresunCenu4"
        Me.BCheckButtonPresunCenu4.PaintDisabledAsEnabled = False
        Me.BCheckButtonPresunCenu4.Size = New System.Drawing.Size(29, 22)
        Me.BCheckButtonPresunCenu4.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckButtonPresunCenu4.TabIndex = 33
        Me.BCheckButtonPresunCenu4.Tag = "4"
        '
        'BCheckButtonPresunCenu5
        '
        Me.BCheckButtonPresunCenu5.EnterIndex = 0
        Me.BCheckButtonPresunCenu5.EnterMoveNextControl = True
        Me.BCheckButtonPresunCenu5.EnterStop = False
        Me.BCheckButtonPresunCenu5.ImageOptions.Image = CType(resources.GetObject("BCheckButtonPresunCenu5.ImageOptions.Image"), System.Drawing.Image)
        Me.BCheckButtonPresunCenu5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BCheckButtonPresunCenu5.Location = New System.Drawing.Point(110, 300)
        Me.BCheckButtonPresunCenu5.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckButtonPresunCenu5.Name = "BCheckButtonPresunCenu5"
        Me.BCheckButtonPresunCenu5.PaintDisabledAsEnabled = False
        Me.BCheckButtonPresunCenu5.Size = New System.Drawing.Size(29, 22)
        Me.BCheckButtonPresunCenu5.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckButtonPresunCenu5.TabIndex = 33
        Me.BCheckButtonPresunCenu5.Tag = "5"
        '
        'BCheckButtonPresunCenu6
        '
        Me.BCheckButtonPresunCenu6.EnterIndex = 0
        Me.BCheckButtonPresunCenu6.EnterMoveNextControl = True
        Me.BCheckButtonPresunCenu6.EnterStop = False
        Me.BCheckButtonPresunCenu6.ImageOptions.Image = CType(resources.GetObject("BCheckButtonPresunCenu6.ImageOptions.Image"), System.Drawing.Image)
        Me.BCheckButtonPresunCenu6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BCheckButtonPresunCenu6.Location = New System.Drawing.Point(110, 326)
        Me.BCheckButtonPresunCenu6.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckButtonPresunCenu6.Name = "BCheckButtonPresunCenu6"
        Me.BCheckButtonPresunCenu6.PaintDisabledAsEnabled = False
        Me.BCheckButtonPresunCenu6.Size = New System.Drawing.Size(29, 22)
        Me.BCheckButtonPresunCenu6.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckButtonPresunCenu6.TabIndex = 33
        Me.BCheckButtonPresunCenu6.Tag = "6"
        '
        'BCheckButtonPresunCenu7
        '
        Me.BCheckButtonPresunCenu7.EnterIndex = 0
        Me.BCheckButtonPresunCenu7.EnterMoveNextControl = True
        Me.BCheckButtonPresunCenu7.EnterStop = False
        Me.BCheckButtonPresunCenu7.ImageOptions.Image = CType(resources.GetObject("BCheckButtonPresunCenu7.ImageOptions.Image"), System.Drawing.Image)
        Me.BCheckButtonPresunCenu7.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BCheckButtonPresunCenu7.Location = New System.Drawing.Point(110, 352)
        Me.BCheckButtonPresunCenu7.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckButtonPresunCenu7.Name = "BCheckButtonPresunCenu7"
        Me.BCheckButtonPresunCenu7.PaintDisabledAsEnabled = False
        Me.BCheckButtonPresunCenu7.Size = New System.Drawing.Size(29, 22)
        Me.BCheckButtonPresunCenu7.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckButtonPresunCenu7.TabIndex = 33
        Me.BCheckButtonPresunCenu7.Tag = "7"
        '
        'BCheckButtonPresunCenu8
        '
        Me.BCheckButtonPresunCenu8.EnterIndex = 0
        Me.BCheckButtonPresunCenu8.EnterMoveNextControl = True
        Me.BCheckButtonPresunCenu8.EnterStop = False
        Me.BCheckButtonPresunCenu8.ImageOptions.Image = CType(resources.GetObject("BCheckButtonPresunCenu8.ImageOptions.Image"), System.Drawing.Image)
        Me.BCheckButtonPresunCenu8.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BCheckButtonPresunCenu8.Location = New System.Drawing.Point(110, 378)
        Me.BCheckButtonPresunCenu8.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckButtonPresunCenu8.Name = "BCheckButtonPresunCenu8"
        Me.BCheckButtonPresunCenu8.PaintDisabledAsEnabled = False
        Me.BCheckButtonPresunCenu8.Size = New System.Drawing.Size(29, 22)
        Me.BCheckButtonPresunCenu8.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCheckButtonPresunCenu8.TabIndex = 33
        Me.BCheckButtonPresunCenu8.Tag = "8"
        '
        'BCalcEditCenaNakupnaBezDPH
        '
        Me.BCalcEditCenaNakupnaBezDPH.EnterIndex = 0
        Me.BCalcEditCenaNakupnaBezDPH.EnterMoveNextControl = True
        Me.BCalcEditCenaNakupnaBezDPH.EnterStop = False
        Me.BCalcEditCenaNakupnaBezDPH.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaNakupnaBezDPH.Location = New System.Drawing.Point(214, 85)
        Me.BCalcEditCenaNakupnaBezDPH.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaNakupnaBezDPH.Name = "BCalcEditCenaNakupnaBezDPH"
        Me.BCalcEditCenaNakupnaBezDPH.NemenitDisabledColor = False
        Me.BCalcEditCenaNakupnaBezDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaNakupnaBezDPH.NezobrazovatNulu = False
        Me.BCalcEditCenaNakupnaBezDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaNakupnaBezDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaNakupnaBezDPH.Size = New System.Drawing.Size(80, 20)
        Me.BCalcEditCenaNakupnaBezDPH.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaNakupnaBezDPH.TabIndex = 18
        Me.BCalcEditCenaNakupnaBezDPH.Tag = "9b"
        Me.BCalcEditCenaNakupnaBezDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriemerna
        '
        Me.BCalcEditPriemerna.Enabled = False
        Me.BCalcEditPriemerna.EnterIndex = 0
        Me.BCalcEditPriemerna.EnterMoveNextControl = True
        Me.BCalcEditPriemerna.EnterStop = False
        Me.BCalcEditPriemerna.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPriemerna.Location = New System.Drawing.Point(214, 37)
        Me.BCalcEditPriemerna.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditPriemerna.Name = "BCalcEditPriemerna"
        Me.BCalcEditPriemerna.NemenitDisabledColor = False
        Me.BCalcEditPriemerna.NezobrazovatKalkulacku = True
        Me.BCalcEditPriemerna.NezobrazovatNulu = False
        Me.BCalcEditPriemerna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditPriemerna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditPriemerna.Size = New System.Drawing.Size(80, 20)
        Me.BCalcEditPriemerna.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditPriemerna.TabIndex = 18
        Me.BCalcEditPriemerna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaNakupnaSDPH
        '
        Me.BCalcEditCenaNakupnaSDPH.EnterIndex = 0
        Me.BCalcEditCenaNakupnaSDPH.EnterMoveNextControl = True
        Me.BCalcEditCenaNakupnaSDPH.EnterStop = False
        Me.BCalcEditCenaNakupnaSDPH.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaNakupnaSDPH.Location = New System.Drawing.Point(304, 85)
        Me.BCalcEditCenaNakupnaSDPH.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaNakupnaSDPH.Name = "BCalcEditCenaNakupnaSDPH"
        Me.BCalcEditCenaNakupnaSDPH.NemenitDisabledColor = False
        Me.BCalcEditCenaNakupnaSDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaNakupnaSDPH.NezobrazovatNulu = False
        Me.BCalcEditCenaNakupnaSDPH.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaNakupnaSDPH.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaNakupnaSDPH.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditCenaNakupnaSDPH.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaNakupnaSDPH.TabIndex = 18
        Me.BCalcEditCenaNakupnaSDPH.Tag = "9"
        Me.BCalcEditCenaNakupnaSDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatZmenNakCen
        '
        Me.BDateEditDatZmenNakCen.EditValue = Nothing
        Me.BDateEditDatZmenNakCen.Enabled = False
        Me.BDateEditDatZmenNakCen.EnterIndex = 0
        Me.BDateEditDatZmenNakCen.EnterMoveNextControl = True
        Me.BDateEditDatZmenNakCen.EnterStop = False
        Me.BDateEditDatZmenNakCen.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatZmenNakCen.Location = New System.Drawing.Point(396, 85)
        Me.BDateEditDatZmenNakCen.Margin = New System.Windows.Forms.Padding(2)
        Me.BDateEditDatZmenNakCen.Name = "BDateEditDatZmenNakCen"
        Me.BDateEditDatZmenNakCen.NoUpAndDown = True
        Me.BDateEditDatZmenNakCen.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatZmenNakCen.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BDateEditDatZmenNakCen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatZmenNakCen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatZmenNakCen.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditDatZmenNakCen.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatZmenNakCen.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatZmenNakCen.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatZmenNakCen.Properties.Mask.EditMask = "ddd dd.MM.yyyy"
        Me.BDateEditDatZmenNakCen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditDatZmenNakCen.Properties.ShowWeekNumbers = True
        Me.BDateEditDatZmenNakCen.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatZmenNakCen.Size = New System.Drawing.Size(105, 20)
        Me.BDateEditDatZmenNakCen.StyleController = Me.BLayoutControlPredajneCeny
        Me.BDateEditDatZmenNakCen.TabIndex = 23
        '
        'BCalcEditNakCenBezS
        '
        Me.BCalcEditNakCenBezS.Enabled = False
        Me.BCalcEditNakCenBezS.EnterIndex = 0
        Me.BCalcEditNakCenBezS.EnterMoveNextControl = True
        Me.BCalcEditNakCenBezS.EnterStop = False
        Me.BCalcEditNakCenBezS.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNakCenBezS.Location = New System.Drawing.Point(511, 85)
        Me.BCalcEditNakCenBezS.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditNakCenBezS.Name = "BCalcEditNakCenBezS"
        Me.BCalcEditNakCenBezS.NemenitDisabledColor = False
        Me.BCalcEditNakCenBezS.NezobrazovatKalkulacku = True
        Me.BCalcEditNakCenBezS.NezobrazovatNulu = False
        Me.BCalcEditNakCenBezS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditNakCenBezS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditNakCenBezS.Size = New System.Drawing.Size(83, 20)
        Me.BCalcEditNakCenBezS.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditNakCenBezS.TabIndex = 18
        Me.BCalcEditNakCenBezS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNakCenSDPHS
        '
        Me.BCalcEditNakCenSDPHS.Enabled = False
        Me.BCalcEditNakCenSDPHS.EnterIndex = 0
        Me.BCalcEditNakCenSDPHS.EnterMoveNextControl = True
        Me.BCalcEditNakCenSDPHS.EnterStop = False
        Me.BCalcEditNakCenSDPHS.HodnotaAutomatickyPamatat = False
    End Sub

End Class
End Namespace
