Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pam
Partial Class EditRegistracnyListFO
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditRegistracnyListFO))
        Me.BTextEditVariabilnySymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVariabilnySymbol.ReadOnlyKeepNormalColors = True
        Me.BTextEditVariabilnySymbol.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcet.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcet.DetailMember = Nothing
        Me.BLookUpEditXnoUcet.EditValueObject = Nothing
        Me.BLookUpEditXnoUcet.EnterIndex = 0
        Me.BLookUpEditXnoUcet.EnterMoveNextControl = True
        Me.BLookUpEditXnoUcet.EnterStop = False
        Me.BLookUpEditXnoUcet.Funkcie = Nothing
        Me.BLookUpEditXnoUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcet, "BLookUpEditXnoUcet")
        Me.BLookUpEditXnoUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUcet.Name = "BLookUpEditXnoUcet"
        Me.BLookUpEditXnoUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcet.NoUpAndDown = True
        Me.BLookUpEditXnoUcet.ParentObject = Nothing
        Me.BLookUpEditXnoUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditXnoUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcet.Properties.NullText = resources.GetString("BLookUpEditXnoUcet.Properties.NullText")
        Me.BLookUpEditXnoUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcet.VypniEditTlacitka = False
        Me.BLookUpEditXnoUcet.VypniGridTlacitko = True
        Me.BLookUpEditXnoUcet.VypniNovy = False
        Me.BLookUpEditXnoUcet.VypniTriBodkyTlacitka = False
        Me.BLookUpEditZamestnanecTyp.DajLenPrezeranie = False
        Me.BLookUpEditZamestnanecTyp.DetailMember = Nothing
        Me.BLookUpEditZamestnanecTyp.EditValueObject = Nothing
        Me.BLookUpEditZamestnanecTyp.EnterIndex = 0
        Me.BLookUpEditZamestnanecTyp.EnterMoveNextControl = True
        Me.BLookUpEditZamestnanecTyp.EnterStop = False
        Me.BLookUpEditZamestnanecTyp.Funkcie = Nothing
        Me.BLookUpEditZamestnanecTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditZamestnanecTyp, "BLookUpEditZamestnanecTyp")
        Me.BLookUpEditZamestnanecTyp.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditZamestnanecTyp.Name = "BLookUpEditZamestnanecTyp"
        Me.BLookUpEditZamestnanecTyp.NoCriteriaAutoHodnota = False
        Me.BLookUpEditZamestnanecTyp.NoUpAndDown = True
        Me.BLookUpEditZamestnanecTyp.ParentObject = Nothing
        Me.BLookUpEditZamestnanecTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BLookUpEditZamestnanecTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditZamestnanecTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditZamestnanecTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditZamestnanecTyp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditZamestnanecTyp.Properties.NullText = resources.GetString("BLookUpEditZamestnanecTyp.Properties.NullText")
        Me.BLookUpEditZamestnanecTyp.StyleController = Me.BLayoutControl1
        Me.BLookUpEditZamestnanecTyp.VypniEditTlacitka = True
        Me.BLookUpEditZamestnanecTyp.VypniGridTlacitko = False
        Me.BLookUpEditZamestnanecTyp.VypniNovy = False
        Me.BLookUpEditZamestnanecTyp.VypniTriBodkyTlacitka = False
        Me.BCheckEditZamestnanec.EnterIndex = 0
        Me.BCheckEditZamestnanec.EnterMoveNextControl = True
        Me.BCheckEditZamestnanec.EnterStop = False
        Me.BCheckEditZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZamestnanec, "BCheckEditZamestnanec")
        Me.BCheckEditZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZamestnanec.Name = "BCheckEditZamestnanec"
        Me.BCheckEditZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZamestnanec.Properties.Caption = resources.GetString("BCheckEditZamestnanec.Properties.Caption")
        Me.BCheckEditZamestnanec.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.LayoutControlItem16, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlGroup5, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.LayoutControlItem51, Me.EmptySpaceItem4, Me.LayoutControlGroup2, Me.LayoutControlItem7, Me.BLayoutControlItem1, Me.EmptySpaceItem3, Me.BLayoutControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(891, 642)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditZamestnanecTyp
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Enabled = False
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 105)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(891, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.ExpandButtonVisible = True
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 306)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(891, 57)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoUcet
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(496, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextEditVariabilnySymbol
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(496, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(389, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup4.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup4.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.ExpandButtonVisible = True
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem14})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 363)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(891, 57)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BLookUpEditPersonalista
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(496, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditPersonalistaRC
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(496, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(389, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BEnumGridLookUpEditTypRLFO
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 81)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(266, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditZamestnanec
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(266, 81)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(187, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(722, 81)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(169, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup5.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup5.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.ExpandButtonVisible = True
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItem2, Me.LayoutControlItem36, Me.EmptySpaceItem1, Me.LayoutControlItem19, Me.LayoutControlItem38, Me.LayoutControlItem21, Me.LayoutControlItem47, Me.LayoutControlItem23, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.LayoutControlItem29, Me.EmptySpaceItem5, Me.LayoutControlItem31, Me.LayoutControlItem33, Me.LayoutControlItem27, Me.EmptySpaceItem7, Me.BLayoutControlGroup2})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 420)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(891, 222)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BDateEditVznikPoistenia
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(140, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(128, 42)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(110, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditZanikPoistenia
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(613, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(134, 42)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BDateEditVznikPravVztahu
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(140, 42)
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BDateEditVznikPrerusenia
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(406, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(128, 42)
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(118, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BDateEditZanikPrerusenia
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(747, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem23.Size = New System.Drawing.Size(128, 42)
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(118, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BDateEditNarodenieDietata
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(140, 42)
        Me.LayoutControlItem27.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(121, 13)
        Me.LayoutControlItem27.TextToControlDistance = 5
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BDateEditZaciatokMD
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(321, 42)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem29.Size = New System.Drawing.Size(143, 42)
        Me.LayoutControlItem29.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(91, 13)
        Me.LayoutControlItem29.TextToControlDistance = 5
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BDateEditKoniecMD
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(464, 42)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem31.Size = New System.Drawing.Size(138, 42)
        Me.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem31.TextToControlDistance = 5
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BDateEditZaciatokRD
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(602, 42)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem33.Size = New System.Drawing.Size(128, 42)
        Me.LayoutControlItem33.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem33.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(90, 13)
        Me.LayoutControlItem33.TextToControlDistance = 5
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.BDateEditKoniecRD
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(730, 42)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem36.Size = New System.Drawing.Size(145, 42)
        Me.LayoutControlItem36.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem36.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(98, 13)
        Me.LayoutControlItem36.TextToControlDistance = 5
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BDateEditZruseniePrihlasenia
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(268, 0)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem38.Size = New System.Drawing.Size(138, 42)
        Me.LayoutControlItem38.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem38.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(128, 13)
        Me.LayoutControlItem38.TextToControlDistance = 5
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BTextEditPracovnyPomerKod
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem41.Size = New System.Drawing.Size(159, 42)
        Me.LayoutControlItem41.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem41.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem41.TextToControlDistance = 5
        Me.LayoutControlItem41.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BTextEditVykonPraceStat
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem43.Size = New System.Drawing.Size(159, 42)
        Me.LayoutControlItem43.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem43.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(96, 13)
        Me.LayoutControlItem43.TextToControlDistance = 5
        Me.LayoutControlItem43.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BRadioGroupPracPomerTyp
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 237)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(875, 42)
        Me.LayoutControlItem45.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextToControlDistance = 0
        Me.LayoutControlItem45.TextVisible = False
        Me.LayoutControlItem45.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(875, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 195)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BLookUpEditXnoDovodPrerusenia
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(534, 0)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem47.Size = New System.Drawing.Size(79, 42)
        Me.LayoutControlItem47.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem47.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(69, 13)
        Me.LayoutControlItem47.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BDateEditVznikZmeny
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(159, 42)
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(98, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(498, 81)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem48.Size = New System.Drawing.Size(101, 24)
        Me.LayoutControlItem48.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItem48.TextToControlDistance = 5
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(599, 81)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem49.Size = New System.Drawing.Size(123, 24)
        Me.LayoutControlItem49.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem49.TextToControlDistance = 5
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.BLookUpEditXnoPracPomer
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 57)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem51.Size = New System.Drawing.Size(453, 24)
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(722, 57)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(169, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.ExpandButtonVisible = True
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem53})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(891, 57)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BTextEditRodneCislo
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(497, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(388, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.BLookUpEditXnoZamestnanec
        resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(497, 30)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatumOdoslania
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(498, 57)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(224, 24)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditZamestnanecTypRLFO
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 129)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(891, 30)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(153, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(453, 57)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(45, 48)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.ExpandButtonVisible = True
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 159)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(891, 147)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditZam50Percent
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(254, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditPodlaParagraf7
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(254, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(317, 30)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditObecnyPolicajt
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(571, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(314, 30)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.AppearanceItemCaptionDisabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BLayoutControlItem5.AppearanceItemCaptionDisabled.Options.UseForeColor = True
        Me.BLayoutControlItem5.Control = Me.BRadioGroupTypPP
        Me.BLayoutControlItem5.Enabled = False
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem5.MaxSize = New System.Drawing.Size(0, 42)
        Me.BLayoutControlItem5.MinSize = New System.Drawing.Size(60, 42)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(885, 42)
        Me.BLayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditMiestoVykonuPrace
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(283, 48)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTextEditRozsahPracCasu
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(283, 72)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(129, 48)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTextEditDruhVykonavanejPrace
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(412, 72)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(473, 48)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BLookUpEditZamestnanecTyp
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(205, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(261, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoUcet
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(360, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditVariabilnySymbol
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(200, 30)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(82, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditRodneCislo
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem10.Name = "LayoutControlItem8"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(428, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(117, 13)
        '
        'LCVykonal
        '
        Me.LCVykonal.Control = Me.BLookUpEditPersonalista
        resources.ApplyResources(Me.LCVykonal, "LCVykonal")
        Me.LCVykonal.Location = New System.Drawing.Point(228, 30)
        Me.LCVykonal.Name = "LCVykonal"
        Me.LCVykonal.Size = New System.Drawing.Size(290, 30)
    End Sub

End Class
End Namespace
