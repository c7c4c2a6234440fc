Namespace EcoSun.Win.Pam
Partial Public Class subFormSocPoistovnaOdvody
    Inherits ObneDor.Fw.Win.bPanelData

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subFormSocPoistovnaOdvody))
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup11.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup11.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem47, Me.LayoutControlItem49, Me.LayoutControlItem51, Me.LayoutControlItem53})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(614, 153)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BCalcEditIpOdvodZamestnanec
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BCalcEditIpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.BCalcEditIpOdvodZamestnanecZnizeny
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(303, 96)
        Me.LayoutControlItem51.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem51.TextToControlDistance = 5
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.BCalcEditIpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
        Me.LayoutControlItem53.Location = New System.Drawing.Point(303, 30)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(305, 96)
        Me.LayoutControlItem53.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem53.TextToControlDistance = 5
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.BLayoutControl5)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.PageVisibleByUser = True
        Me.XtraTabPage4.PageVisibleOnFirstStart = True
        Me.XtraTabPage4.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage4, "XtraTabPage4")
        Me.XtraTabPage4.Visibility = True
        '
        'BLayoutControl5
        '
        Me.BLayoutControl5.Controls.Add(Me.BCalcEditPvnOdvodZamestnavatelZnizeny)
        Me.BLayoutControl5.Controls.Add(Me.BCalcEditPvnOdvodZamestnanecZnizeny)
        Me.BLayoutControl5.Controls.Add(Me.BCalcEditPvnOdvodZamestnavatel)
        Me.BLayoutControl5.Controls.Add(Me.BCalcEditPvnOdvodZamestnanec)
        Me.BLayoutControl5.Controls.Add(Me.BCalcEditPvnMaximalnyVZ)
        Me.BLayoutControl5.Controls.Add(Me.BCalcEditPvnMinimalnyVZ)
        resources.ApplyResources(Me.BLayoutControl5, "BLayoutControl5")
        Me.BLayoutControl5.Name = "BLayoutControl5"
        Me.BLayoutControl5.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl5.OptionsView.UseSkinIndents = False
        Me.BLayoutControl5.Root = Me.LayoutControlGroup5
        '
        'BCalcEditPvnOdvodZamestnavatelZnizeny
        '
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.EnterIndex = 0
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.EnterMoveNextControl = True
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.EnterStop = False
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPvnOdvodZamestnavatelZnizeny, "BCalcEditPvnOdvodZamestnavatelZnizeny")
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Name = "BCalcEditPvnOdvodZamestnavatelZnizeny"
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.Precision = 2
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.Properties.ReadOnly = True
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.StyleController = Me.BLayoutControl5
        Me.BCalcEditPvnOdvodZamestnavatelZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPvnOdvodZamestnanecZnizeny
        '
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.EnterIndex = 0
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.EnterMoveNextControl = True
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.EnterStop = False
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPvnOdvodZamestnanecZnizeny, "BCalcEditPvnOdvodZamestnanecZnizeny")
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Name = "BCalcEditPvnOdvodZamestnanecZnizeny"
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.NemenitDisabledColor = False
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.NezobrazovatNulu = False
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnOdvodZamestnanecZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditPvnOdvodZamestnanecZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.Precision = 2
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.ReadOnly = True
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.StyleController = Me.BLayoutControl5
        Me.BCalcEditPvnOdvodZamestnanecZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPvnOdvodZamestnavatel
        '
        Me.BCalcEditPvnOdvodZamestnavatel.EnterIndex = 0
        Me.BCalcEditPvnOdvodZamestnavatel.EnterMoveNextControl = True
        Me.BCalcEditPvnOdvodZamestnavatel.EnterStop = False
        Me.BCalcEditPvnOdvodZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPvnOdvodZamestnavatel, "BCalcEditPvnOdvodZamestnavatel")
        Me.BCalcEditPvnOdvodZamestnavatel.Name = "BCalcEditPvnOdvodZamestnavatel"
        Me.BCalcEditPvnOdvodZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditPvnOdvodZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditPvnOdvodZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditPvnOdvodZamestnavatel.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditPvnOdvodZamestnavatel.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditPvnOdvodZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPvnOdvodZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnOdvodZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPvnOdvodZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnOdvodZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditPvnOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditPvnOdvodZamestnavatel.Properties.Mask.EditMask")
        Me.BCalcEditPvnOdvodZamestnavatel.Properties.Precision = 2
        Me.BCalcEditPvnOdvodZamestnavatel.Properties.ReadOnly = True
        Me.BCalcEditPvnOdvodZamestnavatel.StyleController = Me.BLayoutControl5
        Me.BCalcEditPvnOdvodZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPvnOdvodZamestnanec
        '
        Me.BCalcEditPvnOdvodZamestnanec.EnterIndex = 0
        Me.BCalcEditPvnOdvodZamestnanec.EnterMoveNextControl = True
        Me.BCalcEditPvnOdvodZamestnanec.EnterStop = False
        Me.BCalcEditPvnOdvodZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPvnOdvodZamestnanec, "BCalcEditPvnOdvodZamestnanec")
        Me.BCalcEditPvnOdvodZamestnanec.Name = "BCalcEditPvnOdvodZamestnanec"
        Me.BCalcEditPvnOdvodZamestnanec.NemenitDisabledColor = False
        Me.BCalcEditPvnOdvodZamestnanec.NezobrazovatKalkulacku = True
        Me.BCalcEditPvnOdvodZamestnanec.NezobrazovatNulu = False
        Me.BCalcEditPvnOdvodZamestnanec.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditPvnOdvodZamestnanec.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditPvnOdvodZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnOdvodZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPvnOdvodZamestnanec.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnOdvodZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPvnOdvodZamestnanec.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnOdvodZamestnanec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditPvnOdvodZamestnanec.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditPvnOdvodZamestnanec.Properties.Mask.EditMask")
        Me.BCalcEditPvnOdvodZamestnanec.Properties.Precision = 2
        Me.BCalcEditPvnOdvodZamestnanec.Properties.ReadOnly = True
        Me.BCalcEditPvnOdvodZamestnanec.StyleController = Me.BLayoutControl5
        Me.BCalcEditPvnOdvodZamestnanec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPvnMaximalnyVZ
        '
        Me.BCalcEditPvnMaximalnyVZ.EnterIndex = 0
        Me.BCalcEditPvnMaximalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditPvnMaximalnyVZ.EnterStop = False
        Me.BCalcEditPvnMaximalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPvnMaximalnyVZ, "BCalcEditPvnMaximalnyVZ")
        Me.BCalcEditPvnMaximalnyVZ.Name = "BCalcEditPvnMaximalnyVZ"
        Me.BCalcEditPvnMaximalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditPvnMaximalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditPvnMaximalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditPvnMaximalnyVZ.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditPvnMaximalnyVZ.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditPvnMaximalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPvnMaximalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnMaximalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPvnMaximalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnMaximalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditPvnMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditPvnMaximalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditPvnMaximalnyVZ.Properties.Precision = 2
        Me.BCalcEditPvnMaximalnyVZ.Properties.ReadOnly = True
        Me.BCalcEditPvnMaximalnyVZ.StyleController = Me.BLayoutControl5
        Me.BCalcEditPvnMaximalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPvnMinimalnyVZ
        '
        Me.BCalcEditPvnMinimalnyVZ.EnterIndex = 0
        Me.BCalcEditPvnMinimalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditPvnMinimalnyVZ.EnterStop = False
        Me.BCalcEditPvnMinimalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPvnMinimalnyVZ, "BCalcEditPvnMinimalnyVZ")
        Me.BCalcEditPvnMinimalnyVZ.Name = "BCalcEditPvnMinimalnyVZ"
        Me.BCalcEditPvnMinimalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditPvnMinimalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditPvnMinimalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditPvnMinimalnyVZ.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditPvnMinimalnyVZ.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditPvnMinimalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPvnMinimalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnMinimalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPvnMinimalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPvnMinimalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditPvnMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditPvnMinimalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditPvnMinimalnyVZ.Properties.Precision = 2
        Me.BCalcEditPvnMinimalnyVZ.Properties.ReadOnly = True
        Me.BCalcEditPvnMinimalnyVZ.StyleController = Me.BLayoutControl5
        Me.BCalcEditPvnMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem17, Me.LayoutControlGroup12})
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(614, 183)
        Me.LayoutControlGroup5.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCalcEditPvnMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(306, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditPvnMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(306, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup12.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup12.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem55, Me.LayoutControlItem57, Me.LayoutControlItem59, Me.LayoutControlItem61})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(614, 153)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.BCalcEditPvnOdvodZamestnanec
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.BCalcEditPvnOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem57, "LayoutControlItem57")
        Me.LayoutControlItem57.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.BCalcEditPvnOdvodZamestnanecZnizeny
        resources.ApplyResources(Me.LayoutControlItem59, "LayoutControlItem59")
        Me.LayoutControlItem59.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(303, 96)
        Me.LayoutControlItem59.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem59.TextToControlDistance = 5
        '
        'LayoutControlItem61
        '
        Me.LayoutControlItem61.Control = Me.BCalcEditPvnOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem61, "LayoutControlItem61")
        Me.LayoutControlItem61.Location = New System.Drawing.Point(303, 30)
        Me.LayoutControlItem61.Name = "LayoutControlItem61"
        Me.LayoutControlItem61.Size = New System.Drawing.Size(305, 96)
        Me.LayoutControlItem61.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem61.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem61.TextToControlDistance = 5
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.BLayoutControl6)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.PageVisibleByUser = True
        Me.XtraTabPage5.PageVisibleOnFirstStart = True
        Me.XtraTabPage5.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage5, "XtraTabPage5")
        Me.XtraTabPage5.Visibility = True
        '
        'BLayoutControl6
        '
        Me.BLayoutControl6.Controls.Add(Me.BCalcEditGpOdvodZamestnavatelZnizeny)
        Me.BLayoutControl6.Controls.Add(Me.BCalcEditGpOdvodZamestnavatel)
        Me.BLayoutControl6.Controls.Add(Me.BCalcEditGpMaximalnyVZ)
        Me.BLayoutControl6.Controls.Add(Me.BCalcEditGpMinimalnyVZ)
        resources.ApplyResources(Me.BLayoutControl6, "BLayoutControl6")
        Me.BLayoutControl6.Name = "BLayoutControl6"
        Me.BLayoutControl6.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl6.OptionsView.UseSkinIndents = False
        Me.BLayoutControl6.Root = Me.LayoutControlGroup6
        '
        'BCalcEditGpOdvodZamestnavatelZnizeny
        '
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.EnterIndex = 0
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.EnterMoveNextControl = True
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.EnterStop = False
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditGpOdvodZamestnavatelZnizeny, "BCalcEditGpOdvodZamestnavatelZnizeny")
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Name = "BCalcEditGpOdvodZamestnavatelZnizeny"
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Precision = 2
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.ReadOnly = True
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.StyleController = Me.BLayoutControl6
        Me.BCalcEditGpOdvodZamestnavatelZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditGpOdvodZamestnavatel
        '
        Me.BCalcEditGpOdvodZamestnavatel.EnterIndex = 0
        Me.BCalcEditGpOdvodZamestnavatel.EnterMoveNextControl = True
        Me.BCalcEditGpOdvodZamestnavatel.EnterStop = False
        Me.BCalcEditGpOdvodZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditGpOdvodZamestnavatel, "BCalcEditGpOdvodZamestnavatel")
        Me.BCalcEditGpOdvodZamestnavatel.Name = "BCalcEditGpOdvodZamestnavatel"
        Me.BCalcEditGpOdvodZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditGpOdvodZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditGpOdvodZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditGpOdvodZamestnavatel.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditGpOdvodZamestnavatel.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditGpOdvodZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGpOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditGpOdvodZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditGpOdvodZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditGpOdvodZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditGpOdvodZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditGpOdvodZamestnavatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditGpOdvodZamestnavatel.Properties.Mask.EditMask")
        Me.BCalcEditGpOdvodZamestnavatel.Properties.Precision = 2
        Me.BCalcEditGpOdvodZamestnavatel.Properties.ReadOnly = True
        Me.BCalcEditGpOdvodZamestnavatel.StyleController = Me.BLayoutControl6
        Me.BCalcEditGpOdvodZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditGpMaximalnyVZ
        '
        Me.BCalcEditGpMaximalnyVZ.EnterIndex = 0
        Me.BCalcEditGpMaximalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditGpMaximalnyVZ.EnterStop = False
        Me.BCalcEditGpMaximalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditGpMaximalnyVZ, "BCalcEditGpMaximalnyVZ")
        Me.BCalcEditGpMaximalnyVZ.Name = "BCalcEditGpMaximalnyVZ"
        Me.BCalcEditGpMaximalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditGpMaximalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditGpMaximalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditGpMaximalnyVZ.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditGpMaximalnyVZ.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditGpMaximalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGpMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditGpMaximalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditGpMaximalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditGpMaximalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditGpMaximalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditGpMaximalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditGpMaximalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditGpMaximalnyVZ.Properties.Precision = 2
        Me.BCalcEditGpMaximalnyVZ.Properties.ReadOnly = True
        Me.BCalcEditGpMaximalnyVZ.StyleController = Me.BLayoutControl6
        Me.BCalcEditGpMaximalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditGpMinimalnyVZ
        '
        Me.BCalcEditGpMinimalnyVZ.EnterIndex = 0
        Me.BCalcEditGpMinimalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditGpMinimalnyVZ.EnterStop = False
        Me.BCalcEditGpMinimalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditGpMinimalnyVZ, "BCalcEditGpMinimalnyVZ")
        Me.BCalcEditGpMinimalnyVZ.Name = "BCalcEditGpMinimalnyVZ"
        Me.BCalcEditGpMinimalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditGpMinimalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditGpMinimalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditGpMinimalnyVZ.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditGpMinimalnyVZ.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditGpMinimalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGpMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditGpMinimalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditGpMinimalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditGpMinimalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditGpMinimalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditGpMinimalnyVZ.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditGpMinimalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditGpMinimalnyVZ.Properties.Precision = 2
        Me.BCalcEditGpMinimalnyVZ.Properties.ReadOnly = True
        Me.BCalcEditGpMinimalnyVZ.StyleController = Me.BLayoutControl6
        Me.BCalcEditGpMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup6
        '
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup6.GroupBordersVisible = False
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlGroup13})
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(614, 183)
        Me.LayoutControlGroup6.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCalcEditGpMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(306, 30)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCalcEditGpMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(306, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlGroup13
        '
        Me.LayoutControlGroup13.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup13.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup13.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem65, Me.EmptySpaceItem1, Me.LayoutControlItem69})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(614, 153)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(303, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem65
        '
        Me.LayoutControlItem65.Control = Me.BCalcEditGpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem65, "LayoutControlItem65")
        Me.LayoutControlItem65.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(117, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(303, 96)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem69
        '
        Me.LayoutControlItem69.Control = Me.BCalcEditGpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem69, "LayoutControlItem69")
        Me.LayoutControlItem69.Location = New System.Drawing.Point(303, 30)
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlItem69.Size = New System.Drawing.Size(305, 96)
        Me.LayoutControlItem69.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem69.TextToControlDistance = 5
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.BLayoutControl7)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.PageVisibleByUser = True
        Me.XtraTabPage6.PageVisibleOnFirstStart = True
        Me.XtraTabPage6.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage6, "XtraTabPage6")
        Me.XtraTabPage6.Visibility = True
        '
        'BLayoutControl7
        '
        Me.BLayoutControl7.Controls.Add(Me.BCalcEditRfsOdvodZamestnavatelZnizeny)
        Me.BLayoutControl7.Controls.Add(Me.BCalcEditRfsOdvodZamestnavatel)
        Me.BLayoutControl7.Controls.Add(Me.BCalcEditRfsMaximalnyVZ)
        Me.BLayoutControl7.Controls.Add(Me.BCalcEditRfsMinimalnyVZ)
        resources.ApplyResources(Me.BLayoutControl7, "BLayoutControl7")
        Me.BLayoutControl7.Name = "BLayoutControl7"
        Me.BLayoutControl7.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl7.OptionsView.UseSkinIndents = False
        Me.BLayoutControl7.Root = Me.LayoutControlGroup7
        '
        'BCalcEditRfsOdvodZamestnavatelZnizeny
        '
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.EnterIndex = 0
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.EnterMoveNextControl = True
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.EnterStop = False
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRfsOdvodZamestnavatelZnizeny, "BCalcEditRfsOdvodZamestnavatelZnizeny")
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Name = "BCalcEditRfsOdvodZamestnavatelZnizeny"
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRfsOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    End Sub

End Class
End Namespace
