Namespace EcoSun.Win.Pam
Partial Class EditSocPoistovnaOdvody
  Inherits ObneDor.Fw.Win._frmEditDetail

  'NOTE: Nasledujuca procedura je vyzadovana Windows Form Designerom
  'Ak to chcete modifikovat, pouzite Windows Form Designer.  
  'Nemodifikujte to pomocou editora zdrojoveho kodu.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart3()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSocPoistovnaOdvody))
    '
    'BCalcEditPvnOdvodZamestnanecZnizeny
    '
    Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditPvnOdvodZamestnanecZnizeny.Properties.Mask.EditMask")
    Me.BCalcEditPvnOdvodZamestnanecZnizeny.Properties.Precision = 2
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
    Me.BCalcEditPvnOdvodZamestnavatel.MenuManager = Me.BarManagerEdit
    Me.BCalcEditPvnOdvodZamestnavatel.Name = "BCalcEditPvnOdvodZamestnavatel"
    Me.BCalcEditPvnOdvodZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditPvnOdvodZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditPvnOdvodZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditPvnOdvodZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPvnOdvodZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPvnOdvodZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvnOdvodZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPvnOdvodZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvnOdvodZamestnavatel.Properties.Mask.EditMask = resources.GetString("BCalcEditPvnOdvodZamestnavatel.Properties.Mask.EditMask")
    Me.BCalcEditPvnOdvodZamestnavatel.Properties.Precision = 2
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
    Me.BCalcEditPvnOdvodZamestnanec.MenuManager = Me.BarManagerEdit
    Me.BCalcEditPvnOdvodZamestnanec.Name = "BCalcEditPvnOdvodZamestnanec"
    Me.BCalcEditPvnOdvodZamestnanec.NemenitDisabledColor = False
    Me.BCalcEditPvnOdvodZamestnanec.NezobrazovatKalkulacku = True
    Me.BCalcEditPvnOdvodZamestnanec.NezobrazovatNulu = False
    Me.BCalcEditPvnOdvodZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnOdvodZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPvnOdvodZamestnanec.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPvnOdvodZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvnOdvodZamestnanec.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPvnOdvodZamestnanec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvnOdvodZamestnanec.Properties.Mask.EditMask = resources.GetString("BCalcEditPvnOdvodZamestnanec.Properties.Mask.EditMask")
    Me.BCalcEditPvnOdvodZamestnanec.Properties.Precision = 2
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
    Me.BCalcEditPvnMaximalnyVZ.MenuManager = Me.BarManagerEdit
    Me.BCalcEditPvnMaximalnyVZ.Name = "BCalcEditPvnMaximalnyVZ"
    Me.BCalcEditPvnMaximalnyVZ.NemenitDisabledColor = False
    Me.BCalcEditPvnMaximalnyVZ.NezobrazovatKalkulacku = True
    Me.BCalcEditPvnMaximalnyVZ.NezobrazovatNulu = False
    Me.BCalcEditPvnMaximalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPvnMaximalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPvnMaximalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvnMaximalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPvnMaximalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvnMaximalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditPvnMaximalnyVZ.Properties.Mask.EditMask")
    Me.BCalcEditPvnMaximalnyVZ.Properties.Precision = 2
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
    Me.BCalcEditPvnMinimalnyVZ.MenuManager = Me.BarManagerEdit
    Me.BCalcEditPvnMinimalnyVZ.Name = "BCalcEditPvnMinimalnyVZ"
    Me.BCalcEditPvnMinimalnyVZ.NemenitDisabledColor = False
    Me.BCalcEditPvnMinimalnyVZ.NezobrazovatKalkulacku = True
    Me.BCalcEditPvnMinimalnyVZ.NezobrazovatNulu = False
    Me.BCalcEditPvnMinimalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPvnMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditPvnMinimalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPvnMinimalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvnMinimalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditPvnMinimalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditPvnMinimalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditPvnMinimalnyVZ.Properties.Mask.EditMask")
    Me.BCalcEditPvnMinimalnyVZ.Properties.Precision = 2
    Me.BCalcEditPvnMinimalnyVZ.StyleController = Me.BLayoutControl5
    Me.BCalcEditPvnMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlGroup5
    '
    resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
    Me.LayoutControlGroup5.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup5.GroupBordersVisible = False
    Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem17, Me.LayoutControlGroup12})
    Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
    Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup5.Size = New System.Drawing.Size(551, 168)
    Me.LayoutControlGroup5.TextVisible = False
    '
    'LayoutControlItem15
    '
    Me.LayoutControlItem15.Control = Me.BCalcEditPvnMinimalnyVZ
    resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
    Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem15.Name = "LayoutControlItem15"
    Me.LayoutControlItem15.Size = New System.Drawing.Size(275, 30)
    Me.LayoutControlItem15.TextSize = New System.Drawing.Size(117, 13)
    '
    'LayoutControlItem17
    '
    Me.LayoutControlItem17.Control = Me.BCalcEditPvnMaximalnyVZ
    resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
    Me.LayoutControlItem17.Location = New System.Drawing.Point(275, 0)
    Me.LayoutControlItem17.Name = "LayoutControlItem17"
    Me.LayoutControlItem17.Size = New System.Drawing.Size(276, 30)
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
    Me.LayoutControlGroup12.Size = New System.Drawing.Size(551, 138)
    '
    'LayoutControlItem55
    '
    Me.LayoutControlItem55.Control = Me.BCalcEditPvnOdvodZamestnanec
    resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
    Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem55.Name = "LayoutControlItem55"
    Me.LayoutControlItem55.Size = New System.Drawing.Size(272, 30)
    Me.LayoutControlItem55.TextSize = New System.Drawing.Size(117, 13)
    '
    'LayoutControlItem57
    '
    Me.LayoutControlItem57.Control = Me.BCalcEditPvnOdvodZamestnavatel
    resources.ApplyResources(Me.LayoutControlItem57, "LayoutControlItem57")
    Me.LayoutControlItem57.Location = New System.Drawing.Point(272, 0)
    Me.LayoutControlItem57.Name = "LayoutControlItem57"
    Me.LayoutControlItem57.Size = New System.Drawing.Size(273, 30)
    Me.LayoutControlItem57.TextSize = New System.Drawing.Size(117, 13)
    '
    'LayoutControlItem59
    '
    Me.LayoutControlItem59.Control = Me.BCalcEditPvnOdvodZamestnanecZnizeny
    resources.ApplyResources(Me.LayoutControlItem59, "LayoutControlItem59")
    Me.LayoutControlItem59.Location = New System.Drawing.Point(0, 30)
    Me.LayoutControlItem59.Name = "LayoutControlItem59"
    Me.LayoutControlItem59.Size = New System.Drawing.Size(272, 84)
    Me.LayoutControlItem59.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem59.TextSize = New System.Drawing.Size(184, 13)
    Me.LayoutControlItem59.TextToControlDistance = 5
    '
    'LayoutControlItem61
    '
    Me.LayoutControlItem61.Control = Me.BCalcEditPvnOdvodZamestnavatelZnizeny
    resources.ApplyResources(Me.LayoutControlItem61, "LayoutControlItem61")
    Me.LayoutControlItem61.Location = New System.Drawing.Point(272, 30)
    Me.LayoutControlItem61.Name = "LayoutControlItem61"
    Me.LayoutControlItem61.Size = New System.Drawing.Size(273, 84)
    Me.LayoutControlItem61.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem61.TextSize = New System.Drawing.Size(199, 13)
    Me.LayoutControlItem61.TextToControlDistance = 5
    '
    'XtraTabPage7
    '
    Me.XtraTabPage7.Controls.Add(Me.BLayoutControl8)
    Me.XtraTabPage7.Name = "XtraTabPage7"
    Me.XtraTabPage7.PageVisibleByUser = True
    Me.XtraTabPage7.PageVisibleOnFirstStart = True
    Me.XtraTabPage7.RefreshPanelDataOnDeactivate = False
    resources.ApplyResources(Me.XtraTabPage7, "XtraTabPage7")
    Me.XtraTabPage7.Visibility = True
    '
    'BLayoutControl8
    '
    Me.BLayoutControl8.Controls.Add(Me.BCalcEditUpOdvodZamestnavatelZnizeny)
    Me.BLayoutControl8.Controls.Add(Me.BCalcEditUpOdvodZamestnavatel)
    Me.BLayoutControl8.Controls.Add(Me.BCalcEditUpMaximalnyVZ)
    Me.BLayoutControl8.Controls.Add(Me.BCalcEditUpMinimalnyVZ)
    resources.ApplyResources(Me.BLayoutControl8, "BLayoutControl8")
    Me.BLayoutControl8.Name = "BLayoutControl8"
    Me.BLayoutControl8.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl8.OptionsView.UseSkinIndents = False
    Me.BLayoutControl8.Root = Me.LayoutControlGroup8
    '
    'BCalcEditUpOdvodZamestnavatelZnizeny
    '
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.EnterIndex = 0
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.EnterMoveNextControl = True
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.EnterStop = False
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditUpOdvodZamestnavatelZnizeny, "BCalcEditUpOdvodZamestnavatelZnizeny")
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.MenuManager = Me.BarManagerEdit
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.Name = "BCalcEditUpOdvodZamestnavatelZnizeny"
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUpOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditUpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.Properties.Precision = 2
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.StyleController = Me.BLayoutControl8
    Me.BCalcEditUpOdvodZamestnavatelZnizeny.ZobrazovatNulyZaDesCiarkou = False
    '
    'BCalcEditUpOdvodZamestnavatel
    '
    Me.BCalcEditUpOdvodZamestnavatel.EnterIndex = 0
    Me.BCalcEditUpOdvodZamestnavatel.EnterMoveNextControl = True
    Me.BCalcEditUpOdvodZamestnavatel.EnterStop = False
    Me.BCalcEditUpOdvodZamestnavatel.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditUpOdvodZamestnavatel, "BCalcEditUpOdvodZamestnavatel")
    Me.BCalcEditUpOdvodZamestnavatel.MenuManager = Me.BarManagerEdit
    Me.BCalcEditUpOdvodZamestnavatel.Name = "BCalcEditUpOdvodZamestnavatel"
    Me.BCalcEditUpOdvodZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditUpOdvodZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditUpOdvodZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditUpOdvodZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUpOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditUpOdvodZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditUpOdvodZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUpOdvodZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditUpOdvodZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUpOdvodZamestnavatel.Properties.Mask.EditMask = resources.GetString("BCalcEditUpOdvodZamestnavatel.Properties.Mask.EditMask")
    Me.BCalcEditUpOdvodZamestnavatel.Properties.Precision = 2
    Me.BCalcEditUpOdvodZamestnavatel.StyleController = Me.BLayoutControl8
    Me.BCalcEditUpOdvodZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
    '
    'BCalcEditUpMaximalnyVZ
    '
    Me.BCalcEditUpMaximalnyVZ.EnterIndex = 0
    Me.BCalcEditUpMaximalnyVZ.EnterMoveNextControl = True
    Me.BCalcEditUpMaximalnyVZ.EnterStop = False
    Me.BCalcEditUpMaximalnyVZ.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditUpMaximalnyVZ, "BCalcEditUpMaximalnyVZ")
    Me.BCalcEditUpMaximalnyVZ.MenuManager = Me.BarManagerEdit
    Me.BCalcEditUpMaximalnyVZ.Name = "BCalcEditUpMaximalnyVZ"
    Me.BCalcEditUpMaximalnyVZ.NemenitDisabledColor = False
    Me.BCalcEditUpMaximalnyVZ.NezobrazovatKalkulacku = True
    Me.BCalcEditUpMaximalnyVZ.NezobrazovatNulu = False
    Me.BCalcEditUpMaximalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUpMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditUpMaximalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditUpMaximalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUpMaximalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditUpMaximalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUpMaximalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditUpMaximalnyVZ.Properties.Mask.EditMask")
    Me.BCalcEditUpMaximalnyVZ.Properties.Precision = 2
    Me.BCalcEditUpMaximalnyVZ.StyleController = Me.BLayoutControl8
    Me.BCalcEditUpMaximalnyVZ.ZobrazovatNulyZaDesCiarkou = False
    '
    'BCalcEditUpMinimalnyVZ
    '
    Me.BCalcEditUpMinimalnyVZ.EnterIndex = 0
    Me.BCalcEditUpMinimalnyVZ.EnterMoveNextControl = True
    Me.BCalcEditUpMinimalnyVZ.EnterStop = False
    Me.BCalcEditUpMinimalnyVZ.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCalcEditUpMinimalnyVZ, "BCalcEditUpMinimalnyVZ")
    Me.BCalcEditUpMinimalnyVZ.MenuManager = Me.BarManagerEdit
    Me.BCalcEditUpMinimalnyVZ.Name = "BCalcEditUpMinimalnyVZ"
    Me.BCalcEditUpMinimalnyVZ.NemenitDisabledColor = False
    Me.BCalcEditUpMinimalnyVZ.NezobrazovatKalkulacku = True
    Me.BCalcEditUpMinimalnyVZ.NezobrazovatNulu = False
    Me.BCalcEditUpMinimalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditUpMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditUpMinimalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditUpMinimalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUpMinimalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditUpMinimalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditUpMinimalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditUpMinimalnyVZ.Properties.Mask.EditMask")
    Me.BCalcEditUpMinimalnyVZ.Properties.Precision = 2
    Me.BCalcEditUpMinimalnyVZ.StyleController = Me.BLayoutControl8
    Me.BCalcEditUpMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlGroup8
    '
    resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
    Me.LayoutControlGroup8.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup8.GroupBordersVisible = False
    Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem29, Me.LayoutControlGroup15})
    Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
    Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup8.Size = New System.Drawing.Size(551, 168)
    Me.LayoutControlGroup8.TextVisible = False
    '
    'LayoutControlItem27
    '
    Me.LayoutControlItem27.Control = Me.BCalcEditUpMinimalnyVZ
    resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
    Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem27.Name = "LayoutControlItem27"
    Me.LayoutControlItem27.Size = New System.Drawing.Size(275, 30)
    Me.LayoutControlItem27.TextSize = New System.Drawing.Size(117, 13)
    '
    'LayoutControlItem29
    '
    Me.LayoutControlItem29.Control = Me.BCalcEditUpMaximalnyVZ
    resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
    Me.LayoutControlItem29.Location = New System.Drawing.Point(275, 0)
    Me.LayoutControlItem29.Name = "LayoutControlItem29"
    Me.LayoutControlItem29.Size = New System.Drawing.Size(276, 30)
    Me.LayoutControlItem29.TextSize = New System.Drawing.Size(117, 13)
    '
    'LayoutControlGroup15
    '
    Me.LayoutControlGroup15.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup15.AppearanceGroup.Font"), System.Drawing.Font)
    Me.LayoutControlGroup15.AppearanceGroup.Options.UseFont = True
    resources.ApplyResources(Me.LayoutControlGroup15, "LayoutControlGroup15")
    Me.LayoutControlGroup15.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.LayoutControlItem71, Me.EmptySpaceItem6, Me.LayoutControlItem73})
    Me.LayoutControlGroup15.Location = New System.Drawing.Point(0, 30)
    Me.LayoutControlGroup15.Name = "LayoutControlGroup15"
    Me.LayoutControlGroup15.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup15.Size = New System.Drawing.Size(551, 138)
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 0)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(272, 30)
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem71
    '
    Me.LayoutControlItem71.Control = Me.BCalcEditUpOdvodZamestnavatel
    resources.ApplyResources(Me.LayoutControlItem71, "LayoutControlItem71")
    Me.LayoutControlItem71.Location = New System.Drawing.Point(272, 0)
    Me.LayoutControlItem71.Name = "LayoutControlItem71"
    Me.LayoutControlItem71.Size = New System.Drawing.Size(273, 30)
    Me.LayoutControlItem71.TextSize = New System.Drawing.Size(117, 13)
    '
    'EmptySpaceItem6
    '
    Me.EmptySpaceItem6.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
    Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 30)
    Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
    Me.EmptySpaceItem6.Size = New System.Drawing.Size(272, 84)
    Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem73
    '
    Me.LayoutControlItem73.Control = Me.BCalcEditUpOdvodZamestnavatelZnizeny
    resources.ApplyResources(Me.LayoutControlItem73, "LayoutControlItem73")
    Me.LayoutControlItem73.Location = New System.Drawing.Point(272, 30)
    Me.LayoutControlItem73.Name = "LayoutControlItem73"
    Me.LayoutControlItem73.Size = New System.Drawing.Size(273, 84)
    Me.LayoutControlItem73.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem73.TextSize = New System.Drawing.Size(199, 13)
    Me.LayoutControlItem73.TextToControlDistance = 5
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
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.MenuManager = Me.BarManagerEdit
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.Name = "BCalcEditGpOdvodZamestnavatelZnizeny"
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.NemenitDisabledColor = False
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.NezobrazovatKalkulacku = True
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.NezobrazovatNulu = False
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask = resources.GetString("BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Mask.EditMask")
    Me.BCalcEditGpOdvodZamestnavatelZnizeny.Properties.Precision = 2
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
    Me.BCalcEditGpOdvodZamestnavatel.MenuManager = Me.BarManagerEdit
    Me.BCalcEditGpOdvodZamestnavatel.Name = "BCalcEditGpOdvodZamestnavatel"
    Me.BCalcEditGpOdvodZamestnavatel.NemenitDisabledColor = False
    Me.BCalcEditGpOdvodZamestnavatel.NezobrazovatKalkulacku = True
    Me.BCalcEditGpOdvodZamestnavatel.NezobrazovatNulu = False
    Me.BCalcEditGpOdvodZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGpOdvodZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditGpOdvodZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditGpOdvodZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGpOdvodZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditGpOdvodZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGpOdvodZamestnavatel.Properties.Mask.EditMask = resources.GetString("BCalcEditGpOdvodZamestnavatel.Properties.Mask.EditMask")
    Me.BCalcEditGpOdvodZamestnavatel.Properties.Precision = 2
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
    Me.BCalcEditGpMaximalnyVZ.MenuManager = Me.BarManagerEdit
    Me.BCalcEditGpMaximalnyVZ.Name = "BCalcEditGpMaximalnyVZ"
    Me.BCalcEditGpMaximalnyVZ.NemenitDisabledColor = False
    Me.BCalcEditGpMaximalnyVZ.NezobrazovatKalkulacku = True
    Me.BCalcEditGpMaximalnyVZ.NezobrazovatNulu = False
    Me.BCalcEditGpMaximalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGpMaximalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditGpMaximalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditGpMaximalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGpMaximalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditGpMaximalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGpMaximalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditGpMaximalnyVZ.Properties.Mask.EditMask")
    Me.BCalcEditGpMaximalnyVZ.Properties.Precision = 2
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
    Me.BCalcEditGpMinimalnyVZ.MenuManager = Me.BarManagerEdit
    Me.BCalcEditGpMinimalnyVZ.Name = "BCalcEditGpMinimalnyVZ"
    Me.BCalcEditGpMinimalnyVZ.NemenitDisabledColor = False
    Me.BCalcEditGpMinimalnyVZ.NezobrazovatKalkulacku = True
    Me.BCalcEditGpMinimalnyVZ.NezobrazovatNulu = False
    Me.BCalcEditGpMinimalnyVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditGpMinimalnyVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BCalcEditGpMinimalnyVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
    Me.BCalcEditGpMinimalnyVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGpMinimalnyVZ.Properties.EditFormat.FormatString = "###,###,###.##"
    Me.BCalcEditGpMinimalnyVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BCalcEditGpMinimalnyVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditGpMinimalnyVZ.Properties.Mask.EditMask")
    Me.BCalcEditGpMinimalnyVZ.Properties.Precision = 2
    Me.BCalcEditGpMinimalnyVZ.StyleController = Me.BLayoutControl6
    Me.BCalcEditGpMinimalnyVZ.ZobrazovatNulyZaDesCiarkou = False
    '
    'LayoutControlGroup6
    '
    resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
    Me.LayoutControlGroup6.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup6.GroupBordersVisible = False
    Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlGroup13})
    Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
    Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup6.Size = New System.Drawing.Size(551, 168)
    Me.LayoutControlGroup6.TextVisible = False
    '
    'LayoutControlItem19
    '
    Me.LayoutControlItem19.Control = Me.BCalcEditGpMinimalnyVZ
    resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
    Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem19.Name = "LayoutControlItem19"
    Me.LayoutControlItem19.Size = New System.Drawing.Size(275, 30)
    Me.LayoutControlItem19.TextSize = New System.Drawing.Size(117, 13)
    '
    'LayoutControlItem21
    '
    Me.LayoutControlItem21.Control = Me.BCalcEditGpMaximalnyVZ
    resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
    Me.LayoutControlItem21.Location = New System.Drawing.Point(275, 0)
    Me.LayoutControlItem21.Name = "LayoutControlItem21"
    Me.LayoutControlItem21.Size = New System.Drawing.Size(276, 30)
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
    Me.LayoutControlGroup13.Size = New System.Drawing.Size(551, 138)
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(272, 30)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem65
    '
    Me.LayoutControlItem65.Control = Me.BCalcEditGpOdvodZamestnavatel
    resources.ApplyResources(Me.LayoutControlItem65, "LayoutControlItem65")
    Me.LayoutControlItem65.Location = New System.Drawing.Point(272, 0)
    Me.LayoutControlItem65.Name = "LayoutControlItem65"
    Me.LayoutControlItem65.Size = New System.Drawing.Size(273, 30)
    Me.LayoutControlItem65.TextSize = New System.Drawing.Size(117, 13)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 30)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(272, 84)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem69
    '
    Me.LayoutControlItem69.Control = Me.BCalcEditGpOdvodZamestnavatelZnizeny
    resources.ApplyResources(Me.LayoutControlItem69, "LayoutControlItem69")
    Me.LayoutControlItem69.Location = New System.Drawing.Point(272, 30)
    Me.LayoutControlItem69.Name = "LayoutControlItem69"
    Me.LayoutControlItem69.Size = New System.Drawing.Size(273, 84)
    Me.LayoutControlItem69.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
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

  End Sub

End Class
End Namespace
