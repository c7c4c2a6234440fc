Partial Public Class EditPenaznyDennik
    Inherits EditPenaznyDennikBase

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPenaznyDennik))
        '
        'layBCalcEditPreplatokUhrady
        '
        Me.layBCalcEditPreplatokUhrady.TextToControlDistance = 5
        '
        'BCalcEditPreplatokUhrady
        '
        Me.BCalcEditPreplatokUhrady.EnterIndex = 0
        Me.BCalcEditPreplatokUhrady.EnterStop = False
        Me.BCalcEditPreplatokUhrady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPreplatokUhrady, "BCalcEditPreplatokUhrady")
        Me.BCalcEditPreplatokUhrady.Name = "BCalcEditPreplatokUhrady"
        Me.BCalcEditPreplatokUhrady.NemenitDisabledColor = False
        Me.BCalcEditPreplatokUhrady.NezobrazovatKalkulacku = True
        Me.BCalcEditPreplatokUhrady.NezobrazovatNulu = False
        Me.BCalcEditPreplatokUhrady.Properties.ReadOnly = True
        Me.BCalcEditPreplatokUhrady.StyleController = Me.BLayoutControl1
        Me.BCalcEditPreplatokUhrady.ZobrazovatNulyZaDesCiarkou = False
        '
        'layBCalcEditPreplatokDoklad
        '
        Me.layBCalcEditPreplatokDoklad.Control = Me.BCalcEditPreplatokDoklad
        Me.layBCalcEditPreplatokDoklad.Location = New System.Drawing.Point(265, 178)
        Me.layBCalcEditPreplatokDoklad.Name = "layBCalcEditPreplatokDoklad"
        Me.layBCalcEditPreplatokDoklad.Size = New System.Drawing.Size(286, 24)
        resources.ApplyResources(Me.layBCalcEditPreplatokDoklad, "layBCalcEditPreplatokDoklad")
        Me.layBCalcEditPreplatokDoklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layBCalcEditPreplatokDoklad.TextSize = New System.Drawing.Size(120, 13)
        Me.layBCalcEditPreplatokDoklad.TextToControlDistance = 5
        '
        'BCalcEditPreplatokDoklad
        '
        Me.BCalcEditPreplatokDoklad.EnterIndex = 0
        Me.BCalcEditPreplatokDoklad.EnterStop = False
        Me.BCalcEditPreplatokDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPreplatokDoklad, "BCalcEditPreplatokDoklad")
        Me.BCalcEditPreplatokDoklad.Name = "BCalcEditPreplatokDoklad"
        Me.BCalcEditPreplatokDoklad.NemenitDisabledColor = False
        Me.BCalcEditPreplatokDoklad.NezobrazovatKalkulacku = True
        Me.BCalcEditPreplatokDoklad.NezobrazovatNulu = False
        Me.BCalcEditPreplatokDoklad.Properties.ReadOnly = True
        Me.BCalcEditPreplatokDoklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditPreplatokDoklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'grpRozuctovanie
        '
        Me.grpRozuctovanie.CaptionImageOptions.Image = My.Resources.Resources.documentmap_16x16
        Me.grpRozuctovanie.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem4})
        Me.grpRozuctovanie.Location = New System.Drawing.Point(0, 0)
        Me.grpRozuctovanie.Name = "grpRozuctovanie"
        Me.grpRozuctovanie.Size = New System.Drawing.Size(821, 217)
        resources.ApplyResources(Me.grpRozuctovanie, "grpRozuctovanie")
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.UPanelGridRozuctovanie
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(821, 217)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlGroupPolozky
        '
        Me.BLayoutControlGroupPolozky.CaptionImageOptions.Image = My.Resources.Resources.pol
        Me.BLayoutControlGroupPolozky.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2})
        Me.BLayoutControlGroupPolozky.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupPolozky.Name = "BLayoutControlGroupPolozky"
        Me.BLayoutControlGroupPolozky.Size = New System.Drawing.Size(821, 217)
        resources.ApplyResources(Me.BLayoutControlGroupPolozky, "BLayoutControlGroupPolozky")
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.UPanelGridPol
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(821, 217)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlGroupPolozkyDPH
        '
        Me.BLayoutControlGroupPolozkyDPH.CaptionImageOptions.Image = My.Resources.Resources.DphPolozky
        Me.BLayoutControlGroupPolozkyDPH.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem3})
        Me.BLayoutControlGroupPolozkyDPH.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroupPolozkyDPH.Name = "BLayoutControlGroupPolozkyDPH"
        Me.BLayoutControlGroupPolozkyDPH.Size = New System.Drawing.Size(821, 217)
        resources.ApplyResources(Me.BLayoutControlGroupPolozkyDPH, "BLayoutControlGroupPolozkyDPH")
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.UPanelGridDPH1
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(821, 217)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSearchLookUpOrg
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 130)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 7, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(379, 31)
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BTextEditVS
        Me.LayoutControlItem19.Location = New System.Drawing.Point(389, 132)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(224, 29)
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(62, 13)
        '
        'layZapisatUhradu
        '
        Me.layZapisatUhradu.Control = Me.btnZapisatUhradu
        Me.layZapisatUhradu.Location = New System.Drawing.Point(623, 132)
        Me.layZapisatUhradu.Name = "layZapisatUhradu"
        Me.layZapisatUhradu.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.layZapisatUhradu.Size = New System.Drawing.Size(195, 29)
        Me.layZapisatUhradu.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.btnZrusitUhradu
        Me.LayoutControlItem27.Location = New System.Drawing.Point(818, 132)
        Me.LayoutControlItem27.MaxSize = New System.Drawing.Size(27, 29)
        Me.LayoutControlItem27.MinSize = New System.Drawing.Size(27, 29)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 5, 2)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(27, 29)
        Me.LayoutControlItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem27.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditPoznamka
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 161)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(845, 24)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEditKomu
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 185)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(845, 24)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatum
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(157, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXpcDruh
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(158, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditCislo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(168, 106)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(150, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(62, 13)
        '
        'layPol
        '
        Me.layPol.Control = Me.BcalcEditPolozka
        resources.ApplyResources(Me.layPol, "layPol")
        Me.layPol.Location = New System.Drawing.Point(318, 106)
        Me.layPol.Name = "layPol"
        Me.layPol.Size = New System.Drawing.Size(61, 24)
        Me.layPol.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPol.TextSize = New System.Drawing.Size(4, 13)
        Me.layPol.TextToControlDistance = 2
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BLookUpEditXpcZakazka
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(389, 108)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(456, 24)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem13
        '
        resources.ApplyResources(Me.EmptySpaceItem13, "EmptySpaceItem13")
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(158, 106)
        Me.EmptySpaceItem13.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(613, 132)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 29)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(835, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(157, 0)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemParovanie
        '
        Me.LayoutControlItemParovanie.Control = Me.btnParovanie
        resources.ApplyResources(Me.LayoutControlItemParovanie, "LayoutControlItemParovanie")
        Me.LayoutControlItemParovanie.Location = New System.Drawing.Point(623, 82)
        Me.LayoutControlItemParovanie.Name = "LayoutControlItemParovanie"
        Me.LayoutControlItemParovanie.Size = New System.Drawing.Size(222, 26)
        Me.LayoutControlItemParovanie.TextVisible = False
        '
        'layPrijem
        '
        Me.layPrijem.Control = Me.BCalcEditPrijem
        resources.ApplyResources(Me.layPrijem, "layPrijem")
        Me.layPrijem.Location = New System.Drawing.Point(345, 0)
        Me.layPrijem.Name = "layPrijem"
        Me.layPrijem.Size = New System.Drawing.Size(158, 24)
        Me.layPrijem.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(845, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(613, 82)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'item2
        '
        resources.ApplyResources(Me.item2, "item2")
        Me.item2.Location = New System.Drawing.Point(379, 82)
        Me.item2.MaxSize = New System.Drawing.Size(10, 0)
        Me.item2.MinSize = New System.Drawing.Size(10, 10)
        Me.item2.Name = "item2"
        Me.item2.Size = New System.Drawing.Size(10, 79)
        Me.item2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layHS
        '
        Me.layHS.Control = Me.BLookUpEditXpcHS
        resources.ApplyResources(Me.layHS, "layHS")
        Me.layHS.Location = New System.Drawing.Point(389, 82)
        Me.layHS.Name = "layHS"
        Me.layHS.Size = New System.Drawing.Size(224, 26)
        Me.layHS.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXpcPohyb
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(379, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(167, 24)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(670, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(175, 48)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(503, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layKurz
        '
        Me.layKurz.Control = Me.BButtonEditKurz
        resources.ApplyResources(Me.layKurz, "layKurz")
        Me.layKurz.Location = New System.Drawing.Point(680, 0)
        Me.layKurz.Name = "layKurz"
        Me.layKurz.Size = New System.Drawing.Size(155, 24)
        Me.layKurz.TextSize = New System.Drawing.Size(62, 13)
        '
        'layVydaj
        '
        Me.layVydaj.Control = Me.BCalcEditVydaj
        resources.ApplyResources(Me.layVydaj, "layVydaj")
        Me.layVydaj.Location = New System.Drawing.Point(513, 0)
        Me.layVydaj.Name = "layVydaj"
        Me.layVydaj.Size = New System.Drawing.Size(157, 24)
        Me.layVydaj.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.AppearanceItemCaptionDisabled.FontStyleDelta = CType(resources.GetObject("BLayoutControlItem14.AppearanceItemCaptionDisabled.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLayoutControlItem14.AppearanceItemCaptionDisabled.Options.UseFont = True
        Me.BLayoutControlItem14.Control = Me.BCalcEditVydajZaDoklad
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(513, 48)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(157, 24)
        resources.ApplyResources(Me.BLayoutControlItem14, "BLayoutControlItem14")
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(62, 13)
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.AppearanceItemCaptionDisabled.FontStyleDelta = CType(resources.GetObject("BLayoutControlItem13.AppearanceItemCaptionDisabled.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BLayoutControlItem13.AppearanceItemCaptionDisabled.Options.UseFont = True
        Me.BLayoutControlItem13.Control = Me.BCalcEditPrijemZaDoklad
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(345, 48)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(158, 24)
        resources.ApplyResources(Me.BLayoutControlItem13, "BLayoutControlItem13")
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(670, 0)
        Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'layPrijemCmEUR
        '
        Me.layPrijemCmEUR.Control = Me.BCalcEditPrijemCmEUR
        resources.ApplyResources(Me.layPrijemCmEUR, "layPrijemCmEUR")
        Me.layPrijemCmEUR.Location = New System.Drawing.Point(345, 24)
        Me.layPrijemCmEUR.Name = "layPrijemCmEUR"
        Me.layPrijemCmEUR.Size = New System.Drawing.Size(158, 24)
        Me.layPrijemCmEUR.TextSize = New System.Drawing.Size(62, 13)
        '
        'layVydajCmEUR
        '
        Me.layVydajCmEUR.Control = Me.BCalcEditVydajCmEUR
        Me.layVydajCmEUR.Location = New System.Drawing.Point(513, 24)
        Me.layVydajCmEUR.Name = "layVydajCmEUR"
        Me.layVydajCmEUR.Size = New System.Drawing.Size(157, 24)
        resources.ApplyResources(Me.layVydajCmEUR, "layVydajCmEUR")
        Me.layVydajCmEUR.TextSize = New System.Drawing.Size(62, 13)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(167, 24)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(167, 0)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(10, 72)
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BLookUpEditXpcPredkon
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(177, 0)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(158, 24)
        resources.ApplyResources(Me.BLayoutControlItem12, "BLayoutControlItem12")
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(62, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(335, 0)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(10, 72)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(177, 24)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(158, 24)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(177, 48)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(158, 24)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(255, 178)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(551, 178)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(270, 24)
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(821, 15)
        '
        'EditPenaznyDennik
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPenaznyDennik"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPovolitZmenuDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPredkon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpoluZnizena2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDphZnizena2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladZnizena2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphSadzbaZnizena2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxSposobVypoctuDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloKV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydajCmEUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemCmEUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozdiel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydajZaDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijemZaDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditERP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditKomu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditLinq1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDphZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDphZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpoluZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpoluZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPohyb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BcalcEditPolozka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDokladZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDokladDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphSadzbaZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednoduseny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKomu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphSadzbaZnizena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZakladNulova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpoluNulova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDokladCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDphSadzbaNulova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkomDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCelkomZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrijem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVydaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDobropis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloPovodnejFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxUplatnenieDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditKurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRozpisDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDph2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDph1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZjednoduseny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layERP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUplatnenieDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRozdiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPovodnaFA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDobropis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloKV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySposobVypoctuDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDph3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRozdiel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPovolitUpravuDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBCalcEditPreplatokUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPreplatokUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBCalcEditPreplatokDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPreplatokDoklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpRozuctovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupPolozkyDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZapisatUhradu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemParovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrijem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layHS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVydaj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrijemCmEUR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVydajCmEUR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
