Namespace EcoSun.Win.Pam
Partial Public Class ViewPoistne
    Inherits ObneDor.Fw.Win.bXtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.BTextEditVymZakStaZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditVymZakStaZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakStaZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditVymZakStaZamtel.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVymZakStaZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVymZakStaZamtel.Properties.ReadOnly = True
        Me.BTextEditVymZakStaZamtel.ReadOnlyKeepNormalColors = True
        Me.BTextEditVymZakStaZamtel.Size = New System.Drawing.Size(140, 22)
        Me.BTextEditVymZakStaZamtel.StyleController = Me.BLayoutControl1
        Me.BTextEditVymZakStaZamtel.TabIndex = 21
        '
        'BTextEditPoistneNemZamtel
        '
        Me.BTextEditPoistneNemZamtel.Enabled = False
        Me.BTextEditPoistneNemZamtel.EnterIndex = 0
        Me.BTextEditPoistneNemZamtel.EnterMoveNextControl = True
        Me.BTextEditPoistneNemZamtel.EnterStop = False
        Me.BTextEditPoistneNemZamtel.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneNemZamtel.Location = New System.Drawing.Point(463, 125)
        Me.BTextEditPoistneNemZamtel.Name = "BTextEditPoistneNemZamtel"
        Me.BTextEditPoistneNemZamtel.NoUpAndDown = True
        Me.BTextEditPoistneNemZamtel.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPoistneNemZamtel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneNemZamtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoistneNemZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoistneNemZamtel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPoistneNemZamtel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneNemZamtel.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditPoistneNemZamtel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneNemZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditPoistneNemZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneNemZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditPoistneNemZamtel.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditPoistneNemZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneNemZamtel.Properties.ReadOnly = True
        Me.BTextEditPoistneNemZamtel.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneNemZamtel.Size = New System.Drawing.Size(137, 22)
        Me.BTextEditPoistneNemZamtel.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneNemZamtel.TabIndex = 20
        '
        'BTextEditPoistneNemZamnec
        '
        Me.BTextEditPoistneNemZamnec.Enabled = False
        Me.BTextEditPoistneNemZamnec.EnterIndex = 0
        Me.BTextEditPoistneNemZamnec.EnterMoveNextControl = True
        Me.BTextEditPoistneNemZamnec.EnterStop = False
        Me.BTextEditPoistneNemZamnec.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneNemZamnec.Location = New System.Drawing.Point(170, 125)
        Me.BTextEditPoistneNemZamnec.Name = "BTextEditPoistneNemZamnec"
        Me.BTextEditPoistneNemZamnec.NoUpAndDown = True
        Me.BTextEditPoistneNemZamnec.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPoistneNemZamnec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneNemZamnec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoistneNemZamnec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoistneNemZamnec.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPoistneNemZamnec.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneNemZamnec.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditPoistneNemZamnec.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneNemZamnec.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditPoistneNemZamnec.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneNemZamnec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditPoistneNemZamnec.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditPoistneNemZamnec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneNemZamnec.Properties.ReadOnly = True
        Me.BTextEditPoistneNemZamnec.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneNemZamnec.Size = New System.Drawing.Size(135, 22)
        Me.BTextEditPoistneNemZamnec.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneNemZamnec.TabIndex = 19
        '
        'BTextEditVymZakNemZamnec
        '
        Me.BTextEditVymZakNemZamnec.Enabled = False
        Me.BTextEditVymZakNemZamnec.EnterIndex = 0
        Me.BTextEditVymZakNemZamnec.EnterMoveNextControl = True
        Me.BTextEditVymZakNemZamnec.EnterStop = False
        Me.BTextEditVymZakNemZamnec.HodnotaAutomatickyPamatat = False
        Me.BTextEditVymZakNemZamnec.Location = New System.Drawing.Point(315, 125)
        Me.BTextEditVymZakNemZamnec.Name = "BTextEditVymZakNemZamnec"
        Me.BTextEditVymZakNemZamnec.NoUpAndDown = True
        Me.BTextEditVymZakNemZamnec.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVymZakNemZamnec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakNemZamnec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVymZakNemZamnec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVymZakNemZamnec.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVymZakNemZamnec.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakNemZamnec.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditVymZakNemZamnec.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakNemZamnec.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditVymZakNemZamnec.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakNemZamnec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditVymZakNemZamnec.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVymZakNemZamnec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVymZakNemZamnec.Properties.ReadOnly = True
        Me.BTextEditVymZakNemZamnec.ReadOnlyKeepNormalColors = True
        Me.BTextEditVymZakNemZamnec.Size = New System.Drawing.Size(138, 22)
        Me.BTextEditVymZakNemZamnec.StyleController = Me.BLayoutControl1
        Me.BTextEditVymZakNemZamnec.TabIndex = 18
        '
        'BTextEditVymZakNemZamtel
        '
        Me.BTextEditVymZakNemZamtel.Enabled = False
        Me.BTextEditVymZakNemZamtel.EnterIndex = 0
        Me.BTextEditVymZakNemZamtel.EnterMoveNextControl = True
        Me.BTextEditVymZakNemZamtel.EnterStop = False
        Me.BTextEditVymZakNemZamtel.HodnotaAutomatickyPamatat = False
        Me.BTextEditVymZakNemZamtel.Location = New System.Drawing.Point(610, 125)
        Me.BTextEditVymZakNemZamtel.Name = "BTextEditVymZakNemZamtel"
        Me.BTextEditVymZakNemZamtel.NoUpAndDown = True
        Me.BTextEditVymZakNemZamtel.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVymZakNemZamtel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakNemZamtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVymZakNemZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVymZakNemZamtel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVymZakNemZamtel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakNemZamtel.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditVymZakNemZamtel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakNemZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditVymZakNemZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakNemZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditVymZakNemZamtel.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVymZakNemZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVymZakNemZamtel.Properties.ReadOnly = True
        Me.BTextEditVymZakNemZamtel.ReadOnlyKeepNormalColors = True
        Me.BTextEditVymZakNemZamtel.Size = New System.Drawing.Size(140, 22)
        Me.BTextEditVymZakNemZamtel.StyleController = Me.BLayoutControl1
        Me.BTextEditVymZakNemZamtel.TabIndex = 17
        '
        'BTextEditPoistneZdrZamtel
        '
        Me.BTextEditPoistneZdrZamtel.Enabled = False
        Me.BTextEditPoistneZdrZamtel.EnterIndex = 0
        Me.BTextEditPoistneZdrZamtel.EnterMoveNextControl = True
        Me.BTextEditPoistneZdrZamtel.EnterStop = False
        Me.BTextEditPoistneZdrZamtel.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZdrZamtel.Location = New System.Drawing.Point(463, 73)
        Me.BTextEditPoistneZdrZamtel.Name = "BTextEditPoistneZdrZamtel"
        Me.BTextEditPoistneZdrZamtel.NoUpAndDown = True
        Me.BTextEditPoistneZdrZamtel.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPoistneZdrZamtel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneZdrZamtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoistneZdrZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoistneZdrZamtel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPoistneZdrZamtel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneZdrZamtel.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditPoistneZdrZamtel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneZdrZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditPoistneZdrZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneZdrZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditPoistneZdrZamtel.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditPoistneZdrZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZdrZamtel.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.BTextEditPoistneZdrZamtel.Properties.MaskSettings.Set("mask", "n2")
        Me.BTextEditPoistneZdrZamtel.Properties.ReadOnly = True
        Me.BTextEditPoistneZdrZamtel.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZdrZamtel.Size = New System.Drawing.Size(137, 22)
        Me.BTextEditPoistneZdrZamtel.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZdrZamtel.TabIndex = 16
        '
        'BTextEditVymZakZdrZamnec
        '
        Me.BTextEditVymZakZdrZamnec.Enabled = False
        Me.BTextEditVymZakZdrZamnec.EnterIndex = 0
        Me.BTextEditVymZakZdrZamnec.EnterMoveNextControl = True
        Me.BTextEditVymZakZdrZamnec.EnterStop = False
        Me.BTextEditVymZakZdrZamnec.HodnotaAutomatickyPamatat = False
        Me.BTextEditVymZakZdrZamnec.Location = New System.Drawing.Point(315, 73)
        Me.BTextEditVymZakZdrZamnec.Name = "BTextEditVymZakZdrZamnec"
        Me.BTextEditVymZakZdrZamnec.NoUpAndDown = True
        Me.BTextEditVymZakZdrZamnec.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVymZakZdrZamnec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakZdrZamnec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVymZakZdrZamnec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVymZakZdrZamnec.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVymZakZdrZamnec.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakZdrZamnec.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditVymZakZdrZamnec.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakZdrZamnec.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditVymZakZdrZamnec.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakZdrZamnec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditVymZakZdrZamnec.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVymZakZdrZamnec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVymZakZdrZamnec.Properties.ReadOnly = True
        Me.BTextEditVymZakZdrZamnec.ReadOnlyKeepNormalColors = True
        Me.BTextEditVymZakZdrZamnec.Size = New System.Drawing.Size(138, 22)
        Me.BTextEditVymZakZdrZamnec.StyleController = Me.BLayoutControl1
        Me.BTextEditVymZakZdrZamnec.TabIndex = 15
        '
        'BTextEditVymZakZdrZamtel
        '
        Me.BTextEditVymZakZdrZamtel.Enabled = False
        Me.BTextEditVymZakZdrZamtel.EnterIndex = 0
        Me.BTextEditVymZakZdrZamtel.EnterMoveNextControl = True
        Me.BTextEditVymZakZdrZamtel.EnterStop = False
        Me.BTextEditVymZakZdrZamtel.HodnotaAutomatickyPamatat = False
        Me.BTextEditVymZakZdrZamtel.Location = New System.Drawing.Point(610, 73)
        Me.BTextEditVymZakZdrZamtel.Name = "BTextEditVymZakZdrZamtel"
        Me.BTextEditVymZakZdrZamtel.NoUpAndDown = True
        Me.BTextEditVymZakZdrZamtel.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVymZakZdrZamtel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakZdrZamtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVymZakZdrZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVymZakZdrZamtel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVymZakZdrZamtel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakZdrZamtel.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditVymZakZdrZamtel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakZdrZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditVymZakZdrZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakZdrZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditVymZakZdrZamtel.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVymZakZdrZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVymZakZdrZamtel.Properties.ReadOnly = True
        Me.BTextEditVymZakZdrZamtel.ReadOnlyKeepNormalColors = True
        Me.BTextEditVymZakZdrZamtel.Size = New System.Drawing.Size(140, 22)
        Me.BTextEditVymZakZdrZamtel.StyleController = Me.BLayoutControl1
        Me.BTextEditVymZakZdrZamtel.TabIndex = 14
        '
        'BTextEditPoistneZdrZamnec
        '
        Me.BTextEditPoistneZdrZamnec.EnterIndex = 0
        Me.BTextEditPoistneZdrZamnec.EnterMoveNextControl = True
        Me.BTextEditPoistneZdrZamnec.EnterStop = False
        Me.BTextEditPoistneZdrZamnec.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZdrZamnec.Location = New System.Drawing.Point(170, 73)
        Me.BTextEditPoistneZdrZamnec.Name = "BTextEditPoistneZdrZamnec"
        Me.BTextEditPoistneZdrZamnec.NoUpAndDown = True
        Me.BTextEditPoistneZdrZamnec.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPoistneZdrZamnec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneZdrZamnec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoistneZdrZamnec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoistneZdrZamnec.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPoistneZdrZamnec.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneZdrZamnec.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditPoistneZdrZamnec.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneZdrZamnec.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditPoistneZdrZamnec.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistneZdrZamnec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditPoistneZdrZamnec.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditPoistneZdrZamnec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZdrZamnec.Properties.ReadOnly = True
        Me.BTextEditPoistneZdrZamnec.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZdrZamnec.Size = New System.Drawing.Size(135, 22)
        Me.BTextEditPoistneZdrZamnec.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZdrZamnec.TabIndex = 13
        '
        'BTextEditPoistnePfpZamtel
        '
        Me.BTextEditPoistnePfpZamtel.Enabled = False
        Me.BTextEditPoistnePfpZamtel.EnterIndex = 0
        Me.BTextEditPoistnePfpZamtel.EnterMoveNextControl = True
        Me.BTextEditPoistnePfpZamtel.EnterStop = False
        Me.BTextEditPoistnePfpZamtel.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistnePfpZamtel.Location = New System.Drawing.Point(463, 229)
        Me.BTextEditPoistnePfpZamtel.Name = "BTextEditPoistnePfpZamtel"
        Me.BTextEditPoistnePfpZamtel.NoUpAndDown = True
        Me.BTextEditPoistnePfpZamtel.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditPoistnePfpZamtel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistnePfpZamtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPoistnePfpZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPoistnePfpZamtel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditPoistnePfpZamtel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistnePfpZamtel.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditPoistnePfpZamtel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistnePfpZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditPoistnePfpZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditPoistnePfpZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditPoistnePfpZamtel.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditPoistnePfpZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistnePfpZamtel.Properties.ReadOnly = True
        Me.BTextEditPoistnePfpZamtel.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistnePfpZamtel.Size = New System.Drawing.Size(137, 22)
        Me.BTextEditPoistnePfpZamtel.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistnePfpZamtel.TabIndex = 37
        '
        'BTextEditVymZakPfpZamtel
        '
        Me.BTextEditVymZakPfpZamtel.Enabled = False
        Me.BTextEditVymZakPfpZamtel.EnterIndex = 0
        Me.BTextEditVymZakPfpZamtel.EnterMoveNextControl = True
        Me.BTextEditVymZakPfpZamtel.EnterStop = False
        Me.BTextEditVymZakPfpZamtel.HodnotaAutomatickyPamatat = False
        Me.BTextEditVymZakPfpZamtel.Location = New System.Drawing.Point(610, 229)
        Me.BTextEditVymZakPfpZamtel.Name = "BTextEditVymZakPfpZamtel"
        Me.BTextEditVymZakPfpZamtel.NoUpAndDown = True
        Me.BTextEditVymZakPfpZamtel.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditVymZakPfpZamtel.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakPfpZamtel.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVymZakPfpZamtel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVymZakPfpZamtel.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditVymZakPfpZamtel.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakPfpZamtel.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditVymZakPfpZamtel.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakPfpZamtel.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditVymZakPfpZamtel.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditVymZakPfpZamtel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditVymZakPfpZamtel.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditVymZakPfpZamtel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditVymZakPfpZamtel.Properties.ReadOnly = True
        Me.BTextEditVymZakPfpZamtel.ReadOnlyKeepNormalColors = True
        Me.BTextEditVymZakPfpZamtel.Size = New System.Drawing.Size(140, 22)
        Me.BTextEditVymZakPfpZamtel.StyleController = Me.BLayoutControl1
        Me.BTextEditVymZakPfpZamtel.TabIndex = 37
        '
        'BTextEditDopocetDoMinPreZPZnec
        '
        Me.BTextEditDopocetDoMinPreZPZnec.EnterIndex = 0
        Me.BTextEditDopocetDoMinPreZPZnec.EnterMoveNextControl = True
        Me.BTextEditDopocetDoMinPreZPZnec.EnterStop = False
        Me.BTextEditDopocetDoMinPreZPZnec.HodnotaAutomatickyPamatat = False
        Me.BTextEditDopocetDoMinPreZPZnec.Location = New System.Drawing.Point(170, 99)
        Me.BTextEditDopocetDoMinPreZPZnec.Name = "BTextEditDopocetDoMinPreZPZnec"
        Me.BTextEditDopocetDoMinPreZPZnec.NoUpAndDown = True
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditDopocetDoMinPreZPZnec.Properties.ReadOnly = True
        Me.BTextEditDopocetDoMinPreZPZnec.ReadOnlyKeepNormalColors = True
        Me.BTextEditDopocetDoMinPreZPZnec.Size = New System.Drawing.Size(135, 22)
        Me.BTextEditDopocetDoMinPreZPZnec.StyleController = Me.BLayoutControl1
        Me.BTextEditDopocetDoMinPreZPZnec.TabIndex = 13
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.EmptySpaceItem9, Me.TabbedControlGroup1, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(757, 420)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BSimpleButtonZatvor
        Me.LayoutControlItem22.ControlAlignment = System.Drawing.ContentAlignment.BottomRight
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(307, 385)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(81, 35)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 385)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(307, 35)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(757, 385)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroupPoMesiacoch})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Poistné spolu"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem19, Me.LayoutControlItem7, Me.LayoutControlItem15, Me.LayoutControlItem12, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.LayoutControlItem26, Me.LayoutControlItem6, Me.LayoutControlItem16, Me.LayoutControlItem13, Me.LayoutControlItem18, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.EmptySpaceItem13, Me.LayoutControlItem27, Me.LayoutControlItem29, Me.LayoutControlItem28, Me.LayoutControlItem24, Me.LayoutControlItem17, Me.LayoutControlItem11, Me.LayoutControlItem14, Me.LayoutControlItem8, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem25, Me.LayoutControlItem32, Me.EmptySpaceItem1, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.SimpleLabelItem4, Me.SimpleLabelItem5, Me.SimpleLabelItem6, Me.SimpleLabelItem7, Me.SimpleLabelItem8, Me.SimpleLabelItem9, Me.SimpleLabelItem10, Me.SimpleLabelItem11, Me.SimpleLabelItem12, Me.SimpleLabelItem13, Me.SimpleLabelItem14, Me.SimpleLabelItem15, Me.SimpleLabelItem16, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.SimpleLabelItem17, Me.EmptySpaceItem2, Me.SimpleLabelItem18, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.EmptySpaceItem3, Me.EmptySpaceItem14, Me.BLayoutControlItem4, Me.LayoutControlItem23})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(753, 358)
        Me.LayoutControlGroup2.Text = "Poistné spolu"
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(163, 23)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditVymZakZdrZamtel
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(603, 46)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPoistneZdrZamtel
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(456, 46)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditVymZakZdrZamnec
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(308, 46)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(148, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPoistneZdrZamnec
        Me.LayoutControlItem1.CustomizationFormText = "Zdravotné"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(163, 46)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem1.Text = "Zdravotné"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditPoistnePvnZamnec
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(163, 176)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditPoistneNemZamnec
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(163, 98)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditPoistneStaZamnec
        Me.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(163, 124)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BTextEditPoistneSpolZamnec
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(163, 272)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 298)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(737, 17)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 124)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(163, 174)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(310, 124)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(427, 174)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BCheckedComboBoxEditPoistnePreRocnyAutor
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(456, 149)
        Me.LayoutControlItem26.MaxSize = New System.Drawing.Size(0, 22)
        Me.LayoutControlItem26.MinSize = New System.Drawing.Size(1, 22)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(281, 25)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVymZakNemZamnec
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(308, 124)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(148, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditPoistneStaZdrSp
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(163, 150)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(145, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditVymZakNemZamtel
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(603, 124)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditVymZakStaSp
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(308, 150)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(148, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(456, 150)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(281, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(603, 150)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(134, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(456, 272)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(281, 26)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(443, 124)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(294, 25)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextEditPoistneNemZamtel
        Me.LayoutControlItem27.CustomizationFormText = "LayoutControlItem27"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(456, 98)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BTextEditVymZakNemZamtel
        Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(603, 98)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditVymZakNemZamnec
        Me.LayoutControlItem28.CustomizationFormText = "LayoutControlItem28"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(308, 98)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem28.Size = New System.Drawing.Size(148, 26)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem28.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BTextEditDopocetDoMinPreZPZnec
        Me.LayoutControlItem24.ControlAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(163, 72)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditPoistneStaZamtel
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(456, 124)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditVymZakStaZamnec
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(308, 124)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(148, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditVymZakStaZamtel
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(603, 124)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditPoistneSpolZamtel
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(456, 272)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditPoistneSpolVymZak
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(603, 272)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(134, 26)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditPoistneSpolZamtel
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(456, 298)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditPoistneSpolVymZam
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(603, 298)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(134, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BTextEditVymZakPvnZam
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(308, 176)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(148, 27)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditPoistnePvnZam
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(456, 176)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(147, 27)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.LabelControl2
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(603, 176)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(134, 27)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextEditPoistnePfpZamtel
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(456, 229)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem32.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 46)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(163, 78)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.CustomizationFormText = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(308, 23)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(148, 23)
        Me.SimpleLabelItem1.Text = "Na vymeriavací základ (1)"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(135, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.CustomizationFormText = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(163, 23)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(145, 23)
        Me.SimpleLabelItem2.Text = "Minimálny poč. z. d. (2)"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(136, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.CustomizationFormText = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(603, 23)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(134, 23)
        Me.SimpleLabelItem3.Text = "Z. poistného (4)"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(123, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AllowHotTrack = False
        Me.SimpleLabelItem4.CustomizationFormText = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(456, 23)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(147, 23)
        Me.SimpleLabelItem4.Text = "Z. poistného ZTP/P (3)"
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(138, 13)
        '
        'SimpleLabelItem5
        '
        Me.SimpleLabelItem5.AllowHotTrack = False
        Me.SimpleLabelItem5.CustomizationFormText = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Location = New System.Drawing.Point(0, 150)
        Me.SimpleLabelItem5.Name = "SimpleLabelItem5"
        Me.SimpleLabelItem5.Size = New System.Drawing.Size(163, 24)
        Me.SimpleLabelItem5.Text = "Zamestnanec ZDR, STA"
        Me.SimpleLabelItem5.TextSize = New System.Drawing.Size(148, 13)
        '
        'SimpleLabelItem6
        '
        Me.SimpleLabelItem6.AllowHotTrack = False
        Me.SimpleLabelItem6.CustomizationFormText = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Location = New System.Drawing.Point(308, 46)
        Me.SimpleLabelItem6.Name = "SimpleLabelItem6"
        Me.SimpleLabelItem6.Size = New System.Drawing.Size(148, 26)
        Me.SimpleLabelItem6.Text = "Na vymeriavací základ z."
        Me.SimpleLabelItem6.TextSize = New System.Drawing.Size(135, 13)
        '
        'SimpleLabelItem7
        '
        Me.SimpleLabelItem7.AllowHotTrack = False
        Me.SimpleLabelItem7.CustomizationFormText = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Location = New System.Drawing.Point(456, 46)
        Me.SimpleLabelItem7.Name = "SimpleLabelItem7"
        Me.SimpleLabelItem7.Size = New System.Drawing.Size(147, 26)
        Me.SimpleLabelItem7.Text = "Z. poistného"
        Me.SimpleLabelItem7.TextSize = New System.Drawing.Size(123, 13)
        '
        'SimpleLabelItem8
        '
        Me.SimpleLabelItem8.AllowHotTrack = False
        Me.SimpleLabelItem8.CustomizationFormText = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Location = New System.Drawing.Point(603, 46)
        Me.SimpleLabelItem8.Name = "SimpleLabelItem8"
        Me.SimpleLabelItem8.Size = New System.Drawing.Size(150, 26)
        Me.SimpleLabelItem8.Text = "Na vymeriavací základ (5)"
        Me.SimpleLabelItem8.TextSize = New System.Drawing.Size(135, 13)
        '
        'SimpleLabelItem9
        '
        Me.SimpleLabelItem9.AllowHotTrack = False
        Me.SimpleLabelItem9.CustomizationFormText = "SimpleLabelItem9"
        Me.SimpleLabelItem9.Location = New System.Drawing.Point(456, 98)
        Me.SimpleLabelItem9.Name = "SimpleLabelItem9"
        Me.SimpleLabelItem9.Size = New System.Drawing.Size(147, 26)
        Me.SimpleLabelItem9.Text = "Z. poistného"
        Me.SimpleLabelItem9.TextSize = New System.Drawing.Size(123, 13)
        '
        'SimpleLabelItem10
        '
        Me.SimpleLabelItem10.AllowHotTrack = False
        Me.SimpleLabelItem10.CustomizationFormText = "SimpleLabelItem10"
        Me.SimpleLabelItem10.Location = New System.Drawing.Point(308, 98)
        Me.SimpleLabelItem10.Name = "SimpleLabelItem10"
        Me.SimpleLabelItem10.Size = New System.Drawing.Size(148, 26)
        Me.SimpleLabelItem10.Text = "Na vymeriavací základ z."
        Me.SimpleLabelItem10.TextSize = New System.Drawing.Size(135, 13)
        '
        'SimpleLabelItem11
        '
        Me.SimpleLabelItem11.AllowHotTrack = False
        Me.SimpleLabelItem11.CustomizationFormText = "SimpleLabelItem11"
        Me.SimpleLabelItem11.Location = New System.Drawing.Point(603, 98)
        Me.SimpleLabelItem11.Name = "SimpleLabelItem11"
        Me.SimpleLabelItem11.Size = New System.Drawing.Size(150, 26)
        Me.SimpleLabelItem11.Text = "Na vymeriavací základ (5)"
        Me.SimpleLabelItem11.TextSize = New System.Drawing.Size(135, 13)
        '
        'SimpleLabelItem12
        '
        Me.SimpleLabelItem12.AllowHotTrack = False
        Me.SimpleLabelItem12.CustomizationFormText = "SimpleLabelItem12"
        Me.SimpleLabelItem12.Location = New System.Drawing.Point(456, 124)
        Me.SimpleLabelItem12.Name = "SimpleLabelItem12"
        Me.SimpleLabelItem12.Size = New System.Drawing.Size(147, 26)
        Me.SimpleLabelItem12.Text = "Z poistného"
        Me.SimpleLabelItem12.TextSize = New System.Drawing.Size(123, 13)
        '
        'SimpleLabelItem13
        '
        Me.SimpleLabelItem13.AllowHotTrack = False
        Me.SimpleLabelItem13.CustomizationFormText = "SimpleLabelItem13"
        Me.SimpleLabelItem13.Location = New System.Drawing.Point(308, 124)
        Me.SimpleLabelItem13.Name = "SimpleLabelItem13"
        Me.SimpleLabelItem13.Size = New System.Drawing.Size(148, 26)
        Me.SimpleLabelItem13.Text = "Na vymeriavací základ z."
        Me.SimpleLabelItem13.TextSize = New System.Drawing.Size(135, 13)
        '
        'SimpleLabelItem14
        '
        Me.SimpleLabelItem14.AllowHotTrack = False
        Me.SimpleLabelItem14.CustomizationFormText = "SimpleLabelItem14"
        Me.SimpleLabelItem14.Location = New System.Drawing.Point(603, 124)
        Me.SimpleLabelItem14.Name = "SimpleLabelItem14"
        Me.SimpleLabelItem14.Size = New System.Drawing.Size(150, 26)
        Me.SimpleLabelItem14.Text = "Na vymeriavací základ (5)"
        Me.SimpleLabelItem14.TextSize = New System.Drawing.Size(135, 13)
        '
        'SimpleLabelItem15
        '
        Me.SimpleLabelItem15.AllowHotTrack = False
        Me.SimpleLabelItem15.CustomizationFormText = "SimpleLabelItem15"
        Me.SimpleLabelItem15.Location = New System.Drawing.Point(456, 272)
        Me.SimpleLabelItem15.Name = "SimpleLabelItem15"
        Me.SimpleLabelItem15.Size = New System.Drawing.Size(147, 26)
        Me.SimpleLabelItem15.Text = "Celkom"
        Me.SimpleLabelItem15.TextSize = New System.Drawing.Size(123, 13)
        '
        'SimpleLabelItem16
        '
        Me.SimpleLabelItem16.AllowHotTrack = False
        Me.SimpleLabelItem16.CustomizationFormText = "SimpleLabelItem16"
        Me.SimpleLabelItem16.Location = New System.Drawing.Point(603, 272)
        Me.SimpleLabelItem16.Name = "SimpleLabelItem16"
        Me.SimpleLabelItem16.Size = New System.Drawing.Size(134, 26)
        Me.SimpleLabelItem16.Text = "Na vymeriavací základ"
        Me.SimpleLabelItem16.TextSize = New System.Drawing.Size(123, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTextEditPoistneStaZamtel
        Me.BLayoutControlItem1.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(456, 150)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(147, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTextEditVymZakStaZamtel
        Me.BLayoutControlItem2.CustomizationFormText = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(603, 150)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(150, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'SimpleLabelItem17
        '
        Me.SimpleLabelItem17.AllowHotTrack = False
        Me.SimpleLabelItem17.CustomizationFormText = "SimpleLabelItem17"
        Me.SimpleLabelItem17.Location = New System.Drawing.Point(0, 176)
        Me.SimpleLabelItem17.Name = "SimpleLabelItem17"
        Me.SimpleLabelItem17.Size = New System.Drawing.Size(163, 27)
        Me.SimpleLabelItem17.Text = "Príjemca PVN"
        Me.SimpleLabelItem17.TextSize = New System.Drawing.Size(148, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 450)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(737, 20)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem18
        '
        Me.SimpleLabelItem18.AllowHotTrack = False
        Me.SimpleLabelItem18.CustomizationFormText = "SimpleLabelItem18"
        Me.SimpleLabelItem18.Location = New System.Drawing.Point(0, 272)
        Me.SimpleLabelItem18.Name = "SimpleLabelItem18"
        Me.SimpleLabelItem18.Size = New System.Drawing.Size(163, 26)
        Me.SimpleLabelItem18.TextSize = New System.Drawing.Size(148, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BTextEditPoistnePfpZamtel
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(456, 229)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem33.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BTextEditVymZakPfpZamtel
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(603, 229)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem34.Size = New System.Drawing.Size(150, 26)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 255)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(1506, 17)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(751, 124)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(2, 174)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.CustomizationFormText = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(456, 255)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(281, 17)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditDopocetDoMinPreZPZnec
        Me.LayoutControlItem23.CustomizationFormText = "Dopočet do minimálneho počtu zamestnancov"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(163, 72)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(145, 26)
        Me.LayoutControlItem23.Text = "Dopočet do minimálneho počtu zamestnancov"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextToControlDistance = 5
        Me.LayoutControlItem23.TextVisible = False
    End Sub

End Class
End Namespace
