Namespace EcoSun.Win.Pam
Partial Public Class subFormSocPoistovnaOdvody
    Inherits ObneDor.Fw.Win.bPanelData

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subFormSocPoistovnaOdvody))
        '
        'LayoutControlItem3
        '
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(306, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup9.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup9.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem31, Me.LayoutControlItem33, Me.LayoutControlItem35, Me.LayoutControlItem37})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(614, 87)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BCalcEditNpOdvodZamestnanec
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BCalcEditNpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BCalcEditNpOdvodZamestnanecZnizeny
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem35.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignWithControl
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem35.TextToControlDistance = 5
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BCalcEditNpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(303, 30)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem37.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignWithControl
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem37.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BButtonEditOznamenia
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(614, 36)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BButtonEditVykazy
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 117)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(614, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(136, 13)
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.BLayoutControl3)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.PageVisibleByUser = True
        Me.XtraTabPage2.PageVisibleOnFirstStart = True
        Me.XtraTabPage2.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage2, "XtraTabPage2")
        Me.XtraTabPage2.Visibility = True
        '
        'BLayoutControl3
        '
        Me.BLayoutControl3.Controls.Add(Me.BCalcEditSpOdvodZamestnavatelZnizeny)
        Me.BLayoutControl3.Controls.Add(Me.BCalcEditSpOdvodZamestnanecZnizeny)
        Me.BLayoutControl3.Controls.Add(Me.BCalcEditSpOdvodZamestnavatel)
        Me.BLayoutControl3.Controls.Add(Me.BCalcEditSpOdvodZamestnanec)
        Me.BLayoutControl3.Controls.Add(Me.BCalcEditSpMaximalnyVZ)
        Me.BLayoutControl3.Controls.Add(Me.BCalcEditSpMinimalnyVZ)
        resources.ApplyResources(Me.BLayoutControl3, "BLayoutControl3")
        Me.BLayoutControl3.Name = "BLayoutControl3"
        Me.BLayoutControl3.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl3.OptionsView.UseSkinIndents = False
        Me.BLayoutControl3.Root = Me.LayoutControlGroup3
        '
        'BCalcEditSpOdvodZamestnavatelZnizeny
        '
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.EnterIndex = 0
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.EnterMoveNextControl = True
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.EnterStop = False
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpOdvodZamestnavatelZnizeny, "BCalcEditSpOdvodZamestnavatelZnizeny")
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Name = "BCalcEditSpOdvodZamestnavatelZnizeny"
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditSpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.Precision = 2
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.Properties.ReadOnly = True
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.StyleController = Me.BLayoutControl3
        Me.BCalcEditSpOdvodZamestnavatelZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpOdvodZamestnanecZnizeny
        '
        Me.BCalcEditSpOdvodZamestnanecZnizeny.EnterIndex = 0
        Me.BCalcEditSpOdvodZamestnanecZnizeny.EnterMoveNextControl = True
        Me.BCalcEditSpOdvodZamestnanecZnizeny.EnterStop = False
        Me.BCalcEditSpOdvodZamestnanecZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpOdvodZamestnanecZnizeny, "BCalcEditSpOdvodZamestnanecZnizeny")
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Name = "BCalcEditSpOdvodZamestnanecZnizeny"
        Me.BCalcEditSpOdvodZamestnanecZnizeny.NemenitDisabledColor = False
        Me.BCalcEditSpOdvodZamestnanecZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditSpOdvodZamestnanecZnizeny.NezobrazovatNulu = False
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpOdvodZamestnanecZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditSpOdvodZamestnanecZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.Precision = 2
        Me.BCalcEditSpOdvodZamestnanecZnizeny.Properties.ReadOnly = True
        Me.BCalcEditSpOdvodZamestnanecZnizeny.StyleController = Me.BLayoutControl3
        Me.BCalcEditSpOdvodZamestnanecZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpOdvodZamestnavatel
        '
        Me.BCalcEditSpOdvodZamestnavatel.EnterIndex = 0
        Me.BCalcEditSpOdvodZamestnavatel.EnterMoveNextControl = True
        Me.BCalcEditSpOdvodZamestnavatel.EnterStop = False
        Me.BCalcEditSpOdvodZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpOdvodZamestnavatel, "BCalcEditSpOdvodZamestnavatel")
        Me.BCalcEditSpOdvodZamestnavatel.Name = "BCalcEditSpOdvodZamestnavatel"
        Me.BCalcEditSpOdvodZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditSpOdvodZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditSpOdvodZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditSpOdvodZamestnavatel.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditSpOdvodZamestnavatel.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditSpOdvodZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSpOdvodZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpOdvodZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpOdvodZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpOdvodZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpOdvodZamestnavatel.Properties.Mask.EditMask = resources.GetString("BCalcEditSpOdvodZamestnavatel.Properties.Mask.EditMask")
        Me.BCalcEditSpOdvodZamestnavatel.Properties.Precision = 2
        Me.BCalcEditSpOdvodZamestnavatel.Properties.ReadOnly = True
        Me.BCalcEditSpOdvodZamestnavatel.StyleController = Me.BLayoutControl3
        Me.BCalcEditSpOdvodZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpOdvodZamestnanec
        '
        Me.BCalcEditSpOdvodZamestnanec.EnterIndex = 0
        Me.BCalcEditSpOdvodZamestnanec.EnterMoveNextControl = True
        Me.BCalcEditSpOdvodZamestnanec.EnterStop = False
        Me.BCalcEditSpOdvodZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpOdvodZamestnanec, "BCalcEditSpOdvodZamestnanec")
        Me.BCalcEditSpOdvodZamestnanec.Name = "BCalcEditSpOdvodZamestnanec"
        Me.BCalcEditSpOdvodZamestnanec.NemenitDisabledColor = False
        Me.BCalcEditSpOdvodZamestnanec.NezobrazovatKalkulacku = True
        Me.BCalcEditSpOdvodZamestnanec.NezobrazovatNulu = False
        Me.BCalcEditSpOdvodZamestnanec.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditSpOdvodZamestnanec.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditSpOdvodZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpOdvodZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSpOdvodZamestnanec.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpOdvodZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpOdvodZamestnanec.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpOdvodZamestnanec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpOdvodZamestnanec.Properties.Mask.EditMask = resources.GetString("BCalcEditSpOdvodZamestnanec.Properties.Mask.EditMask")
        Me.BCalcEditSpOdvodZamestnanec.Properties.Precision = 2
        Me.BCalcEditSpOdvodZamestnanec.Properties.ReadOnly = True
        Me.BCalcEditSpOdvodZamestnanec.StyleController = Me.BLayoutControl3
        Me.BCalcEditSpOdvodZamestnanec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpMaximalnyVZ
        '
        Me.BCalcEditSpMaximalnyVZ.EnterIndex = 0
        Me.BCalcEditSpMaximalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditSpMaximalnyVZ.EnterStop = False
        Me.BCalcEditSpMaximalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpMaximalnyVZ, "BCalcEditSpMaximalnyVZ")
        Me.BCalcEditSpMaximalnyVZ.Name = "BCalcEditSpMaximalnyVZ"
        Me.BCalcEditSpMaximalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditSpMaximalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditSpMaximalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditSpMaximalnyVZ.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditSpMaximalnyVZ.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditSpMaximalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSpMaximalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpMaximalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpMaximalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpMaximalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpMaximalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditSpMaximalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditSpMaximalnyVZ.Properties.Precision = 2
        Me.BCalcEditSpMaximalnyVZ.Properties.ReadOnly = True
        Me.BCalcEditSpMaximalnyVZ.StyleController = Me.BLayoutControl3
        Me.BCalcEditSpMaximalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpMinimalnyVZ
        '
        Me.BCalcEditSpMinimalnyVZ.EnterIndex = 0
        Me.BCalcEditSpMinimalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditSpMinimalnyVZ.EnterStop = False
        Me.BCalcEditSpMinimalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpMinimalnyVZ, "BCalcEditSpMinimalnyVZ")
        Me.BCalcEditSpMinimalnyVZ.Name = "BCalcEditSpMinimalnyVZ"
        Me.BCalcEditSpMinimalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditSpMinimalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditSpMinimalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditSpMinimalnyVZ.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditSpMinimalnyVZ.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditSpMinimalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSpMinimalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpMinimalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpMinimalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditSpMinimalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpMinimalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditSpMinimalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditSpMinimalnyVZ.Properties.Precision = 2
        Me.BCalcEditSpMinimalnyVZ.Properties.ReadOnly = True
        Me.BCalcEditSpMinimalnyVZ.StyleController = Me.BLayoutControl3
        Me.BCalcEditSpMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem9, Me.LayoutControlGroup10})
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(614, 183)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditSpMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(306, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditSpMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(306, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(308, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup10.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup10.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem39, Me.LayoutControlItem41, Me.LayoutControlItem43, Me.LayoutControlItem45})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(614, 153)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BCalcEditSpOdvodZamestnanec
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(303, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BCalcEditSpOdvodZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(303, 0)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(305, 30)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BCalcEditSpOdvodZamestnanecZnizeny
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(303, 96)
        Me.LayoutControlItem43.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignWithControl
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem43.TextToControlDistance = 5
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BCalcEditSpOdvodZamestnavatelZnizeny
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(303, 30)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(305, 96)
        Me.LayoutControlItem45.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AlignWithControl
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem45.TextToControlDistance = 5
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.BLayoutControl4)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.PageVisibleByUser = True
        Me.XtraTabPage3.PageVisibleOnFirstStart = True
        Me.XtraTabPage3.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.XtraTabPage3, "XtraTabPage3")
        Me.XtraTabPage3.Visibility = True
        '
        'BLayoutControl4
        '
        Me.BLayoutControl4.Controls.Add(Me.BCalcEditIpOdvodZamestnavatelZnizeny)
        Me.BLayoutControl4.Controls.Add(Me.BCalcEditIpOdvodZamestnanecZnizeny)
        Me.BLayoutControl4.Controls.Add(Me.BCalcEditIpOdvodZamestnavatel)
        Me.BLayoutControl4.Controls.Add(Me.BCalcEditIpOdvodZamestnanec)
        Me.BLayoutControl4.Controls.Add(Me.BCalcEditIpMaximalnyVZ)
        Me.BLayoutControl4.Controls.Add(Me.BCalcEditIpMinimalnyVZ)
        resources.ApplyResources(Me.BLayoutControl4, "BLayoutControl4")
        Me.BLayoutControl4.Name = "BLayoutControl4"
        Me.BLayoutControl4.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl4.OptionsView.UseSkinIndents = False
        Me.BLayoutControl4.Root = Me.LayoutControlGroup4
        '
        'BCalcEditIpOdvodZamestnavatelZnizeny
        '
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.EnterIndex = 0
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.EnterMoveNextControl = True
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.EnterStop = False
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIpOdvodZamestnavatelZnizeny, "BCalcEditIpOdvodZamestnavatelZnizeny")
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Name = "BCalcEditIpOdvodZamestnavatelZnizeny"
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIpOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditIpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.Precision = 2
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.Properties.ReadOnly = True
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.StyleController = Me.BLayoutControl4
        Me.BCalcEditIpOdvodZamestnavatelZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditIpOdvodZamestnanecZnizeny
        '
        Me.BCalcEditIpOdvodZamestnanecZnizeny.EnterIndex = 0
        Me.BCalcEditIpOdvodZamestnanecZnizeny.EnterMoveNextControl = True
        Me.BCalcEditIpOdvodZamestnanecZnizeny.EnterStop = False
        Me.BCalcEditIpOdvodZamestnanecZnizeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIpOdvodZamestnanecZnizeny, "BCalcEditIpOdvodZamestnanecZnizeny")
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Name = "BCalcEditIpOdvodZamestnanecZnizeny"
        Me.BCalcEditIpOdvodZamestnanecZnizeny.NemenitDisabledColor = False
        Me.BCalcEditIpOdvodZamestnanecZnizeny.NezobrazovatKalkulacku = True
        Me.BCalcEditIpOdvodZamestnanecZnizeny.NezobrazovatNulu = False
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIpOdvodZamestnanecZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditIpOdvodZamestnanecZnizeny.Properties.Mask.EditMask")
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.Precision = 2
        Me.BCalcEditIpOdvodZamestnanecZnizeny.Properties.ReadOnly = True
        Me.BCalcEditIpOdvodZamestnanecZnizeny.StyleController = Me.BLayoutControl4
        Me.BCalcEditIpOdvodZamestnanecZnizeny.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditIpOdvodZamestnavatel
        '
        Me.BCalcEditIpOdvodZamestnavatel.EnterIndex = 0
        Me.BCalcEditIpOdvodZamestnavatel.EnterMoveNextControl = True
        Me.BCalcEditIpOdvodZamestnavatel.EnterStop = False
        Me.BCalcEditIpOdvodZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIpOdvodZamestnavatel, "BCalcEditIpOdvodZamestnavatel")
        Me.BCalcEditIpOdvodZamestnavatel.Name = "BCalcEditIpOdvodZamestnavatel"
        Me.BCalcEditIpOdvodZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditIpOdvodZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditIpOdvodZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditIpOdvodZamestnavatel.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditIpOdvodZamestnavatel.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditIpOdvodZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIpOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditIpOdvodZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpOdvodZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpOdvodZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpOdvodZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpOdvodZamestnavatel.Properties.Mask.EditMask = resources.GetString("BCalcEditIpOdvodZamestnavatel.Properties.Mask.EditMask")
        Me.BCalcEditIpOdvodZamestnavatel.Properties.Precision = 2
        Me.BCalcEditIpOdvodZamestnavatel.Properties.ReadOnly = True
        Me.BCalcEditIpOdvodZamestnavatel.StyleController = Me.BLayoutControl4
        Me.BCalcEditIpOdvodZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditIpOdvodZamestnanec
        '
        Me.BCalcEditIpOdvodZamestnanec.EnterIndex = 0
        Me.BCalcEditIpOdvodZamestnanec.EnterMoveNextControl = True
        Me.BCalcEditIpOdvodZamestnanec.EnterStop = False
        Me.BCalcEditIpOdvodZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIpOdvodZamestnanec, "BCalcEditIpOdvodZamestnanec")
        Me.BCalcEditIpOdvodZamestnanec.Name = "BCalcEditIpOdvodZamestnanec"
        Me.BCalcEditIpOdvodZamestnanec.NemenitDisabledColor = False
        Me.BCalcEditIpOdvodZamestnanec.NezobrazovatKalkulacku = True
        Me.BCalcEditIpOdvodZamestnanec.NezobrazovatNulu = False
        Me.BCalcEditIpOdvodZamestnanec.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditIpOdvodZamestnanec.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditIpOdvodZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIpOdvodZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditIpOdvodZamestnanec.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpOdvodZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpOdvodZamestnanec.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpOdvodZamestnanec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpOdvodZamestnanec.Properties.Mask.EditMask = resources.GetString("BCalcEditIpOdvodZamestnanec.Properties.Mask.EditMask")
        Me.BCalcEditIpOdvodZamestnanec.Properties.Precision = 2
        Me.BCalcEditIpOdvodZamestnanec.Properties.ReadOnly = True
        Me.BCalcEditIpOdvodZamestnanec.StyleController = Me.BLayoutControl4
        Me.BCalcEditIpOdvodZamestnanec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditIpMaximalnyVZ
        '
        Me.BCalcEditIpMaximalnyVZ.EnterIndex = 0
        Me.BCalcEditIpMaximalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditIpMaximalnyVZ.EnterStop = False
        Me.BCalcEditIpMaximalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIpMaximalnyVZ, "BCalcEditIpMaximalnyVZ")
        Me.BCalcEditIpMaximalnyVZ.Name = "BCalcEditIpMaximalnyVZ"
        Me.BCalcEditIpMaximalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditIpMaximalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditIpMaximalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditIpMaximalnyVZ.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditIpMaximalnyVZ.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditIpMaximalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIpMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditIpMaximalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpMaximalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpMaximalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpMaximalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpMaximalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditIpMaximalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditIpMaximalnyVZ.Properties.Precision = 2
        Me.BCalcEditIpMaximalnyVZ.Properties.ReadOnly = True
        Me.BCalcEditIpMaximalnyVZ.StyleController = Me.BLayoutControl4
        Me.BCalcEditIpMaximalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditIpMinimalnyVZ
        '
        Me.BCalcEditIpMinimalnyVZ.EnterIndex = 0
        Me.BCalcEditIpMinimalnyVZ.EnterMoveNextControl = True
        Me.BCalcEditIpMinimalnyVZ.EnterStop = False
        Me.BCalcEditIpMinimalnyVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIpMinimalnyVZ, "BCalcEditIpMinimalnyVZ")
        Me.BCalcEditIpMinimalnyVZ.Name = "BCalcEditIpMinimalnyVZ"
        Me.BCalcEditIpMinimalnyVZ.NemenitDisabledColor = False
        Me.BCalcEditIpMinimalnyVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditIpMinimalnyVZ.NezobrazovatNulu = False
        Me.BCalcEditIpMinimalnyVZ.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditIpMinimalnyVZ.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditIpMinimalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIpMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditIpMinimalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpMinimalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpMinimalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditIpMinimalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditIpMinimalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditIpMinimalnyVZ.Properties.Mask.EditMask")
        Me.BCalcEditIpMinimalnyVZ.Properties.Precision = 2
        Me.BCalcEditIpMinimalnyVZ.Properties.ReadOnly = True
        Me.BCalcEditIpMinimalnyVZ.StyleController = Me.BLayoutControl4
        Me.BCalcEditIpMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup4.GroupBordersVisible = False
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem13, Me.LayoutControlGroup11})
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(614, 183)
        Me.LayoutControlGroup4.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditIpMinimalnyVZ
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(306, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditIpMaximalnyVZ
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(306, 0)
    End Sub

End Class
End Namespace
