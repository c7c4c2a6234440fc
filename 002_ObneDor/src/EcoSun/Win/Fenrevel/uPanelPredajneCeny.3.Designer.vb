Namespace EcoSun.Win.Fenrevel
Partial Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'BCalcEditCenaSDph3
        '
        Me.BCalcEditCenaSDph3.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph3.Name = "BCalcEditCenaSDph3"
        Me.BCalcEditCenaSDph3.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph3.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph3.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaSDph3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph3.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditCenaSDph3.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph3.TabIndex = 20
        Me.BCalcEditCenaSDph3.Tag = "3"
        Me.BCalcEditCenaSDph3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph3
        '
        Me.BCalcEditCenaBezDph3.EnterIndex = 0
        Me.BCalcEditCenaBezDph3.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph3.EnterStop = False
        Me.BCalcEditCenaBezDph3.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph3.Location = New System.Drawing.Point(214, 248)
        Me.BCalcEditCenaBezDph3.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph3.Name = "BCalcEditCenaBezDph3"
        Me.BCalcEditCenaBezDph3.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph3.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph3.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaBezDph3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph3.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaBezDph3.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph3.TabIndex = 19
        Me.BCalcEditCenaBezDph3.Tag = "3B"
        Me.BCalcEditCenaBezDph3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph2
        '
        Me.BCalcEditCenaSDph2.EnterIndex = 0
        Me.BCalcEditCenaSDph2.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph2.EnterStop = False
        Me.BCalcEditCenaSDph2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph2.Location = New System.Drawing.Point(305, 222)
        Me.BCalcEditCenaSDph2.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph2.Name = "BCalcEditCenaSDph2"
        Me.BCalcEditCenaSDph2.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph2.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph2.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaSDph2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph2.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditCenaSDph2.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph2.TabIndex = 19
        Me.BCalcEditCenaSDph2.Tag = "2"
        Me.BCalcEditCenaSDph2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph2
        '
        Me.BCalcEditCenaBezDph2.EnterIndex = 0
        Me.BCalcEditCenaBezDph2.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph2.EnterStop = False
        Me.BCalcEditCenaBezDph2.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph2.Location = New System.Drawing.Point(214, 222)
        Me.BCalcEditCenaBezDph2.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph2.Name = "BCalcEditCenaBezDph2"
        Me.BCalcEditCenaBezDph2.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph2.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph2.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaBezDph2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph2.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaBezDph2.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph2.TabIndex = 18
        Me.BCalcEditCenaBezDph2.Tag = "2B"
        Me.BCalcEditCenaBezDph2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph1
        '
        Me.BCalcEditCenaSDph1.EnterIndex = 0
        Me.BCalcEditCenaSDph1.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph1.EnterStop = False
        Me.BCalcEditCenaSDph1.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph1.Location = New System.Drawing.Point(305, 196)
        Me.BCalcEditCenaSDph1.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph1.Name = "BCalcEditCenaSDph1"
        Me.BCalcEditCenaSDph1.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph1.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph1.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaSDph1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph1.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditCenaSDph1.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph1.TabIndex = 19
        Me.BCalcEditCenaSDph1.Tag = "1"
        Me.BCalcEditCenaSDph1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph1
        '
        Me.BCalcEditCenaBezDph1.EnterIndex = 0
        Me.BCalcEditCenaBezDph1.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph1.EnterStop = False
        Me.BCalcEditCenaBezDph1.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph1.Location = New System.Drawing.Point(214, 196)
        Me.BCalcEditCenaBezDph1.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph1.Name = "BCalcEditCenaBezDph1"
        Me.BCalcEditCenaBezDph1.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph1.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph1.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaBezDph1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph1.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaBezDph1.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph1.TabIndex = 18
        Me.BCalcEditCenaBezDph1.Tag = "1B"
        Me.BCalcEditCenaBezDph1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph1S
        '
        Me.BCalcEditCenaBezDph1S.Enabled = False
        Me.BCalcEditCenaBezDph1S.EnterIndex = 0
        Me.BCalcEditCenaBezDph1S.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph1S.EnterStop = False
        Me.BCalcEditCenaBezDph1S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph1S.Location = New System.Drawing.Point(511, 196)
        Me.BCalcEditCenaBezDph1S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph1S.Name = "BCalcEditCenaBezDph1S"
        Me.BCalcEditCenaBezDph1S.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph1S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph1S.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph1S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaBezDph1S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph1S.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditCenaBezDph1S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph1S.TabIndex = 19
        Me.BCalcEditCenaBezDph1S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph1S
        '
        Me.BCalcEditCenaSDph1S.Enabled = False
        Me.BCalcEditCenaSDph1S.EnterIndex = 0
        Me.BCalcEditCenaSDph1S.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph1S.EnterStop = False
        Me.BCalcEditCenaSDph1S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph1S.Location = New System.Drawing.Point(605, 196)
        Me.BCalcEditCenaSDph1S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph1S.Name = "BCalcEditCenaSDph1S"
        Me.BCalcEditCenaSDph1S.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph1S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph1S.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph1S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaSDph1S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph1S.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaSDph1S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph1S.TabIndex = 19
        Me.BCalcEditCenaSDph1S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph2S
        '
        Me.BCalcEditCenaBezDph2S.Enabled = False
        Me.BCalcEditCenaBezDph2S.EnterIndex = 0
        Me.BCalcEditCenaBezDph2S.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph2S.EnterStop = False
        Me.BCalcEditCenaBezDph2S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph2S.Location = New System.Drawing.Point(511, 222)
        Me.BCalcEditCenaBezDph2S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph2S.Name = "BCalcEditCenaBezDph2S"
        Me.BCalcEditCenaBezDph2S.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph2S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph2S.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph2S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaBezDph2S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph2S.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditCenaBezDph2S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph2S.TabIndex = 19
        Me.BCalcEditCenaBezDph2S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph2S
        '
        Me.BCalcEditCenaSDph2S.Enabled = False
        Me.BCalcEditCenaSDph2S.EnterIndex = 0
        Me.BCalcEditCenaSDph2S.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph2S.EnterStop = False
        Me.BCalcEditCenaSDph2S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph2S.Location = New System.Drawing.Point(605, 222)
        Me.BCalcEditCenaSDph2S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph2S.Name = "BCalcEditCenaSDph2S"
        Me.BCalcEditCenaSDph2S.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph2S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph2S.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph2S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaSDph2S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph2S.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaSDph2S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph2S.TabIndex = 19
        Me.BCalcEditCenaSDph2S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph3S
        '
        Me.BCalcEditCenaBezDph3S.Enabled = False
        Me.BCalcEditCenaBezDph3S.EnterIndex = 0
        Me.BCalcEditCenaBezDph3S.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph3S.EnterStop = False
        Me.BCalcEditCenaBezDph3S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph3S.Location = New System.Drawing.Point(511, 248)
        Me.BCalcEditCenaBezDph3S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph3S.Name = "BCalcEditCenaBezDph3S"
        Me.BCalcEditCenaBezDph3S.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph3S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph3S.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph3S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaBezDph3S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph3S.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditCenaBezDph3S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph3S.TabIndex = 19
        Me.BCalcEditCenaBezDph3S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph3S
        '
        Me.BCalcEditCenaSDph3S.Enabled = False
        Me.BCalcEditCenaSDph3S.EnterIndex = 0
        Me.BCalcEditCenaSDph3S.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph3S.EnterStop = False
        Me.BCalcEditCenaSDph3S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph3S.Location = New System.Drawing.Point(605, 248)
        Me.BCalcEditCenaSDph3S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph3S.Name = "BCalcEditCenaSDph3S"
        Me.BCalcEditCenaSDph3S.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph3S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph3S.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph3S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaSDph3S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph3S.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaSDph3S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph3S.TabIndex = 19
        Me.BCalcEditCenaSDph3S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph4S
        '
        Me.BCalcEditCenaBezDph4S.Enabled = False
        Me.BCalcEditCenaBezDph4S.EnterIndex = 0
        Me.BCalcEditCenaBezDph4S.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph4S.EnterStop = False
        Me.BCalcEditCenaBezDph4S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph4S.Location = New System.Drawing.Point(511, 274)
        Me.BCalcEditCenaBezDph4S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph4S.Name = "BCalcEditCenaBezDph4S"
        Me.BCalcEditCenaBezDph4S.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph4S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph4S.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph4S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaBezDph4S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph4S.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditCenaBezDph4S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph4S.TabIndex = 19
        Me.BCalcEditCenaBezDph4S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph4S
        '
        Me.BCalcEditCenaSDph4S.Enabled = False
        Me.BCalcEditCenaSDph4S.EnterIndex = 0
        Me.BCalcEditCenaSDph4S.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph4S.EnterStop = False
        Me.BCalcEditCenaSDph4S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph4S.Location = New System.Drawing.Point(605, 274)
        Me.BCalcEditCenaSDph4S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph4S.Name = "BCalcEditCenaSDph4S"
        Me.BCalcEditCenaSDph4S.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph4S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph4S.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph4S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaSDph4S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph4S.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaSDph4S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph4S.TabIndex = 19
        Me.BCalcEditCenaSDph4S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph5S
        '
        Me.BCalcEditCenaBezDph5S.Enabled = False
        Me.BCalcEditCenaBezDph5S.EnterIndex = 0
        Me.BCalcEditCenaBezDph5S.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph5S.EnterStop = False
        Me.BCalcEditCenaBezDph5S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph5S.Location = New System.Drawing.Point(511, 300)
        Me.BCalcEditCenaBezDph5S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph5S.Name = "BCalcEditCenaBezDph5S"
        Me.BCalcEditCenaBezDph5S.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph5S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph5S.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph5S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaBezDph5S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph5S.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditCenaBezDph5S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph5S.TabIndex = 19
        Me.BCalcEditCenaBezDph5S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph5S
        '
        Me.BCalcEditCenaSDph5S.Enabled = False
        Me.BCalcEditCenaSDph5S.EnterIndex = 0
        Me.BCalcEditCenaSDph5S.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph5S.EnterStop = False
        Me.BCalcEditCenaSDph5S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph5S.Location = New System.Drawing.Point(605, 300)
        Me.BCalcEditCenaSDph5S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph5S.Name = "BCalcEditCenaSDph5S"
        Me.BCalcEditCenaSDph5S.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph5S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph5S.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph5S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaSDph5S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph5S.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaSDph5S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph5S.TabIndex = 19
        Me.BCalcEditCenaSDph5S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph6S
        '
        Me.BCalcEditCenaBezDph6S.Enabled = False
        Me.BCalcEditCenaBezDph6S.EnterIndex = 0
        Me.BCalcEditCenaBezDph6S.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph6S.EnterStop = False
        Me.BCalcEditCenaBezDph6S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph6S.Location = New System.Drawing.Point(511, 326)
        Me.BCalcEditCenaBezDph6S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph6S.Name = "BCalcEditCenaBezDph6S"
        Me.BCalcEditCenaBezDph6S.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph6S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph6S.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph6S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaBezDph6S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph6S.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditCenaBezDph6S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph6S.TabIndex = 19
        Me.BCalcEditCenaBezDph6S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph6S
        '
        Me.BCalcEditCenaSDph6S.Enabled = False
        Me.BCalcEditCenaSDph6S.EnterIndex = 0
        Me.BCalcEditCenaSDph6S.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph6S.EnterStop = False
        Me.BCalcEditCenaSDph6S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph6S.Location = New System.Drawing.Point(605, 326)
        Me.BCalcEditCenaSDph6S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph6S.Name = "BCalcEditCenaSDph6S"
        Me.BCalcEditCenaSDph6S.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph6S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph6S.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph6S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaSDph6S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph6S.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaSDph6S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph6S.TabIndex = 19
        Me.BCalcEditCenaSDph6S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditPlatnostCeny2
        '
        Me.BDateEditPlatnostCeny2.EditValue = Nothing
        Me.BDateEditPlatnostCeny2.EnterIndex = 0
        Me.BDateEditPlatnostCeny2.EnterMoveNextControl = True
        Me.BDateEditPlatnostCeny2.EnterStop = False
        Me.BDateEditPlatnostCeny2.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostCeny2.Location = New System.Drawing.Point(397, 222)
        Me.BDateEditPlatnostCeny2.Margin = New System.Windows.Forms.Padding(2)
        Me.BDateEditPlatnostCeny2.Name = "BDateEditPlatnostCeny2"
        Me.BDateEditPlatnostCeny2.NoUpAndDown = True
        CType(Me.BDateEditPlatnostCeny2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostCeny2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlatnostCeny2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlatnostCeny2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny2.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostCeny2.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostCeny2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditPlatnostCeny2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "ddd dd.MM.yyyy"
        CType(Me.BDateEditPlatnostCeny2.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditPlatnostCeny2.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostCeny2.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostCeny2.Size = New System.Drawing.Size(104, 20)
        Me.BDateEditPlatnostCeny2.StyleController = Me.BLayoutControlPredajneCeny
        Me.BDateEditPlatnostCeny2.TabIndex = 23
        '
        'BDateEditPlatnostCeny3
        '
        Me.BDateEditPlatnostCeny3.EditValue = Nothing
        Me.BDateEditPlatnostCeny3.EnterIndex = 0
        Me.BDateEditPlatnostCeny3.EnterMoveNextControl = True
        Me.BDateEditPlatnostCeny3.EnterStop = False
        Me.BDateEditPlatnostCeny3.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostCeny3.Location = New System.Drawing.Point(397, 248)
        Me.BDateEditPlatnostCeny3.Margin = New System.Windows.Forms.Padding(2)
        Me.BDateEditPlatnostCeny3.Name = "BDateEditPlatnostCeny3"
        Me.BDateEditPlatnostCeny3.NoUpAndDown = True
        CType(Me.BDateEditPlatnostCeny3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostCeny3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlatnostCeny3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlatnostCeny3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny3.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny3.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostCeny3.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostCeny3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditPlatnostCeny3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "ddd dd.MM.yyyy"
        CType(Me.BDateEditPlatnostCeny3.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditPlatnostCeny3.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostCeny3.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostCeny3.Size = New System.Drawing.Size(104, 20)
        Me.BDateEditPlatnostCeny3.StyleController = Me.BLayoutControlPredajneCeny
        Me.BDateEditPlatnostCeny3.TabIndex = 23
        '
        'BDateEditPlatnostCeny4
        '
        Me.BDateEditPlatnostCeny4.EditValue = Nothing
        Me.BDateEditPlatnostCeny4.EnterIndex = 0
        Me.BDateEditPlatnostCeny4.EnterMoveNextControl = True
        Me.BDateEditPlatnostCeny4.EnterStop = False
        Me.BDateEditPlatnostCeny4.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostCeny4.Location = New System.Drawing.Point(397, 274)
        Me.BDateEditPlatnostCeny4.Margin = New System.Windows.Forms.Padding(2)
        Me.BDateEditPlatnostCeny4.Name = "BDateEditPlatnostCeny4"
        Me.BDateEditPlatnostCeny4.NoUpAndDown = True
        CType(Me.BDateEditPlatnostCeny4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostCeny4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlatnostCeny4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlatnostCeny4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny4.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny4.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostCeny4.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostCeny4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditPlatnostCeny4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "ddd dd.MM.yyyy"
        CType(Me.BDateEditPlatnostCeny4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditPlatnostCeny4.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostCeny4.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostCeny4.Size = New System.Drawing.Size(104, 20)
        Me.BDateEditPlatnostCeny4.StyleController = Me.BLayoutControlPredajneCeny
        Me.BDateEditPlatnostCeny4.TabIndex = 23
        '
        'BDateEditPlatnostCeny5
        '
        Me.BDateEditPlatnostCeny5.EditValue = Nothing
        Me.BDateEditPlatnostCeny5.EnterIndex = 0
        Me.BDateEditPlatnostCeny5.EnterMoveNextControl = True
        Me.BDateEditPlatnostCeny5.EnterStop = False
        Me.BDateEditPlatnostCeny5.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostCeny5.Location = New System.Drawing.Point(397, 300)
        Me.BDateEditPlatnostCeny5.Margin = New System.Windows.Forms.Padding(2)
        Me.BDateEditPlatnostCeny5.Name = "BDateEditPlatnostCeny5"
        Me.BDateEditPlatnostCeny5.NoUpAndDown = True
        CType(Me.BDateEditPlatnostCeny5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostCeny5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlatnostCeny5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlatnostCeny5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny5.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny5.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostCeny5.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostCeny5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditPlatnostCeny5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "ddd dd.MM.yyyy"
        CType(Me.BDateEditPlatnostCeny5.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditPlatnostCeny5.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostCeny5.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostCeny5.Size = New System.Drawing.Size(104, 20)
        Me.BDateEditPlatnostCeny5.StyleController = Me.BLayoutControlPredajneCeny
        Me.BDateEditPlatnostCeny5.TabIndex = 23
        '
        'BDateEditPlatnostCeny6
        '
        Me.BDateEditPlatnostCeny6.EditValue = Nothing
        Me.BDateEditPlatnostCeny6.EnterIndex = 0
        Me.BDateEditPlatnostCeny6.EnterMoveNextControl = True
        Me.BDateEditPlatnostCeny6.EnterStop = False
        Me.BDateEditPlatnostCeny6.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostCeny6.Location = New System.Drawing.Point(397, 326)
        Me.BDateEditPlatnostCeny6.Margin = New System.Windows.Forms.Padding(2)
        Me.BDateEditPlatnostCeny6.Name = "BDateEditPlatnostCeny6"
        Me.BDateEditPlatnostCeny6.NoUpAndDown = True
        CType(Me.BDateEditPlatnostCeny6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostCeny6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlatnostCeny6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlatnostCeny6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny6.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny6.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostCeny6.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditPlatnostCeny6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditPlatnostCeny6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "ddd dd.MM.yyyy"
        CType(Me.BDateEditPlatnostCeny6.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.BDateEditPlatnostCeny6.Properties.ShowWeekNumbers = True
        Me.BDateEditPlatnostCeny6.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostCeny6.Size = New System.Drawing.Size(104, 20)
        Me.BDateEditPlatnostCeny6.StyleController = Me.BLayoutControlPredajneCeny
        Me.BDateEditPlatnostCeny6.TabIndex = 23
        '
        'BCalcEditCenaBezDph7
        '
        Me.BCalcEditCenaBezDph7.EnterIndex = 0
        Me.BCalcEditCenaBezDph7.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph7.EnterStop = False
        Me.BCalcEditCenaBezDph7.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph7.Location = New System.Drawing.Point(214, 352)
        Me.BCalcEditCenaBezDph7.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph7.Name = "BCalcEditCenaBezDph7"
        Me.BCalcEditCenaBezDph7.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph7.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph7.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaBezDph7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph7.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaBezDph7.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph7.TabIndex = 20
        Me.BCalcEditCenaBezDph7.Tag = "7B"
        Me.BCalcEditCenaBezDph7.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph7
        '
        Me.BCalcEditCenaSDph7.EnterIndex = 0
        Me.BCalcEditCenaSDph7.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph7.EnterStop = False
        Me.BCalcEditCenaSDph7.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph7.Location = New System.Drawing.Point(305, 352)
        Me.BCalcEditCenaSDph7.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph7.Name = "BCalcEditCenaSDph7"
        Me.BCalcEditCenaSDph7.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph7.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph7.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCalcEditCenaSDph7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph7.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditCenaSDph7.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph7.TabIndex = 20
        Me.BCalcEditCenaSDph7.Tag = "7"
        Me.BCalcEditCenaSDph7.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaBezDph7S
        '
        Me.BCalcEditCenaBezDph7S.Enabled = False
        Me.BCalcEditCenaBezDph7S.EnterIndex = 0
        Me.BCalcEditCenaBezDph7S.EnterMoveNextControl = True
        Me.BCalcEditCenaBezDph7S.EnterStop = False
        Me.BCalcEditCenaBezDph7S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaBezDph7S.Location = New System.Drawing.Point(511, 352)
        Me.BCalcEditCenaBezDph7S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaBezDph7S.Name = "BCalcEditCenaBezDph7S"
        Me.BCalcEditCenaBezDph7S.NemenitDisabledColor = False
        Me.BCalcEditCenaBezDph7S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaBezDph7S.NezobrazovatNulu = False
        Me.BCalcEditCenaBezDph7S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaBezDph7S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaBezDph7S.Size = New System.Drawing.Size(84, 20)
        Me.BCalcEditCenaBezDph7S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaBezDph7S.TabIndex = 20
        Me.BCalcEditCenaBezDph7S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditCenaSDph7S
        '
        Me.BCalcEditCenaSDph7S.Enabled = False
        Me.BCalcEditCenaSDph7S.EnterIndex = 0
        Me.BCalcEditCenaSDph7S.EnterMoveNextControl = True
        Me.BCalcEditCenaSDph7S.EnterStop = False
        Me.BCalcEditCenaSDph7S.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCenaSDph7S.Location = New System.Drawing.Point(605, 352)
        Me.BCalcEditCenaSDph7S.Margin = New System.Windows.Forms.Padding(2)
        Me.BCalcEditCenaSDph7S.Name = "BCalcEditCenaSDph7S"
        Me.BCalcEditCenaSDph7S.NemenitDisabledColor = False
        Me.BCalcEditCenaSDph7S.NezobrazovatKalkulacku = True
        Me.BCalcEditCenaSDph7S.NezobrazovatNulu = False
        Me.BCalcEditCenaSDph7S.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Gray
        Me.BCalcEditCenaSDph7S.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCalcEditCenaSDph7S.Size = New System.Drawing.Size(81, 20)
        Me.BCalcEditCenaSDph7S.StyleController = Me.BLayoutControlPredajneCeny
        Me.BCalcEditCenaSDph7S.TabIndex = 20
        Me.BCalcEditCenaSDph7S.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditPlatnostCeny7
        '
        Me.BDateEditPlatnostCeny7.EditValue = Nothing
        Me.BDateEditPlatnostCeny7.EnterIndex = 0
        Me.BDateEditPlatnostCeny7.EnterMoveNextControl = True
        Me.BDateEditPlatnostCeny7.EnterStop = False
        Me.BDateEditPlatnostCeny7.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostCeny7.Location = New System.Drawing.Point(397, 352)
        Me.BDateEditPlatnostCeny7.Margin = New System.Windows.Forms.Padding(2)
        Me.BDateEditPlatnostCeny7.Name = "BDateEditPlatnostCeny7"
        Me.BDateEditPlatnostCeny7.NoUpAndDown = True
        CType(Me.BDateEditPlatnostCeny7.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditPlatnostCeny7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditPlatnostCeny7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditPlatnostCeny7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny7.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditPlatnostCeny7.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    End Sub

End Class
End Namespace
