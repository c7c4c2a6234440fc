Namespace EcoSun.Win.Pam
Partial Class EditVykazSP
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Poznámka: Nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môže sa upravovať iba v okne Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        CType(BTextEditPoistneZtelIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(BTextEditPoistneZtelIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n2"
        CType(BTextEditPoistneZtelIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZtelIP.Properties.Mask.EditMask = "n2"
        Me.BTextEditPoistneZtelIP.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditPoistneZtelIP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZtelIP.Size = New System.Drawing.Size(93, 20)
        Me.BTextEditPoistneZtelIP.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZtelIP.TabIndex = 11
        '
        'BTextEditPoistneZtelRFS
        '
        Me.BTextEditPoistneZtelRFS.EnterIndex = 0
        Me.BTextEditPoistneZtelRFS.EnterStop = False
        Me.BTextEditPoistneZtelRFS.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZtelRFS.Location = New System.Drawing.Point(627, 243)
        Me.BTextEditPoistneZtelRFS.Name = "BTextEditPoistneZtelRFS"
        Me.BTextEditPoistneZtelRFS.NoUpAndDown = True
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZtelRFS.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZtelRFS.Properties.Mask.EditMask = "n2"
        Me.BTextEditPoistneZtelRFS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditPoistneZtelRFS.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZtelRFS.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditPoistneZtelRFS.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZtelRFS.TabIndex = 12
        '
        'BTextEditPoistneZtelGP
        '
        Me.BTextEditPoistneZtelGP.EnterIndex = 0
        Me.BTextEditPoistneZtelGP.EnterStop = False
        Me.BTextEditPoistneZtelGP.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZtelGP.Location = New System.Drawing.Point(525, 243)
        Me.BTextEditPoistneZtelGP.Name = "BTextEditPoistneZtelGP"
        Me.BTextEditPoistneZtelGP.NoUpAndDown = True
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZtelGP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZtelGP.Properties.Mask.EditMask = "n2"
        Me.BTextEditPoistneZtelGP.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditPoistneZtelGP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZtelGP.Size = New System.Drawing.Size(98, 20)
        Me.BTextEditPoistneZtelGP.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZtelGP.TabIndex = 13
        '
        'BTextEditPoistneZtelPvN
        '
        Me.BTextEditPoistneZtelPvN.EnterIndex = 0
        Me.BTextEditPoistneZtelPvN.EnterStop = False
        Me.BTextEditPoistneZtelPvN.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZtelPvN.Location = New System.Drawing.Point(305, 243)
        Me.BTextEditPoistneZtelPvN.Name = "BTextEditPoistneZtelPvN"
        Me.BTextEditPoistneZtelPvN.NoUpAndDown = True
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZtelPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZtelPvN.Properties.Mask.EditMask = "n2"
        Me.BTextEditPoistneZtelPvN.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditPoistneZtelPvN.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZtelPvN.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditPoistneZtelPvN.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZtelPvN.TabIndex = 14
        '
        'BTextEditPoistneZtelUP
        '
        Me.BTextEditPoistneZtelUP.EnterIndex = 0
        Me.BTextEditPoistneZtelUP.EnterStop = False
        Me.BTextEditPoistneZtelUP.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZtelUP.Location = New System.Drawing.Point(410, 243)
        Me.BTextEditPoistneZtelUP.Name = "BTextEditPoistneZtelUP"
        Me.BTextEditPoistneZtelUP.NoUpAndDown = True
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZtelUP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZtelUP.Properties.Mask.EditMask = "n2"
        Me.BTextEditPoistneZtelUP.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditPoistneZtelUP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZtelUP.Size = New System.Drawing.Size(111, 20)
        Me.BTextEditPoistneZtelUP.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZtelUP.TabIndex = 15
        '
        'BTextEditPoistneZnecNP
        '
        Me.BTextEditPoistneZnecNP.EnterIndex = 0
        Me.BTextEditPoistneZnecNP.EnterStop = False
        Me.BTextEditPoistneZnecNP.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZnecNP.Location = New System.Drawing.Point(12, 292)
        Me.BTextEditPoistneZnecNP.Name = "BTextEditPoistneZnecNP"
        Me.BTextEditPoistneZnecNP.NoUpAndDown = True
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZnecNP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZnecNP.Properties.Mask.EditMask = "n2"
        Me.BTextEditPoistneZnecNP.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditPoistneZnecNP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZnecNP.Size = New System.Drawing.Size(97, 20)
        Me.BTextEditPoistneZnecNP.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZnecNP.TabIndex = 16
        '
        'BTextEditPoistneZnecSP
        '
        Me.BTextEditPoistneZnecSP.EnterIndex = 0
        Me.BTextEditPoistneZnecSP.EnterStop = False
        Me.BTextEditPoistneZnecSP.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZnecSP.Location = New System.Drawing.Point(113, 292)
        Me.BTextEditPoistneZnecSP.Name = "BTextEditPoistneZnecSP"
        Me.BTextEditPoistneZnecSP.NoUpAndDown = True
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZnecSP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZnecSP.Properties.Mask.EditMask = "n2"
        Me.BTextEditPoistneZnecSP.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditPoistneZnecSP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZnecSP.Size = New System.Drawing.Size(91, 20)
        Me.BTextEditPoistneZnecSP.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZnecSP.TabIndex = 17
        '
        'BTextEditPoistneZnecIP
        '
        Me.BTextEditPoistneZnecIP.EnterIndex = 0
        Me.BTextEditPoistneZnecIP.EnterStop = False
        Me.BTextEditPoistneZnecIP.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZnecIP.Location = New System.Drawing.Point(208, 292)
        Me.BTextEditPoistneZnecIP.Name = "BTextEditPoistneZnecIP"
        Me.BTextEditPoistneZnecIP.NoUpAndDown = True
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZnecIP.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZnecIP.Properties.Mask.EditMask = "n2"
        Me.BTextEditPoistneZnecIP.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditPoistneZnecIP.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZnecIP.Size = New System.Drawing.Size(93, 20)
        Me.BTextEditPoistneZnecIP.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZnecIP.TabIndex = 18
        '
        'BTextEditPoistneZnecPvN
        '
        Me.BTextEditPoistneZnecPvN.EnterIndex = 0
        Me.BTextEditPoistneZnecPvN.EnterStop = False
        Me.BTextEditPoistneZnecPvN.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoistneZnecPvN.Location = New System.Drawing.Point(305, 292)
        Me.BTextEditPoistneZnecPvN.Name = "BTextEditPoistneZnecPvN"
        Me.BTextEditPoistneZnecPvN.NoUpAndDown = True
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.Options.UseTextOptions = True
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n2"
        CType(Me.BTextEditPoistneZnecPvN.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPoistneZnecPvN.Properties.Mask.EditMask = "n2"
        Me.BTextEditPoistneZnecPvN.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BTextEditPoistneZnecPvN.ReadOnlyKeepNormalColors = True
        Me.BTextEditPoistneZnecPvN.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditPoistneZnecPvN.StyleController = Me.BLayoutControl1
        Me.BTextEditPoistneZnecPvN.TabIndex = 19
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLCRodneCislo, Me.BLCPocKalDni, Me.BLCPocDniStrajk, Me.PocDniPar26, Me.BLCTypZamestnanca, Me.BLCVZztel_NP, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.BLCVZztel_SP, Me.BLCVZztel_IP, Me.BLCVZztel_RFS, Me.BLCVZztel_GP, Me.BLCVZztel_PvN, Me.BLCVZztel_UP, Me.EmptySpaceItem8, Me.BLCVZznec_NP, Me.BLCVZznec_SP, Me.BLCVZznec_IP, Me.BLCVZznec_PvN, Me.BLCPoistneZtel_NP, Me.BLCPoistneZtel_SP, Me.BLCPoistneZtel_IP, Me.BLCPoistneZtel_RFS, Me.BLCPoistneZtel_GP, Me.BLCPoistneZtel_PvN, Me.BLCPoistneZtel_UP, Me.EmptySpaceItem10, Me.BLCPoistneZnec_NP, Me.BLCPoistneZnec_SP, Me.BLCPoistneZnec_IP, Me.BLCPoistneZnec_PvN, Me.EmptySpaceItem1, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.BLCVylucenDobaOD, Me.BLCVylucDobaDO, Me.BLCTrva, Me.EmptySpaceItem13, Me.BLCMesiac, Me.BLCRok, Me.EmptySpaceItem7, Me.BLayoutControlItem1, Me.EmptySpaceItem14, Me.BLCVZznec_OSP, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLCPoSkonceni, Me.BLCNeplatneSkonceny, Me.EmptySpaceItem9, Me.BLayoutControlItem2, Me.BLayoutControlItem6, Me.BLayoutControlItem7})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(740, 387)
        Me.Root.TextVisible = False
        '
        'BLCRodneCislo
        '
        Me.BLCRodneCislo.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCRodneCislo.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCRodneCislo.Control = Me.BTextEditRodneCislo
        Me.BLCRodneCislo.Location = New System.Drawing.Point(0, 24)
        Me.BLCRodneCislo.Name = "BLCRodneCislo"
        CType(Me.BLCRodneCislo.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.Options.UseTextOptions = True
        CType(Me.BLCRodneCislo.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCRodneCislo.Size = New System.Drawing.Size(80, 44)
        Me.BLCRodneCislo.Text = "Rodné číslo"
        Me.BLCRodneCislo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCRodneCislo.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCRodneCislo.TextSize = New System.Drawing.Size(50, 17)
        Me.BLCRodneCislo.TextToControlDistance = 3
        '
        'BLCPocKalDni
        '
        Me.BLCPocKalDni.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPocKalDni.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPocKalDni.Control = Me.BTextEditPocKalDni
        Me.BLCPocKalDni.Location = New System.Drawing.Point(294, 24)
        Me.BLCPocKalDni.Name = "BLCPocKalDni"
        CType(Me.BLCPocKalDni.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.Options.UseTextOptions = True
        CType(Me.BLCPocKalDni.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPocKalDni.Size = New System.Drawing.Size(84, 44)
        Me.BLCPocKalDni.Text = "Poč. kal. dní"
        Me.BLCPocKalDni.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCPocKalDni.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPocKalDni.TextSize = New System.Drawing.Size(50, 17)
        Me.BLCPocKalDni.TextToControlDistance = 3
        '
        'BLCPocDniStrajk
        '
        Me.BLCPocDniStrajk.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCPocDniStrajk.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPocDniStrajk.Control = Me.BTextEditPocDniStrajk
        Me.BLCPocDniStrajk.Location = New System.Drawing.Point(394, 24)
        Me.BLCPocDniStrajk.Name = "BLCPocDniStrajk"
        CType(Me.BLCPocDniStrajk.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.Options.UseTextOptions = True
        CType(Me.BLCPocDniStrajk.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCPocDniStrajk.Size = New System.Drawing.Size(56, 44)
        Me.BLCPocDniStrajk.Text = "Počet dní štrajku"
        Me.BLCPocDniStrajk.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCPocDniStrajk.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCPocDniStrajk.TextSize = New System.Drawing.Size(50, 17)
        Me.BLCPocDniStrajk.TextToControlDistance = 3
        '
        'PocDniPar26
        '
        Me.PocDniPar26.AppearanceItemCaption.Options.UseTextOptions = True
        Me.PocDniPar26.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.PocDniPar26.Control = Me.BTextEditPocDniPargraf26
        Me.PocDniPar26.Location = New System.Drawing.Point(466, 24)
        Me.PocDniPar26.Name = "PocDniPar26"
        CType(Me.PocDniPar26.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.Options.UseTextOptions = True
        CType(Me.PocDniPar26.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.PocDniPar26.Size = New System.Drawing.Size(56, 44)
        Me.PocDniPar26.Text = "Počet dni §26"
        Me.PocDniPar26.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.PocDniPar26.TextLocation = DevExpress.Utils.Locations.Top
        Me.PocDniPar26.TextSize = New System.Drawing.Size(50, 17)
        Me.PocDniPar26.TextToControlDistance = 3
        '
        'BLCTypZamestnanca
        '
        Me.BLCTypZamestnanca.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCTypZamestnanca.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCTypZamestnanca.Control = Me.BTextEditTypZamestnanca
        Me.BLCTypZamestnanca.Location = New System.Drawing.Point(533, 24)
        Me.BLCTypZamestnanca.Name = "BLCTypZamestnanca"
        CType(Me.BLCTypZamestnanca.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.Options.UseTextOptions = True
        CType(Me.BLCTypZamestnanca.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCTypZamestnanca.Size = New System.Drawing.Size(55, 44)
        Me.BLCTypZamestnanca.Text = "Typ zamestnanca"
        Me.BLCTypZamestnanca.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCTypZamestnanca.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCTypZamestnanca.TextSize = New System.Drawing.Size(50, 17)
        Me.BLCTypZamestnanca.TextToControlDistance = 3
        '
        'BLCVZztel_NP
        '
        Me.BLCVZztel_NP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZztel_NP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZztel_NP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZztel_NP.Control = Me.BTextEditVZ_ZtelNP
        Me.BLCVZztel_NP.Location = New System.Drawing.Point(0, 78)
        Me.BLCVZztel_NP.Name = "BLCVZztel_NP"
        Me.BLCVZztel_NP.Size = New System.Drawing.Size(100, 59)
        Me.BLCVZztel_NP.Text = "Vym. základ pre NP zamestnávateľ"
        Me.BLCVZztel_NP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCVZztel_NP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZztel_NP.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZztel_NP.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(80, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(29, 44)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(378, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(16, 44)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(450, 24)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(16, 44)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(522, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(11, 44)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(710, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        CType(Me.EmptySpaceItem6.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.Options.UseTextOptions = True
        CType(Me.EmptySpaceItem6.OptionsPrint, DevExpress.XtraLayout.OptionsPrintBase).AppearanceItem.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 44)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLCVZztel_SP
        '
        Me.BLCVZztel_SP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZztel_SP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZztel_SP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZztel_SP.Control = Me.BTextEditVZ_ZtelSP
        Me.BLCVZztel_SP.Location = New System.Drawing.Point(100, 78)
        Me.BLCVZztel_SP.Name = "BLCVZztel_SP"
        Me.BLCVZztel_SP.Size = New System.Drawing.Size(96, 59)
        Me.BLCVZztel_SP.Text = "Vym. základ pre SP zamestnávateľ"
        Me.BLCVZztel_SP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCVZztel_SP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZztel_SP.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZztel_SP.TextToControlDistance = 5
        '
        'BLCVZztel_IP
        '
        Me.BLCVZztel_IP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZztel_IP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZztel_IP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZztel_IP.Control = Me.BTextEditVZ_ZtelIP
        Me.BLCVZztel_IP.Location = New System.Drawing.Point(196, 78)
        Me.BLCVZztel_IP.Name = "BLCVZztel_IP"
        Me.BLCVZztel_IP.Size = New System.Drawing.Size(97, 59)
        Me.BLCVZztel_IP.Text = "Vym. základ pre IP zamestnávateľ"
        Me.BLCVZztel_IP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCVZztel_IP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZztel_IP.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZztel_IP.TextToControlDistance = 5
        '
        'BLCVZztel_RFS
        '
        Me.BLCVZztel_RFS.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZztel_RFS.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZztel_RFS.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZztel_RFS.Control = Me.BTextEditVZ_ZtelRFS
        Me.BLCVZztel_RFS.Location = New System.Drawing.Point(616, 78)
        Me.BLCVZztel_RFS.Name = "BLCVZztel_RFS"
        Me.BLCVZztel_RFS.Size = New System.Drawing.Size(104, 59)
        Me.BLCVZztel_RFS.Text = "Vym. základ pre RFS zamestnávateľ"
        Me.BLCVZztel_RFS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCVZztel_RFS.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZztel_RFS.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZztel_RFS.TextToControlDistance = 5
        '
        'BLCVZztel_GP
        '
        Me.BLCVZztel_GP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZztel_GP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZztel_GP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZztel_GP.Control = Me.BTextEditVZ_ZtelGP
        Me.BLCVZztel_GP.Location = New System.Drawing.Point(514, 78)
        Me.BLCVZztel_GP.Name = "BLCVZztel_GP"
        Me.BLCVZztel_GP.Size = New System.Drawing.Size(102, 59)
        Me.BLCVZztel_GP.Text = "Vym. základ pre GP zamestnávateľ"
        Me.BLCVZztel_GP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCVZztel_GP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZztel_GP.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZztel_GP.TextToControlDistance = 5
        '
        'BLCVZztel_PvN
        '
        Me.BLCVZztel_PvN.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZztel_PvN.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZztel_PvN.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZztel_PvN.Control = Me.BTextEditVZ_ZtelPvN
        Me.BLCVZztel_PvN.Location = New System.Drawing.Point(293, 78)
        Me.BLCVZztel_PvN.Name = "BLCVZztel_PvN"
        Me.BLCVZztel_PvN.Size = New System.Drawing.Size(106, 59)
        Me.BLCVZztel_PvN.Text = "Vym. základ pre PvN zamestnávateľ"
        Me.BLCVZztel_PvN.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCVZztel_PvN.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZztel_PvN.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZztel_PvN.TextToControlDistance = 5
        '
        'BLCVZztel_UP
        '
        Me.BLCVZztel_UP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZztel_UP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZztel_UP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZztel_UP.Control = Me.BTextEditVZ_ZtelUP
        Me.BLCVZztel_UP.Location = New System.Drawing.Point(399, 78)
        Me.BLCVZztel_UP.Name = "BLCVZztel_UP"
        Me.BLCVZztel_UP.Size = New System.Drawing.Size(115, 59)
        Me.BLCVZztel_UP.Text = "Vym. základ pre UP zamestnávateľ"
        Me.BLCVZztel_UP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCVZztel_UP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZztel_UP.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZztel_UP.TextToControlDistance = 5
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(514, 137)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(102, 59)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLCVZznec_NP
        '
        Me.BLCVZznec_NP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZznec_NP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZznec_NP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZznec_NP.Control = Me.BTextEditVZ_ZnecNP
        Me.BLCVZznec_NP.Location = New System.Drawing.Point(0, 137)
        Me.BLCVZznec_NP.Name = "BLCVZznec_NP"
        Me.BLCVZznec_NP.Size = New System.Drawing.Size(100, 59)
        Me.BLCVZznec_NP.Text = "Vym. základ pre NP zamestnanec"
        Me.BLCVZznec_NP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCVZznec_NP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZznec_NP.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZznec_NP.TextToControlDistance = 5
        '
        'BLCVZznec_SP
        '
        Me.BLCVZznec_SP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZznec_SP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZznec_SP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLCVZznec_SP.Control = Me.BTextEditVZ_ZnecSP
        Me.BLCVZznec_SP.Location = New System.Drawing.Point(100, 137)
        Me.BLCVZznec_SP.Name = "BLCVZznec_SP"
        Me.BLCVZznec_SP.Size = New System.Drawing.Size(96, 59)
        Me.BLCVZznec_SP.Text = "Vym. základ pre SP zamestnanec"
        Me.BLCVZznec_SP.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLCVZznec_SP.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLCVZznec_SP.TextSize = New System.Drawing.Size(50, 30)
        Me.BLCVZznec_SP.TextToControlDistance = 5
        '
        'BLCVZznec_IP
        '
        Me.BLCVZznec_IP.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLCVZznec_IP.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.BLCVZznec_IP.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    End Sub
End Class
End Namespace
